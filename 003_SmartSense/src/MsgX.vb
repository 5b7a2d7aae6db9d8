Public Class MsgX
    Private WithEvents timer_ As New Timer
    Private WithEvents timer_x As New Timer
    Private izx As Integer = 0
    Private iTime As Integer = 0
    Public Sub ShowMessage(ByVal Msg As String, ByVal Time As Integer)
        Show()
        Label1.Text = Msg
        Width = Label1.Width
        Height = Label1.Height
        Location = New Point(Screen.PrimaryScreen.Bounds.Width - Width, 0)
        iTime = Time
        timer_.Interval = 1
        timer_x.Interval = 1
        timer_x.Enabled = True
    End Sub
    Sub timer__xt() Handles timer_x.Tick
        ' Time must be zero or more; a negative count is never reached.
        If izx = iTime Then
            timer_.Enabled = True
            timer_x.Enabled = False
        Else
            izx += 1
        End If
    End Sub
    Sub timer__tick() Handles timer_.Tick
        ' Opacity clamps values below zero to 0, so this test is reached even if 0.01 steps never
        ' land exactly on zero.
        If Opacity = 0 Then
            timer_.Enabled = False
            Close()
        Else
            Opacity = Opacity - 0.01
        End If
    End Sub
    Private Sub MsgX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
