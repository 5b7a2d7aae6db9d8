Imports System.IO

' The phone pad: a key is hovered (Button1 moves over it and takes its Tag), then clicked.
Public Class PhoneTests
    Private Shared Sub Press(ByVal key As String)
        Dim phone As SmartSense.PhoneUI = Forms.PhoneUI
        Dim pad As Control = phone.Controls(key)
        GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pad, {New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0)})
        phone.Button1.PerformClick()
    End Sub

    Private Shared Function Dial(ByVal ParamArray keys As String()) As String
        Run("showphoneui")
        Return OnUI(Function()
                        For Each key As String In keys
                            Press(key)
                        Next
                        Return Forms.PhoneUI.Label1.Text
                    End Function)
    End Function

    <Fact>
    Public Sub DigitsAreDialledAndSpokenBackspaceClearAndCall()
        Assert.Equal("12", Dial("nClear", "n1", "n2"))
        Assert.Equal("2", OnUI(Function() Forms.Form1.SpeechLBL.Text))
        Assert.Equal("1", Dial("nB"))
        Dial("nCall")
        Assert.Equal("Call(1)", File.ReadAllText(Path.Combine(Application.StartupPath, "SDKData")))
    End Sub

    <Fact>
    Public Sub StarAndHashKeysDial()
        Assert.Equal("*#", Dial("nClear", "nS", "nH"))
    End Sub
End Class
