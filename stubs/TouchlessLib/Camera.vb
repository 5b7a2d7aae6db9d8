' Stand-in for the camera library that SmartSense captures from: there is no camera device here.
' The camera's frame is a blank picture of a camera's size.
Public Class Camera
    Public Function GetCurrentImage() As Bitmap
        Return New Bitmap(640, 480)
    End Function
End Class
