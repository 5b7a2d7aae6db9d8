''' <summary>
''' The pages of the main window. Add shows the page it adds.
''' </summary>
Public Class PageCollection
    Inherits TabControl

    Public Sub Add(ByVal Page As TabPage)
        TabPages.Add(Page)
        SelectedTab = Page
    End Sub
End Class
