Public Class iButton
    Dim h As Integer = 65
    Dim w As Integer = 65

    Public h_C As Integer = 5
    Public w_C As Integer = 5
    Private Sub iButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Shrinks only from the hover size, back to the base size: with 65 and 5, 70 becomes 65,
        ' and MouseUp grows it to 70 again.
        If Me.Height = h + h_C Then
            Me.Height = h
            Me.Width = w
        End If
    End Sub
    Private Sub iButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
        ' Grows only from the base size, so repeated hover or move events never keep enlarging it.
        If Me.Height = h Then
            Me.Height = h + h_C
            Me.Width = w + w_C
        End If
    End Sub

    Private Sub iButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Me.Height = h
        Me.Width = w
    End Sub
    Private Sub iButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If Me.Height = h Then
            Me.Height = h + h_C
            Me.Width = w + w_C
        End If
    End Sub

    Private Sub iButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The size at load replaces the 65 defaults as the base.
        h = Me.Height
        w = Me.Width

    End Sub

    Private Sub iButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If Me.Height = h Then
            Me.Height = h + h_C
            Me.Width = w + w_C
        End If
    End Sub
End Class
