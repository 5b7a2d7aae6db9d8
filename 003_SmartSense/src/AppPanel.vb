''' <summary>
''' A page that hosts an external program's main window.
''' </summary>
Public Class AppPanel
    ''' <summary>
    ''' Starts File and hosts it. A file that can't start throws, and Execute hands back the
    ''' message.
    ''' </summary>
    Public Function Initialize(ByVal File As String) As String
        Return InitializeApp(Process.Start(File))
    End Function

    ''' <summary>
    ''' Puts p's main window into this panel, maximised, and returns p's process name, which names
    ''' the page.
    ''' </summary>
    Public Function InitializeApp(ByVal p As Process) As String
        On Error Resume Next
        App.SetParent(p.MainWindowHandle, Me.Handle)
        App.ShowWindow(p.MainWindowHandle, API.SW_MAXIMIZE)
        Return p.ProcessName
    End Function
End Class
