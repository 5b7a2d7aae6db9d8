' A form holding one iButton: hover it, press it and let go, and watch it grow and shrink.
Module Example
    Sub Main()
        Dim form As New Form With {.Text = "iButton example", .ClientSize = New Size(200, 150)}
        Dim button As New SimpleTextRecognition.iButton With {.Location = New Point(65, 40), .BackColor = Color.SteelBlue}
        form.Controls.Add(button)
        Application.Run(form)
    End Sub
End Module
