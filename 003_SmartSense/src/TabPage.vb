''' <summary>
''' A page of PageCollection: Content fills it, Title is its tab's text.
''' </summary>
Public Class TabPage
    Inherits System.Windows.Forms.TabPage

    Public Sub New(ByVal Name As String, ByVal Content As Control, ByVal Title As String)
        Me.Name = Name
        Me.Text = Title
        Content.Dock = DockStyle.Fill
        Controls.Add(Content)
    End Sub
End Class
