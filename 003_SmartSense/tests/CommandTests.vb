Imports System.IO
Imports SmartSense

' The commands of CommandRunner.Execute, run on the started SmartSense as a gesture, the phone or
' another program runs them.
Public Class CommandTests
    <Fact>
    Public Sub MainWindowHoldsTheLauncherSpeechLabelKeyboardAndGestures()
        Dim names As String() = OnUI(Function() Forms.Form1.Panel24.Controls.Cast(Of Control).Select(Function(c) c.Name).ToArray())
        Assert.Equal({"IButtonFacebook", "notepad", "calc", "iexplore"}, names)
        Assert.Equal({"notepad.exe", "calc.exe", "iexplore.exe"}, OnUI(Function() Forms.Form1.Apps.Select(Function(a) a.File).ToArray()))
        Assert.True(OnUI(Function() Forms.Form1.SpeechLBL.Visible AndAlso Forms.KBOARD.Visible AndAlso Forms.KBOARD.TopMost))
        Assert.True(WaitFor(Function() Forms.Controller.g_Phone.Items.Contains("showphoneui();")))
    End Sub

    <Fact>
    Public Sub FacebookButtonOpensTheFacebookPage()
        OnUI(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.Form1.IButtonFacebook, {EventArgs.Empty}))
        Assert.True(OnUI(Function() Forms.Form1.PageCollection1.SelectedTab.Text = "facebook" AndAlso
                                    TypeOf Forms.Form1.PageCollection1.SelectedTab.Controls(0) Is FacebookPanel))
    End Sub

    <Fact>
    Public Sub BrowserOpensOnTheLinkItIsHanded()
        OnUI(Sub() Forms.BROWSER.Navigate("about:blank"))
        Assert.True(OnUI(Function() Forms.BROWSER.Visible))
        OnUI(Sub() Forms.BROWSER.Close())
    End Sub

    <Fact>
    Public Sub StartOpensARemoteApplicationPage()
        Dim script As String = Path.GetFullPath("wait.sh")
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "sleep 2" & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        Assert.Equal("OK", Run("start", script))
        Assert.True(OnUI(Function() Forms.Form1.PageCollection1.SelectedTab.Text = "Remote Application" AndAlso
                                    TypeOf Forms.Form1.PageCollection1.SelectedTab.Controls(0) Is AppPanel))
    End Sub

    <Fact>
    Public Sub StartOfAMissingFileAnswersTheErrorAndOpensNoPage()
        Dim pages As Integer = OnUI(Function() Forms.Form1.PageCollection1.TabCount)
        Assert.NotEqual("OK", Run("start", "/no/such/program"))
        Assert.Equal(pages, OnUI(Function() Forms.Form1.PageCollection1.TabCount))
    End Sub

    <Fact>
    Public Sub RunAppShowsProgressOnItsButtonThenAnAppPageOnEveryRun()
        File.WriteAllText("calc.exe", "#!/bin/sh" & vbLf & "sleep 2" & vbLf)
        Process.Start("chmod", "+x calc.exe").WaitForExit()
        Dim bar As Func(Of ProgressBar) = Function() Forms.Form1.Panel24.Controls("calc").Controls.OfType(Of ProgressBar).Single()
        Dim pages As Func(Of Integer) = Function() Forms.Form1.PageCollection1.TabCount
        For Each started As Integer In {1, 2}
            Dim before As Integer = OnUI(pages)
            Assert.Equal("OK", Run("runapp", "calc.exe"))
            Assert.True(OnUI(Function() Forms.Form1.Panel24.Controls("calc").Tag.Equals("Initialized") AndAlso bar().Visible))
            ' Calculator's StartupTime is 2: half way, and still no page.
            Assert.True(WaitFor(Function() bar().Value = 50 AndAlso pages() = before))
            Assert.True(WaitFor(Function() pages() = before + 1 AndAlso Forms.Form1.PageCollection1.SelectedTab.Text = "App: Calculator"))
        Next
    End Sub

    <Fact>
    Public Sub RunAppOfAProgramThatCannotStartShowsNoProgressAndOpensNoPage()
        Dim pages As Integer = OnUI(Function() Forms.Form1.PageCollection1.TabCount)
        Run("runapp", "iexplore.exe")
        Assert.Empty(OnUI(Function() Forms.Form1.Panel24.Controls("iexplore").Controls.OfType(Of ProgressBar).ToArray()))
        Assert.False(WaitFor(Function() Forms.Form1.PageCollection1.TabCount <> pages, 5))
    End Sub

    <Fact>
    Public Sub KeyPressesTheTempKeyAndNamedKeysInTheActiveWindow()
        Dim box As TextBox = FocusedTextBox()
        Run("settempkey", "q")
        Assert.Equal("OK", Run("key", "tempkey"))
        Run("key", "enter")
        Run("key", "w")
        Assert.True(WaitFor(Function() box.Lines.SequenceEqual({"q", "w"})))
        OnUI(Sub() box.FindForm().Close())
    End Sub

    <Fact>
    Public Sub KeyWithAnEmptyTempKeyAnswersAnError()
        Run("settempkey", "")
        Assert.NotEqual("OK", Run("key", "tempkey"))
    End Sub

    <Fact>
    Public Sub SendKeysTypesTheTextIntoTheActiveWindow()
        Dim box As TextBox = FocusedTextBox()
        Assert.Equal("OK", Run("sendkeys", "hello"))
        Assert.True(WaitFor(Function() box.Text = "hello"))
        OnUI(Sub() box.FindForm().Close())
    End Sub

    <Fact>
    Public Sub SaveImageSavesTheCameraFrameAsAJpeg()
        Dim before As String() = Directory.GetFiles(Application.StartupPath, "*.jpg")
        Assert.Equal("OK", Run("saveimage"))
        Dim saved As String = Directory.GetFiles(Application.StartupPath, "*.jpg").Except(before).Single()
        Using picture As Image = Image.FromFile(saved)
            Assert.Equal(Imaging.ImageFormat.Jpeg, picture.RawFormat)
        End Using
        File.Delete(saved)
    End Sub

    <Fact>
    Public Sub ShowPhoneUIOpensThePhoneAgainAfterItWasClosed()
        Run("showphoneui")
        Dim first As PhoneUI = OnUI(Function() Forms.PhoneUI)
        Assert.True(OnUI(Function() first.Visible))
        ' A resize gives it back its own size, where it stands on the screen.
        OnUI(Sub() first.Height = 300)
        Assert.True(OnUI(Function() first.Size = New Size(203, 372) AndAlso Screen.PrimaryScreen.Bounds.Contains(first.Bounds)))
        OnUI(Sub() first.Close())
        Assert.True(WaitFor(Function() first.IsDisposed))
        Run("showphoneui")
        Assert.True(OnUI(Function() Forms.PhoneUI IsNot first AndAlso Forms.PhoneUI.Visible))
    End Sub

    <Fact>
    Public Sub SpeakShowsWritesAndSpeaksTheTextButNotWhileMuted()
        Dim started As Date = Now.AddSeconds(-1)
        Assert.Equal("OK", Run("speak", "hello world"))
        Assert.Equal("hello world", OnUI(Function() Forms.Form1.SpeechLBL.Text))
        Assert.Equal("hello world", File.ReadAllText("Text"))
        Assert.True(WaitFor(Function() File.Exists("Text.wav") AndAlso File.GetLastWriteTime("Text.wav") > started AndAlso New FileInfo("Text.wav").Length > 1000))

        OnUI(Sub() Forms.Form1.mute = True)
        Run("speak", "quiet")
        OnUI(Sub() Forms.Form1.mute = False)
        Assert.Equal("hello world", OnUI(Function() Forms.Form1.SpeechLBL.Text))
        Assert.Equal("hello world", File.ReadAllText("Text"))
    End Sub

    <Fact>
    Public Sub GameModeCommandsLoadTheirGestureFiles()
        Run("gamemodeon")
        Assert.True(OnUI(Function() Forms.Form1.GameMode))
        Assert.True(WaitFor(Function() Forms.Controller.g_SteerLeft.Items.Contains("key(left);") AndAlso Forms.Controller.g_Phone.Items.Count = 0))
        Run("switchgamemode")
        Assert.False(OnUI(Function() Forms.Form1.GameMode))
        Assert.True(WaitFor(Function() Forms.Controller.g_Phone.Items.Contains("showphoneui();") AndAlso Forms.Controller.g_SteerLeft.Items.Count = 0))
    End Sub

    <Fact>
    Public Sub KeyboardPopsUpToTheBottomEdgeAndDownToAStrip()
        Dim bottom As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Openbox moves the window in its own time and Mono then reads back where it stands, so each
        ' command waits until the last move is done: "switchkboardpop" reads the position.
        Dim top As Func(Of String, Integer) = Function(command)
                                                  Threading.Thread.Sleep(500)
                                                  Return OnUI(Function()
                                                                  CommandRunner.Execute(command, "")
                                                                  Return Forms.KBOARD.Top
                                                              End Function)
                                              End Function
        Dim height As Integer = OnUI(Function() Forms.KBOARD.Height)
        Assert.Equal(bottom - height, top("kboardpopup"))
        Assert.Equal(bottom - 20, top("kboardpopdown"))
        Assert.Equal(bottom - height, top("switchkboardpop"))
        Assert.Equal(bottom - 20, top("switchkboardpop"))
    End Sub

    <Fact>
    Public Sub MotionGestureRunsItsBlockFromControllerCtl()
        Assert.True(WaitFor(Function() Forms.Controller.g_Circle.Items.Count > 0))
        Assert.Equal("OK", Run("recognizemotiongesture", "Circle:0.93"))
        Assert.Equal("circle", OnUI(Function() Forms.Form1.SpeechLBL.Text))
    End Sub

    <Fact>
    Public Sub MotionGestureRunsEveryCommandOfItsBlock()
        File.WriteAllText("Two.ctl", "g_Star(){settempkey(z);speak(two at once);}")
        OnUI(Sub() Controller.LoadFromFile("Two.ctl"))
        Try
            Assert.True(WaitFor(Function() Forms.Controller.g_Star.Items.Count > 0))
            Run("recognizemotiongesture", "star")
            Assert.Equal("z", OnUI(Function() Forms.Form1.TempKey))
            Assert.Equal("two at once", OnUI(Function() Forms.Form1.SpeechLBL.Text))
        Finally
            Run("gamemodeoff")
        End Try
    End Sub

    <Fact>
    Public Sub AGestureFileWithNoBlocksLeavesTheGesturesEmptyAndTheShellRunning()
        File.WriteAllText("Empty.ctl", "")
        OnUI(Sub() Controller.LoadFromFile("Empty.ctl"))
        Try
            Threading.Thread.Sleep(500)
            Assert.Equal(0, OnUI(Function() Forms.Controller.g_Circle.Items.Count))
        Finally
            Run("gamemodeoff")
        End Try
    End Sub

    <Fact>
    Public Sub AnotherProgramsCommandsReachTheRunningInstance()
        Run("settempkey", "before")
        File.WriteAllLines("command.exc", {"settempkey(handedover)", "speak(from another program)"})
        Using second As Process = Process.Start(New ProcessStartInfo("mono", "SmartSense.exe") With {.UseShellExecute = False})
            If Not second.WaitForExit(30000) Then second.Kill()
        End Using
        Assert.True(WaitFor(Function() Forms.Form1.TempKey = "handedover"))
        Assert.Equal("from another program", OnUI(Function() Forms.Form1.SpeechLBL.Text))
        File.Delete("command.exc")
    End Sub
End Class
