Imports system.data.oledb
Imports system.object
Imports System.Threading 'MULTI THREADING
Imports System.Media
Imports TouchlessLib
Imports SmartSense.CommandRunner
Imports Verbot5Library.VerBot
Imports Microsoft.Win32
Namespace My
Partial Class MyApplication
    Public Sub MyApplication_Shutdown() Handles Me.Shutdown
        Form1.KeepPresing = False
    End Sub
    Public Sub MyApplication_StartupNextInstance() Handles Me.StartupNextInstance
     
        Try
            Dim rsc As New RichTextBox
            rsc.Text = My.Computer.FileSystem.ReadAllText("command.exc")
            For Each cmd As String In rsc.Lines
                Execute(SeperateCodenParameter(cmd)(0), SeperateCodenParameter(cmd)(1))
            Next
        Catch ex As Exception 

        End Try
    End Sub
End Class
End Namespace
