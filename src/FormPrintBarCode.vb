Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Prints a track number as a barcode label, as many copies as ComboBoxCopies says. With
''' LISBarcode8Bit "1" the label leaves out the first (year) digit of the track, which the
''' analyser import puts back from the current year.
''' </summary>
Public Class FormPrintBarCode
    Public LISBarcode8Bit As String = ""
    Dim BarcodeText As String = ""
    Dim CopiesLeft As Integer

    Public Sub PrintBarCode(ByVal TrackNumber As String)
        If TrackNumber.Trim = "" Then
            MessageBox.Show("Provide Track Number", belnelor)
            Exit Sub
        End If
        BarcodeText = TrackNumber.Trim
        If LISBarcode8Bit = "1" AndAlso BarcodeText.Length > 1 Then BarcodeText = Mid(BarcodeText, 2)
        Try
            DrawBarCode(BarcodeText, PictureBoxBarcode, 1, IIf(Val(ComboBoxBarcodeHeight.Text) > 0, CInt(Val(ComboBoxBarcodeHeight.Text)), 50))
            CopiesLeft = Math.Max(1, CInt(Val(ComboBoxCopies.Text)))
            PrintDocument1.Print()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        PrintBarCode(TextBoxTrackNumber.Text)
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim TextFont As New Font("Arial", 8)
        If PictureBoxBarcode.Image IsNot Nothing Then e.Graphics.DrawImage(PictureBoxBarcode.Image, 0, 0)
        Dim ImageHeight As Integer = If(PictureBoxBarcode.Image Is Nothing, 0, PictureBoxBarcode.Image.Height)
        e.Graphics.DrawString(BarcodeText, TextFont, Brushes.Black, 0, ImageHeight + 2)
        CopiesLeft -= 1
        e.HasMorePages = CopiesLeft > 0
    End Sub
End Class
