Imports SimpleTextRecognition

Public Class iButtonTests
    ' Raises the mouse events as the window system does for a pointer that hovers, presses,
    ' releases and leaves.
    Private Class PointedButton
        Inherits iButton
        Public Sub Raise(ByVal name As String)
            Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            Select Case name
                Case "hover" : OnMouseHover(e)
                Case "press" : OnMouseDown(e)
                Case "release" : OnMouseUp(e)
                Case "leave" : OnMouseLeave(e)
            End Select
        End Sub
    End Class

    <Fact>
    Public Sub GrowsWhileHoveredShrinksToBaseWhilePressedRegrowsOnRelease()
        Using form As New Form
            Dim b As New PointedButton With {.Size = New Size(50, 50)}
            form.Controls.Add(b)
            form.Show()
            Dim sizes As New List(Of Size)
            For Each e As String In {"hover", "press", "release", "leave"}
                b.Raise(e)
                sizes.Add(b.Size)
            Next
            Assert.Equal({New Size(55, 55), New Size(50, 50), New Size(55, 55), New Size(50, 50)}, sizes)
        End Using
    End Sub
End Class
