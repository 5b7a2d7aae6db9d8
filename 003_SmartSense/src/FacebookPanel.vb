Public Class FacebookPanel

    Private Sub IButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton7.Click
        ' Escaping keeps spaces, ampersands or hash signs inside q; "a b" becomes "a%20b".
        WebBrowser1.Navigate(("http://www.facebook.com/search/?src=os&q=%s").Replace("%s", Uri.EscapeDataString(RichTextBox1.Text)))
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Label2.Text = WebBrowser1.Document.Title
    End Sub
    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        ' Navigated fires before DocumentCompleted, so this shows until the page title replaces
        ' it.
        Label2.Text = "Loading..."
    End Sub
    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        On Error Resume Next
        ' Only pages on this host stay here; any other target is cancelled and opened in the main
        ' browser instead.
        If e.Url.Host = "www.facebook.com" Then
            Exit Sub
        Else
            e.Cancel = True
            BROWSER.Navigate(e.Url.ToString)
        End If
    End Sub
    Private Sub IButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton5.Click
        WebBrowser1.GoBack()
    End Sub
    Private Sub IButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton6.Click
        WebBrowser1.GoForward()
    End Sub
    Private Sub IButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton3.Click
        WebBrowser1.Refresh()
    End Sub
    Private Sub IButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton4.Click
        WebBrowser1.Navigate("http://www.facebook.com")
    End Sub
End Class
