Public Class MsgX
    Private WithEvents fadeTimer As New Timer
    Private WithEvents waitTimer As New Timer
    Private iTick As Integer = 0
    Private iTime As Integer = 0
    Public Sub ShowMessage(ByVal Msg As String, ByVal Time As Integer)
        Show()
        Label1.Text = Msg
        Width = Label1.Width
        Height = Label1.Height
        Location = New Point(Screen.PrimaryScreen.Bounds.Width - Width, 0)
        iTime = Time
        fadeTimer.Interval = 1
        waitTimer.Interval = 1
        waitTimer.Enabled = True
    End Sub
    Sub waitTimer_Tick() Handles waitTimer.Tick
        ' Time must be zero or more; a negative count is never reached.
        If iTick = iTime Then
            fadeTimer.Enabled = True
            waitTimer.Enabled = False
        Else
            iTick += 1
        End If
    End Sub
    Sub fadeTimer_Tick() Handles fadeTimer.Tick
        ' Opacity clamps values below zero to 0, so this test is reached even if 0.01 steps never
        ' land exactly on zero.
        If Opacity = 0 Then
            fadeTimer.Enabled = False
            Close()
        Else
            Opacity = Opacity - 0.01
        End If
    End Sub
    Private Sub MsgX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
