''' <summary>
''' The on-screen keyboard: a strip at the bottom edge that the commands pop up and down.
''' </summary>
Public Class KBOARD
    Declare Function SetActiveWindow Lib "user32" (ByVal hwnd As Long) As Long

    ''' <summary>
    ''' Presses Key in the active window: a single character as it is, a named key such as enter
    ''' or left as {ENTER} or {LEFT}, since the .ctl format strips braces.
    ''' </summary>
    Public Sub Press(ByVal Key As String)
        If Key.Length = 1 Then
            SendKeys.Send(Key)
        Else
            SendKeys.Send("{" & Key.ToUpper & "}")
        End If
    End Sub
End Class
