Public Class PhoneUI

    Private Sub FadeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fadeTimer.Tick
        ' This Close runs again with fading already True, so FormClosing lets it through.
        If Me.Opacity = 0 Then fadeTimer.Enabled = False : Me.Close() : Exit Sub
        Me.Opacity = Me.Opacity - 0.01
    End Sub
    Dim WithEvents fadeTimer As New Timer
    Dim fading As Boolean = False
    Private Sub PhoneUI_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The first close is cancelled so the fade can run; the cursor is freed here, since the
        ' timer's Close would otherwise keep it clipped.
        If fading = False Then
            Cursor.Clip = Screen.PrimaryScreen.Bounds
            e.Cancel = True
            fading = True
            fadeTimer.Enabled = True
        End If
    End Sub

    Private Sub PhoneUI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor.Clip = Me.Bounds
        fadeTimer.Interval = 1
    End Sub

    Private Sub n1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n1.Click

    End Sub

    Private Sub n1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles n1.MouseMove, n2.MouseMove, n3.MouseMove, n4.MouseMove, n5.MouseMove, n6.MouseMove, n7.MouseMove, n8.MouseMove, n9.MouseMove, n0.MouseMove, nCall.MouseMove, nB.MouseMove, nClear.MouseMove, nS.MouseMove, nH.MouseMove
        ' Button1 overlays the hovered key, and its Tag records which key was hit.
        Button1.Bounds = sender.Bounds
        Dim sndr As Object = sender.Name
        If sndr = "nB" Then
            Button1.BackgroundImage = My.Resources.BackSpace
            Button1.Tag = "nB"
        ElseIf sndr = "nCall" Then
            Button1.BackgroundImage = My.Resources._call
            Button1.Tag = "nCall"
        ElseIf sndr = "nClear" Then
            Button1.BackgroundImage = My.Resources.Clear
            Button1.Tag = "nClear"
        ElseIf sndr = "n1" Then
            Button1.BackgroundImage = My.Resources._1
            Button1.Tag = "n1"
        ElseIf sndr = "n2" Then
            Button1.BackgroundImage = My.Resources._2
            Button1.Tag = "n2"
        ElseIf sndr = "n3" Then
            Button1.BackgroundImage = My.Resources._3
            Button1.Tag = "n3"
        ElseIf sndr = "n4" Then
            Button1.BackgroundImage = My.Resources._4
            Button1.Tag = "n4"
        ElseIf sndr = "n5" Then
            Button1.BackgroundImage = My.Resources._5
            Button1.Tag = "n5"
        ElseIf sndr = "n6" Then
            Button1.BackgroundImage = My.Resources._6
            Button1.Tag = "n6"
        ElseIf sndr = "n7" Then
            Button1.BackgroundImage = My.Resources._7
            Button1.Tag = "n7"
        ElseIf sndr = "n8" Then
            Button1.BackgroundImage = My.Resources._8
            Button1.Tag = "n8"
        ElseIf sndr = "n9" Then
            Button1.BackgroundImage = My.Resources._9
            Button1.Tag = "n9"
        ElseIf sndr = "n0" Then
            Button1.BackgroundImage = My.Resources._0
            Button1.Tag = "n0"
        ElseIf sndr = "nS" Then
            Button1.BackgroundImage = My.Resources.Start
            Button1.Tag = "n*"
        ElseIf sndr = "nH" Then
            Button1.BackgroundImage = My.Resources.Hash
            Button1.Tag = "n#"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Select Case Button1.Tag
            Case "nClear"
                Label1.Text = ""
            Case "nCall"
                ' Overwrites SDKData with e.g. "Call(123)".
                My.Computer.FileSystem.WriteAllText(Form1.programfolder & "\SDKData", "Call(" & Label1.Text & ")", False)
                API.Speak("Dialing")
                API.Speak(Label1.Text)
            Case "nB"
                ' On empty text Left gets -1 and raises; On Error Resume Next skips on to Speak,
                ' leaving the text empty.
                Label1.Text = Strings.Left(Label1.Text, Len(Label1.Text) - 1)
                API.Speak("Backspace")
            Case Else
                ' The digit is the Tag's last character, e.g. "n7" gives "7".
                Label1.Text = Label1.Text & Strings.Right(Button1.Tag, 1)
                API.Speak(Strings.Right(Button1.Tag, 1))

        End Select
    End Sub

    Private Sub titlebar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, Label1.MouseDown, Panel1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            sender.Capture = False
            ' Posting &HA1 (WM_NCLBUTTONDOWN) with 2 (HTCAPTION) after releasing mouse capture
            ' lets Windows drag the form as if its title bar were grabbed.
            Dim m As Message = _
            Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero)
            MyBase.DefWndProc(m)
        End If
    End Sub

    Private Sub PhoneUI_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.WindowState = Windows.Forms.FormWindowState.Normal 'Just incase the form is maximized.  Because the form must never be maximized.
        ' Every resize fixes the size at 203x372 and leaves the form where it stands.
        Me.SetBounds(0, 0, 203, 372, BoundsSpecified.Size)
    End Sub

    Private Sub n9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n9.Click

    End Sub
End Class
