Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Draws on a track test image with the mouse and saves it in TrackImages under the track number
''' and image name; a new name is added to the caller's image list.
''' </summary>
Public Class ImagePaint
    Dim Canvas As Bitmap
    Dim LastPoint As Point
    Dim Drawing As Boolean
    Dim TrackNumber As String = ""
    Dim TrackImages As ComboBox
    Dim ReportName As String = ""

    Public Sub PassTrackValues(ByVal Track As String, ByVal TrackImageList As ComboBox, ByVal Report As String)
        TrackNumber = Track
        TrackImages = TrackImageList
        ReportName = Report
    End Sub

    ''' <summary>
    ''' Drawing goes onto a copy, so the caller's picture is unchanged until the image is saved.
    ''' </summary>
    Public Sub SetImage(ByVal img As Bitmap)
        If img Is Nothing Then
            Canvas = New Bitmap(Math.Max(PictureBoxCanvas.Width, 1), Math.Max(PictureBoxCanvas.Height, 1))
            Using g As Graphics = Graphics.FromImage(Canvas)
                g.Clear(Color.White)
            End Using
        Else
            Canvas = New Bitmap(img)
        End If
        PictureBoxCanvas.Image = Canvas
    End Sub

    Private Sub ButtonNew_Click(sender As Object, e As EventArgs) Handles ButtonNew.Click
        SetImage(Nothing)
        TextBoxImageName.Text = ""
        TextBoxImageDescription.Text = ""
    End Sub

    Private Sub PictureBoxCanvas_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBoxCanvas.MouseDown
        If Canvas Is Nothing Then SetImage(Nothing)
        Drawing = True
        LastPoint = e.Location
    End Sub

    Private Sub PictureBoxCanvas_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBoxCanvas.MouseMove
        If Not Drawing Then Exit Sub
        Using g As Graphics = Graphics.FromImage(Canvas), PenDraw As New Pen(Color.FromName(ComboBoxPenColor.Text), CSng(Math.Max(1, Val(ComboBoxPenWidth.Text))))
            g.DrawLine(PenDraw, LastPoint, e.Location)
        End Using
        LastPoint = e.Location
        PictureBoxCanvas.Invalidate()
    End Sub

    Private Sub PictureBoxCanvas_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBoxCanvas.MouseUp
        Drawing = False
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        If TextBoxImageName.Text.Trim = "" Then
            MessageBox.Show("Provide image name", belnelor)
            TextBoxImageName.Focus()
            Exit Sub
        End If
        If Canvas Is Nothing Then SetImage(CType(PictureBoxCanvas.Image, Bitmap))

        ' An image already saved under this track and name is replaced in place, keeping its report;
        ' otherwise the same values are inserted with the report name.
        SqlText = "update TrackImages set TrackImage=?, ImageDescription=?, EntryBy=? where TrackNumber=? and ImageName=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.Add("@TrackImage", OleDbType.LongVarBinary).Value = ConvertImagetoBytes(Canvas)
        cmd.Parameters.AddWithValue("@ImageDescription", TextBoxImageDescription.Text)
        cmd.Parameters.AddWithValue("@EntryBy", UserName)
        cmd.Parameters.AddWithValue("@TrackNumber", TrackNumber)
        cmd.Parameters.AddWithValue("@ImageName", TextBoxImageName.Text.Trim)
        Conn.Open()
        Try
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "insert into TrackImages (TrackImage, ImageDescription, EntryBy, TrackNumber, ImageName, ReportName, EntryOn) values (?,?,?,?,?,?,getdate())"
                cmd.Parameters.AddWithValue("@ReportName", ReportName)
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()

        If TrackImages IsNot Nothing AndAlso TrackImages.DataSource Is Nothing AndAlso Not TrackImages.Items.Contains(TextBoxImageName.Text.Trim) Then TrackImages.Items.Add(TextBoxImageName.Text.Trim)
        MessageBox.Show("Image Saved.", belnelor)
    End Sub
End Class
