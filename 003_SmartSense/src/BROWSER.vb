''' <summary>
''' The main browser. The facebook screens hand it every link that leaves facebook.
''' </summary>
Public Class BROWSER
    Public Sub Navigate(ByVal Url As String)
        Show()
        WebBrowser1.Navigate(Url)
    End Sub
End Class
