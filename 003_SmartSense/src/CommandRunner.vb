Public Class CommandRunner
    Public Shared Function Execute(ByVal command As String, ByVal parameter As String) As String
        Try
            parameter = parameter.Replace(";", "")
            Select Case command.ToLower
                Case "start"
                    Form1.Panel21.Dock = DockStyle.Fill
                    Dim Panel As New AppPanel
                    Dim pageName As String = Panel.Initialize(parameter)
                    Form1.PageCollection1.Add(New TabPage(pageName, Panel, "Remote Application"))
                Case "key"
                    Select Case parameter
                        Case "tempkey"
                            KBOARD.Press(Form1.TempKey)
                        Case Else
                            KBOARD.Press(parameter)
                    End Select
                Case "saveimage"
                    Form1.CamCapture()

                Case "showphoneui"
                    Form1.Panel7.Show()

                Case "runapp"
                    For Each app In Form1.Apps
                        If app.File = parameter Then app.Start() : Return "OK"
                    Next

                Case "speak"
                    API.Speak(parameter)
                Case "sendkeys"
                    KBOARD.SetActiveWindow(8975651603260375040)
                    SendKeys.Send(parameter)
                Case "gamemodeon"
                    Controller.LoadFromFile(Application.StartupPath + "\GameMode.ctl")
                    Form1.GameMode = True
                Case "gamemodeoff"
                    Controller.LoadFromFile(Application.StartupPath + "\Controller.ctl")
                    Form1.GameMode = False
                Case "switchgamemode"
                    Select Case Form1.GameMode
                        Case False
                            Controller.LoadFromFile(Application.StartupPath + "\GameMode.ctl")
                            Form1.GameMode = True
                        Case True
                            Controller.LoadFromFile(Application.StartupPath + "\Controller.ctl")
                            Form1.GameMode = False
                    End Select
                Case "kboardpopup"
                    KBOARD.Location = New Point((Screen.PrimaryScreen.Bounds.Width - KBOARD.Width) * 0.5, Screen.PrimaryScreen.Bounds.Height - KBOARD.Height)
                Case "kboardpopdown"
                    KBOARD.SetBounds((Screen.PrimaryScreen.Bounds.Width - KBOARD.Width) * 0.5, Screen.PrimaryScreen.Bounds.Height - 20, KBOARD.Width, KBOARD.Height)

                Case "switchkboardpop"
                    Select Case KBOARD.Location.Y
                        Case Screen.PrimaryScreen.Bounds.Height - KBOARD.Height
                            KBOARD.SetBounds((Screen.PrimaryScreen.Bounds.Width - KBOARD.Width) * 0.5, Screen.PrimaryScreen.Bounds.Height - 20, KBOARD.Width, KBOARD.Height)
                        Case Else
                            KBOARD.Location = New Point((Screen.PrimaryScreen.Bounds.Width - KBOARD.Width) * 0.5, Screen.PrimaryScreen.Bounds.Height - KBOARD.Height)
                    End Select
                Case "recognizemotiongesture"
                    Form1.dragMode = False
                    parameter = SeperateByChar(parameter.ToLower.Replace(" ", ""), ":")(0)

                    For Each Control As Object In Controller.Controls
                        If Control.GetType().Equals(Controller.g_Circle.GetType()) Then
                            Dim s As ListBox = Control
                            If s.Name.ToLower.Replace("g_", "") = parameter Then
                                Controller.DoActions(s.Name)
                            End If
                        End If
                    Next
                Case "settempkey"
                    Form1.TempKey = parameter
            End Select
        Catch ex As Exception
            Return ex.Message.ToString
        End Try
        Return "OK"
    End Function
    Public Shared Function SeperateByChar(ByVal Text As String, ByVal char_ As String) As String()
        Text = Text & char_
        Dim rtb As New RichTextBox
        rtb.Text = Text

        If rtb.Lines.Count = 0 Then

            Dim listb As New ListBox
            Dim Line_ As String = ""
            For Each ch_ As Char In Text
                If ch_ = char_ Then
                    listb.Items.Add(Line_)
                    Line_ = ""
                Else
                    Line_ = Line_ & ch_
                End If
            Next

            Dim sbtext As New System.Text.StringBuilder
            For Each [lib] As Object In listb.Items
                sbtext.AppendLine([lib])
            Next
            rtb.Text = sbtext.ToString

        Else
            Dim FinalText As String = ""
            For Each Line As String In rtb.Lines
                FinalText &= Line
            Next

            Dim listb As New ListBox
            Dim Line_ As String = ""
            For Each ch_ As Char In FinalText
                If ch_ = char_ Then
                    listb.Items.Add(Line_)
                    Line_ = ""
                Else
                    Line_ = Line_ & ch_
                End If
            Next

            Dim sbtext As New System.Text.StringBuilder
            For Each [lib] As Object In listb.Items
                sbtext.AppendLine([lib])
            Next
            rtb.Text = sbtext.ToString
        End If
        Return rtb.Lines
    End Function
    Public Shared Function SeperateCodenParameter(ByVal Text As String) As String()
        Dim splitted As String()
        ReDim splitted(1)
        splitted(0) = ""
        splitted(1) = ""
        Dim _s As String
        For i As Integer = 0 To Text.Length - 1
            _s = Text(i)
            If _s = "(" Then Exit For
            splitted(0) += _s
        Next
        splitted(1) = Right(Text, Len(Text) - Len(splitted(0))).Replace(")", "").Replace("(", "")
        Return splitted
    End Function
    Public Shared Function SplitCode(ByVal code As String) As String()
        Dim rtb As New RichTextBox
        rtb.Text = code
        If rtb.Lines.Count = 0 Then

            Dim listb As New ListBox
            Dim Line_ As String = ""
            For Each ch_ As Char In code
                If ch_ = ";" Then
                    listb.Items.Add(Line_)
                    Line_ = ""
                Else
                    Line_ = Line_ & ch_
                End If
            Next

            Dim sbtext As New System.Text.StringBuilder
            For Each [lib] As Object In listb.Items
                sbtext.AppendLine([lib])
            Next
            rtb.Text = sbtext.ToString

        Else
            Dim FinalText As String = ""
            For Each Line As String In rtb.Lines
                FinalText &= Line
            Next

            Dim listb As New ListBox
            Dim Line_ As String = ""
            For Each ch_ As Char In FinalText
                If ch_ = ";" Then
                    listb.Items.Add(Line_)
                    Line_ = ""
                Else
                    Line_ = Line_ & ch_
                End If
            Next

            Dim sbtext As New System.Text.StringBuilder
            For Each [lib] As Object In listb.Items
                sbtext.AppendLine([lib])
            Next
            rtb.Text = sbtext.ToString
        End If
        Return rtb.Lines
    End Function
    Public Shared Function CSV(ByVal Text As String) As String()
        If Not Text.Contains(",") Then Dim fields(0) As String : fields(0) = Text : Return fields
        Text = Text & ","
        Dim rtb As New RichTextBox
        rtb.Text = Text
        If rtb.Lines.Count = 1 Then

            Dim listb As New ListBox
            Dim Line_ As String = ""
            For Each ch_ As Char In Text
                If ch_ = "," Then
                    listb.Items.Add(Line_)
                    Line_ = ""
                Else
                    Line_ = Line_ & ch_
                End If
            Next

            Dim sbtext As New System.Text.StringBuilder
            For Each [lib] As Object In listb.Items
                sbtext.AppendLine([lib])
            Next
            rtb.Text = sbtext.ToString

        Else
            Dim FinalText As String = ""
            For Each Line As String In rtb.Lines
                FinalText &= Line
            Next

            Dim listb As New ListBox
            Dim Line_ As String = ""
            For Each ch_ As Char In FinalText
                If ch_ = "," Then
                    listb.Items.Add(Line_)
                    Line_ = ""
                Else
                    Line_ = Line_ & ch_
                End If
            Next

            Dim sbtext As New System.Text.StringBuilder
            For Each [lib] As Object In listb.Items
                sbtext.AppendLine([lib])
            Next
            rtb.Text = sbtext.ToString
        End If
        Return rtb.Lines
    End Function
End Class
