''' <summary>
''' Shows an image fitted to the window.
''' </summary>
Public Class ImagePreview

    Public Sub LoadImage(ByVal img As Image)
        PictureBox1.Image = img
    End Sub
End Class
