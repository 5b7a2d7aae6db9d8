Imports SmartSense

Public Class ApiTests
    <Fact>
    Public Sub ToastShowsTopRightThenFadesAndCloses()
        Dim toast As MsgX = Nothing
        Assert.True(OnUI(Function()
                             toast = New MsgX
                             toast.ShowMessage("toast", 5)
                             Return toast.Visible AndAlso toast.Top = 0 AndAlso toast.Right = Screen.PrimaryScreen.Bounds.Width AndAlso toast.Label1.Text = "toast"
                         End Function))
        Assert.True(WaitFor(Function() toast.IsDisposed))
    End Sub

    <Fact>
    Public Sub SpokenDatesGiveDayMonthAndYear()
        Assert.Equal({21, 3, 2024}, API.formatDate("21st of March 2024"))
        Assert.Equal({21, 3, 2024}, API.formatDate("March 21st 2024"))
        Assert.Equal({5, 3, 2024}, API.formatDate("2024 March 5"))
        Assert.Equal({0, 3, 0}, API.formatDate("21st of March"))
    End Sub

    <Fact>
    Public Sub CommandsSplitIntoNamesParametersAndPieces()
        Assert.Equal({"speak", "hi there"}, CommandRunner.SeperateCodenParameter("speak(hi there)"))
        Assert.Equal({"circle", "0.9"}, CommandRunner.SeperateByChar("circle:0.9", ":").Take(2))
        Assert.Equal({"key(a)", "speak(b)"}, CommandRunner.SplitCode("key(a);speak(b);").Take(2))
        Assert.Equal({"Notepad", "notepad.exe", "notes-icon"}, CommandRunner.CSV("Notepad,notepad.exe,notes-icon").Take(3))
    End Sub
End Class
