Public Class Controller

    Public Shared Sub LoadFromFile(ByVal file As String)
        On Error Resume Next
        Dim c As Controller = My.Forms.Controller
        ' Every ListBox is cleared, ListBox1 included, so a reload starts from an empty parse.
        For Each c2 As Object In My.Forms.Controller.Controls
            Select Case c2.GetType
                Case My.Forms.Controller.g_3Down.GetType
                    c2.items.clear()
            End Select
        Next
        ' A file that can't be read leaves the text empty, not the previous file's.
        c.RichTextBox1.Text = ""
        c.RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(file)
        Dim s As String = ""
        For Each l As String In c.RichTextBox1.Lines
            If Strings.Left(l.Trim, 2) = "//" Then
            Else
                ' Lines are joined with no separator, so commands rely on ";" to stay apart.
                s &= l
            End If
        Next
        c.RichTextBox1.Text = s
        s = ""

        ' Each brace becomes its own item, after the text since the previous brace. Text after the
        ' last brace is dropped.
        For Each cr As Char In c.RichTextBox1.Text
            If cr = "{" Or cr = "}" Then
                c.ListBox1.Items.Add(s)
                c.ListBox1.Items.Add(cr)

                s = ""
            Else
                s &= cr
            End If

        Next

        c.ListBox1.SelectedIndex = 0

        c.Timer1.Interval = 100
        ' With no items there is nothing to select, so the timer runs only when there are.
        c.Timer1.Enabled = c.ListBox1.Items.Count > 0
    End Sub

    Private Sub Timer1_Tick() Handles Timer1.Tick
        Dim x As String = ListBox1.SelectedItem.ToString.ToLower
        ' One item per tick. A header copies the items that follow it, "{" included, up to "}".
        If x Like "g_*(*)" Then
            For i As Integer = ListBox1.SelectedIndex + 1 To ListBox1.Items.Count - 1
                If ListBox1.Items(i).ToString.Replace(" ", "") = "}" Then Exit For

                For Each c As Object In Me.Controls
                    If c.Name.ToLower = CommandRunner.SeperateCodenParameter(x)(0).Replace(" ", "").ToLower Then
                        c.items.add(ListBox1.Items(i))
                        Exit For
                    End If
                Next
            Next
        End If
        If ListBox1.SelectedIndex = ListBox1.Items.Count - 1 Then

        Else
            ListBox1.SelectedIndex += 1
        End If
    End Sub
    Public Shared Sub DoActions(ByVal g_ As String)
        On Error Resume Next
        For Each c As Object In My.Forms.Controller.Controls
            ' This name match is case-sensitive, unlike the timer's lowercase match.
            If StrComp(g_, c.Name.ToString) = 0 Then
                For Each s As String In c.Items
                    ' An item holds a whole block's text, so each ";"-separated command runs in turn.
                    For Each cmd As String In CommandRunner.SeperateByChar(s.Replace("{", "").Replace("}", ""), ";")
                        CommandRunner.Execute(CommandRunner.SeperateCodenParameter(cmd)(0), CommandRunner.SeperateCodenParameter(cmd)(1))
                    Next
                Next
                Exit For
            End If
        Next

    End Sub
End Class
