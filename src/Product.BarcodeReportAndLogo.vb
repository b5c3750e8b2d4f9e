' Lays out product barcode labels from the grid's PrintQty column into bitmap strips, each one row
' of labels wide, and previews them through a Crystal report. It also manages the company logo
' that is drawn on those labels. ReportBarCodeV5 first expands each grid row into one array slot
' per printed copy. It then draws intcolumns labels side by side per strip, converts each strip to
' bytes and adds it as a row of a one-column DataTable that becomes the report's data source. The
' logo picture box and the logo-height combo share a spot on the form, and the mouse handlers swap
' which one is in front. Label48 loads a new logo and stores it in the COMPANY table.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Math
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Partial Public Class Product
    Inherits System.Windows.Forms.Form

#Region "Barcode Printing"

    ''' <summary>
    ''' Works in two passes that share the intK index: the first fills one array slot per copy, and
    ''' the second draws that same slot, so the text and barcode built for a copy are the ones
    ''' rendered for it.
    ''' </summary>
    Private Sub ReportBarCodeV5()
        Dim strProduct As String = ""
        ' IIf gives the caption only when the matching Head box is ticked, so with
        ' CheckBoxGroupHead off the group line shows just the value, e.g. "Men" instead of "Group:
        ' Men".
        Dim strGroup As String = IIf(CheckBoxGroupHead.Checked = True, "Group: ", "")
        Dim strSubGroup As String = IIf(CheckBoxSubGroupHead.Checked = True, "Sub Group: ", "")
        Dim strStyle As String = IIf(CheckBoxStyleHead.Checked = True, "Style: ", "")
        Dim strSize As String = IIf(CheckBoxSizeHead.Checked = True, "Size: ", "")
        Dim strColor As String = IIf(CheckBoxColorHead.Checked = True, "Color: ", "")
        Dim strCategory As String = IIf(CheckBoxCategoryHead.Checked = True, "Category: ", "")
        Dim strUnit As String = IIf(CheckBoxUnitHead.Checked = True, "Unit: ", "")
        Dim strBrand As String = IIf(CheckBoxBrandHead.Checked = True, "Brand: ", "")
        Dim strmodel As String = IIf(CheckBoxModelHead.Checked = True, "Model: ", "")
        Dim strSerialNo As String = IIf(CheckBoxSlNoHead.Checked = True, "Serial No.: ", "")
        Dim strExpireDate As String = IIf(CheckBoxExpireHead.Checked = True, "Exp. On: ", "")
        Dim strPrice As String = IIf(CheckBoxPriceHead.Checked = True, "Price: ", "")

        ' MAX collapses the COMPANY table to a single title, which is drawn on each label when
        ' CheckBoxCompanyName is ticked.
        Dim strCompany As String = GetSingleData("COMPANY", "CompanyTitle", "select MAX(COMPANY_TITLE) CompanyTitle from COMPANY")
        Dim intAllQty As Integer = 0
        Dim intRowQty As Integer = 0
        Dim intK As Integer = 0
        ' Only numeric, positive PrintQty values are counted. The second pass reads the same cells
        ' and gives a negative or non-numeric value zero copies, so both passes agree on the total
        ' and intK stays inside the array bounds.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If IsNumeric(DataGridView1.Rows(i).Cells("PrintQty").Value) = True Then
                If DataGridView1.Rows(i).Cells("PrintQty").Value > 0 Then
                    intAllQty = intAllQty + DataGridView1.Rows(i).Cells("PrintQty").Value
                End If
            End If
        Next

        If intAllQty = 0 Then
            MessageBox.Show("Provide BarCode quantity to print")
            Exit Sub
        Else
            ' The arrays are zero-based with one slot per physical label; a row with PrintQty 3
            ' fills three consecutive slots with the same text and three separate barcode bitmaps.
            Dim CodeImage(0 To intAllQty - 1) As Image
            Dim strProductCode(0 To intAllQty - 1) As String
            Dim strProductName(0 To intAllQty - 1) As String
            Dim strProductGroup(0 To intAllQty - 1) As String
            Dim strProductSubGroup(0 To intAllQty - 1) As String
            Dim strProductStyle(0 To intAllQty - 1) As String
            Dim strProductSize(0 To intAllQty - 1) As String
            Dim strProductColor(0 To intAllQty - 1) As String
            Dim strProductUnit(0 To intAllQty - 1) As String
            Dim strProductCategory(0 To intAllQty - 1) As String
            Dim strProductBrand(0 To intAllQty - 1) As String
            Dim strProductModel(0 To intAllQty - 1) As String
            Dim strProductSlNo(0 To intAllQty - 1) As String
            Dim strProductExpireDate(0 To intAllQty - 1) As String
            Dim strProductPrice(0 To intAllQty - 1) As String

            Dim FaceBox As Bitmap = Nothing
            Dim CodeBytes As Byte() = Nothing


            Cursor = Cursors.WaitCursor
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Here intRowQty is the copy count for row i; later the same variable is reused as
                ' the column counter of a strip.
                intRowQty = IIf(IsNumeric(DataGridView1.Rows(i).Cells("PrintQty").Value) = True, DataGridView1.Rows(i).Cells("PrintQty").Value, 0)

                For j As Integer = 0 To intRowQty - 1
                    ' strProduct is always empty, so the name line carries no caption.
                    strProductName(intK) = strProduct & DataGridView1.Rows(i).Cells("PRODUCT_NAME_DISPLAY").Value
                    strProductGroup(intK) = strGroup & DataGridView1.Rows(i).Cells("PRODUCT_GROUP").Value
                    strProductSubGroup(intK) = strSubGroup & DataGridView1.Rows(i).Cells("PRODUCT_SUB_GROUP").Value
                    strProductStyle(intK) = strStyle & DataGridView1.Rows(i).Cells("PRODUCT_STYLE").Value
                    strProductSize(intK) = strSize & DataGridView1.Rows(i).Cells("PRODUCT_SIZE").Value
                    strProductColor(intK) = strColor & DataGridView1.Rows(i).Cells("PRODUCT_COLOR").Value
                    strProductUnit(intK) = strUnit & DataGridView1.Rows(i).Cells("PRODUCT_SALES_UNIT").Value
                    strProductCategory(intK) = strCategory & DataGridView1.Rows(i).Cells("PRODUCT_CATEGORY").Value
                    strProductBrand(intK) = strBrand & DataGridView1.Rows(i).Cells("PRODUCT_BRAND").Value
                    strProductModel(intK) = strmodel & DataGridView1.Rows(i).Cells("PRODUCT_MODEL").Value
                    strProductSlNo(intK) = strSerialNo & DataGridView1.Rows(i).Cells("PRODUCT_SERIAL_NUMBER").Value
                    ' An empty or unparsable expiry cell leaves only the caption in the expiry text.
                    strProductExpireDate(intK) = strExpireDate & If(IsDate(DataGridView1.Rows(i).Cells("PRODUCT_EXPIRY_DATE").Value), Date.Parse(DataGridView1.Rows(i).Cells("PRODUCT_EXPIRY_DATE").Value).ToString("dd-MMM-yyyy"), "")
                    strProductPrice(intK) = strPrice & DataGridView1.Rows(i).Cells("PRODUCT_SALES_PRICE").Value

                    ' DrawBarCode renders into PictureBoxProductIDBarcode and the image is then
                    ' copied out through bytes, so the picture box serves as a scratch surface
                    ' that is overwritten for every copy.
                    RegisterMicrosoftVisualStudio.DrawBarCode(DataGridView1.Rows(i).Cells("PRODUCT_CODE").Value, PictureBoxProductIDBarcode, 2, 40)
                    CodeBytes = ConvertImagetoBytes(PictureBoxProductIDBarcode.Image)
                    ' Image.FromStream needs its stream to stay open for the image's lifetime, so
                    ' the bitmap is cloned into FaceBox before the Using block disposes both the
                    ' stream and the source image.
                    Using msCode As System.IO.Stream = ConvertBytesToMemoryStream(CodeBytes), imgCode As Image = Image.FromStream(msCode)
                        FaceBox = New Bitmap(imgCode)
                    End Using
                    ' Stamping 300 DPI matches the strip bitmaps below, so DrawImage without a
                    ' size draws the barcode at its pixel size, and FaceBox.Height, used in the
                    ' strip height, equals the height that is drawn.
                    FaceBox.SetResolution(300, 300)
                    CodeImage(intK) = FaceBox
                    ' The code text is shown wrapped in asterisks under the barcode.
                    strProductCode(intK) = "*" & DataGridView1.Rows(i).Cells("PRODUCT_CODE").Value & "*"
                    intK = intK + 1
                Next
            Next

            Try
                'Getting Parameters from Form
                Dim X As Integer = 0
                Dim Y As Integer = 0
                ' Val yields 0 for text that isn't a number. The Font constructors below need a
                ' size above zero, so the font size must exceed 6 for FontPrice; smaller values
                ' end in the Catch that shows the message.
                Dim intFontSize As Integer = Val(ComboBoxFontSize.Text)
                Dim intWeight As Integer = Val(ComboBoxWeidth.Text)
                Dim intcolumns As Integer = Val(ComboBoxColumns.Text)
                ' The logo is copied into a new bitmap so it can be stamped at 300 DPI and later
                ' disposed without touching the picture box's own image.
                Dim imageLogo As New Bitmap(PictureBoxLogo.Image)
                imageLogo.SetResolution(300, 300)

                Dim intcount As Integer = 0

                ' Counts the ticked checkboxes in the print group box whose Tag is 1. Because ctrl
                ' is declared as Object, Checked and tag are resolved by late binding. The two
                ' extra lines are added to that count before the strip height is worked out.
                For Each ctrl As Object In GroupBoxBarcodePrint.Controls
                    If ctrl.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                        If ctrl.Checked And ctrl.tag = 1 Then
                            intcount = intcount + 1
                        End If
                    End If
                Next
                intcount = intcount + 2

                ' The strip height reserves one line of the drawn font plus one Y gap per counted
                ' line, the logo height and the barcode, as the drawing below advances. For
                ' example, 5 tagged boxes plus 2 make 7 lines, and with a 16-pixel line, gap 2,
                ' logo height 30 and a 40-pixel barcode that gives 7*16 + 7*2 + 30 + 40 = 196.
                Dim intHeight As Integer = (intcount * New Font("Arial Narrow", intFontSize).Height) + (intcount * Val(ComboBoxY.Text)) + IIf(CheckBoxLogo.Checked = True, ComboBoxLogoHeight.Text, 0) + FaceBox.Height
                ' Each column takes the label width plus the X gap, so 3 columns of width 200 with
                ' a gap of 10 make a 630-pixel strip.
                Dim intWidth As Integer = (Val(ComboBoxColumns.Text) * intWeight) + (Val(ComboBoxColumns.Text) * Val(ComboBoxX.Text))

                Dim BlackBrush As New SolidBrush(Color.Black)
                Dim GrayBrush As New SolidBrush(Color.Gray)
                Dim FontCompany As New Font("Arial Narrow", intFontSize)
                Dim FontBarCode As New Font("Arial Narrow", intFontSize - 4)
                Dim FontPrice As New Font("Arial Narrow", intFontSize - 6)

                ' Each strip becomes one row of this table, stored as bytes in the single
                ' imagebarcode column that the report binds to.
                Dim dtImage As New DataTable("BarcodeImage")
                Dim dcImage As New DataColumn()
                dcImage.DataType = System.Type.GetType("System.Byte[]")
                dcImage.ColumnName = "imagebarcode"
                dtImage.Columns.Add(dcImage)

                intK = 0
                ' The upper bound is read once when the loop starts, so decrementing intAllQty
                ' inside does not shorten the loop. The loop ends instead through one of the two
                ' Exit Sub branches once the labels run out.
                For n As Integer = 0 To intAllQty - 1
                    ' One bitmap per strip holds intcolumns labels side by side. It is cleared to
                    ' white because a new ARGB bitmap starts transparent.
                    Dim ImageFile As New Bitmap(intWidth, intHeight, Imaging.PixelFormat.Format32bppArgb)
                    ImageFile.SetResolution(300, 300)
                    'Draw PictureBox
                    Dim GrfxFile As Graphics = Graphics.FromImage(ImageFile)
                    GrfxFile.Clear(Color.White)
                    GrfxFile.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    GrfxFile.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                    GrfxFile.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    ' intRowQty now counts the columns within the strip.
                    For intRowQty = 0 To intcolumns - 1
                        ' Reached when the labels run out partway through a strip. For 7 labels in
                        ' 3 columns, the third strip draws label 6 in column 0 and intAllQty drops
                        ' to 0. Column 1 then comes here, so the partly filled strip is saved and
                        ' the report is shown.
                        If intAllQty < 1 Then
                            Try
                                'Assign result into DataTable
                                Dim drImageFile As DataRow = dtImage.NewRow()
                                ' The TypeDescriptor converter for a bitmap serializes it to a
                                ' byte array; this has to happen before ImageFile is disposed a
                                ' few lines down.
                                drImageFile("imagebarcode") = CType(TypeDescriptor.GetConverter(ImageFile).ConvertTo(ImageFile, GetType(Byte())), Byte())
                                dtImage.Rows.Add(drImageFile)

                                strGroup = Nothing
                                strSubGroup = Nothing
                                strStyle = Nothing
                                strSize = Nothing
                                strColor = Nothing
                                strCategory = Nothing
                                strUnit = Nothing
                                strBrand = Nothing
                                strmodel = Nothing
                                strSerialNo = Nothing
                                strExpireDate = Nothing
                                strPrice = Nothing
                                strCompany = Nothing
                                intAllQty = Nothing
                                intRowQty = 0
                                intK = 0

                                GrfxFile.Dispose()
                                ImageFile.Dispose()
                                Erase CodeImage
                                Erase strProductGroup
                                Erase strProductName
                                Erase strProductSubGroup
                                Erase strProductStyle
                                Erase strProductSize
                                Erase strProductColor
                                Erase strProductUnit
                                Erase strProductCategory
                                Erase strProductBrand
                                Erase strProductModel
                                Erase strProductSlNo
                                Erase strProductExpireDate
                                Erase strProductPrice
                                FaceBox.Dispose()
                                imageLogo.Dispose()
                                BlackBrush.Dispose()
                                GrayBrush.Dispose()
                                FontCompany.Dispose()
                                FontBarCode.Dispose()
                                FontPrice.Dispose()
                                dcImage.Dispose()
                                ' The report file is loaded from the resource folder and bound to
                                ' the strip table, then shown in a maximized Report form on A4
                                ' portrait paper.
                                Dim report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                                report.Load(RegisterMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReportInventoryBarcodeImage.rpt")
                                report.SetDataSource(dtImage)
                                report.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                                report.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                                Dim f As New Report
                                f.CrystalReportViewer1.ReportSource = report
                                f.WindowState = FormWindowState.Maximized
                                f.Show()
                                dtImage.Dispose()
                                If Not IsNothing(report) Then
                                    report = Nothing
                                End If

                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                            Cursor = Cursors.Default
                            Exit Sub
                        End If

                        ' Each label starts at the top of the strip. X is reset only in the first
                        ' column and otherwise carries on from the previous label.
                        Y = 0
                        If intRowQty = 0 Then X = 0
                        'Setup barcode Image
                        If CheckBoxLogo.Checked = True Then
                            ' The logo is scaled to ComboBoxLogoHeight, the height the strip
                            ' reserves above, with its width kept in proportion.
                            GrfxFile.DrawImage(imageLogo, X, Y, CInt(imageLogo.Width * Val(ComboBoxLogoHeight.Text) / imageLogo.Height), CInt(Val(ComboBoxLogoHeight.Text)))
                            ' Y moves down by the reserved logo height, while the drawn logo width
                            ' varies with its aspect ratio.
                            Y = Y + CInt(Val(ComboBoxLogoHeight.Text))
                        End If

                        ' Each ticked field draws one line in FontCompany and moves Y down by that
                        ' font's height plus the ComboBoxY gap. CDbl throws on non-numeric gap
                        ' text, where Val elsewhere gives 0, and that exception lands in the outer
                        ' Catch.
                        If CheckBoxCompanyName.Checked = True Then
                            GrfxFile.DrawString(strCompany, FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxName.Checked = True Then
                            GrfxFile.DrawString(strProductName(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxGroup.Checked = True Then
                            GrfxFile.DrawString(strProductGroup(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxSubGroup.Checked = True Then
                            GrfxFile.DrawString(strProductSubGroup(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxStyle.Checked = True Then
                            GrfxFile.DrawString(strProductStyle(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxSize.Checked = True Then
                            GrfxFile.DrawString(strProductSize(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxColor.Checked = True Then
                            GrfxFile.DrawString(strProductColor(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxUnit.Checked = True Then
                            GrfxFile.DrawString(strProductUnit(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxCategory.Checked = True Then
                            GrfxFile.DrawString(strProductCategory(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxBrand.Checked = True Then
                            GrfxFile.DrawString(strProductBrand(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxModel.Checked = True Then
                            GrfxFile.DrawString(strProductModel(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxSerialNo.Checked = True Then
                            GrfxFile.DrawString(strProductSlNo(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        If CheckBoxExpireDate.Checked = True Then
                            GrfxFile.DrawString(strProductExpireDate(intK), FontCompany, BlackBrush, X, Y)
                            Y = Y + FontCompany.Height + CDbl(ComboBoxY.Text)
                        End If
                        ' The barcode is drawn 5 pixels left of the label's X. Its bitmap is
                        ' disposed right after, since each copy is drawn once.
                        GrfxFile.DrawImage(CodeImage(intK), X - 5, Y)
                        Y = Y + CodeImage(intK).Height + 1
                        CodeImage(intK).Dispose()
                        If CheckBoxCode.Checked = True Then
                            ' The code text uses the smaller FontBarCode and sits 2 pixels right
                            ' of X, just below the barcode and its one-pixel gap.
                            GrfxFile.DrawString(strProductCode(intK), FontBarCode, BlackBrush, X + 2, Y)
                            Y = Y + FontBarCode.Height + CDbl(ComboBoxY.Text)
                        End If
                        ' The price is drawn 5 pixels above Y, with a " +VAT" suffix when
                        ' CheckBoxVat is ticked. Y then advances by the FontBarCode height rather
                        ' than by FontCompany's.
                        If CheckBoxPrice.Checked = True Then
                            If CheckBoxVat.Checked = True Then
                                GrfxFile.DrawString(strProductPrice(intK) & " +VAT", FontCompany, BlackBrush, X, Y - 5)
                            End If
                            If CheckBoxVat.Checked = False Then
                                GrfxFile.DrawString(strProductPrice(intK), FontCompany, BlackBrush, X, Y - 5)
                            End If

                            Y = Y + FontBarCode.Height + CDbl(ComboBoxY.Text)
                        End If
                        ' Moving X by the label width plus the gap places the next column.
                        ' Decrementing intAllQty is what the checks above and below use to detect
                        ' the last label.
                        X = X + intWeight + Val(ComboBoxX.Text)
                        intK = intK + 1
                        intAllQty = intAllQty - 1
                    Next

                    ' Reached when the last label fills the final column exactly, e.g. 6 labels in
                    ' 3 columns after the second strip. The full strip is saved and the report is
                    ' shown, as in the branch above.
                    If intAllQty < 1 Then
                        Try
                            Dim drImageFile As DataRow = dtImage.NewRow()
                            drImageFile("imagebarcode") = CType(TypeDescriptor.GetConverter(ImageFile).ConvertTo(ImageFile, GetType(Byte())), Byte())
                            dtImage.Rows.Add(drImageFile)
                            GrfxFile.Dispose()
                            ImageFile.Dispose()
                            Dim report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                            report.Load(RegisterMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReportInventoryBarcodeImage.rpt")
                            report.SetDataSource(dtImage)
                            report.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                            report.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                            Dim f As New Report
                            f.CrystalReportViewer1.ReportSource = report
                            f.WindowState = FormWindowState.Maximized
                            f.Show()
                            If Not IsNothing(report) Then
                                report = Nothing
                            End If
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                            Cursor = Cursors.Default
                        End Try
                        ' The cursor is restored whether or not the report opened. The label
                        ' buffers, drawing objects and strip table are then released before
                        ' leaving.
                        Cursor = Cursors.Default
                        strGroup = Nothing
                        strSubGroup = Nothing
                        strStyle = Nothing
                        strSize = Nothing
                        strColor = Nothing
                        strCategory = Nothing
                        strUnit = Nothing
                        strBrand = Nothing
                        strmodel = Nothing
                        strSerialNo = Nothing
                        strExpireDate = Nothing
                        strPrice = Nothing
                        strCompany = Nothing
                        intAllQty = Nothing
                        intRowQty = 0
                        intK = 0
                        GrfxFile.Dispose()
                        ImageFile.Dispose()
                        Erase CodeImage
                        Erase strProductGroup
                        Erase strProductName
                        Erase strProductSubGroup
                        Erase strProductStyle
                        Erase strProductSize
                        Erase strProductColor
                        Erase strProductUnit
                        Erase strProductCategory
                        Erase strProductBrand
                        Erase strProductModel
                        Erase strProductSlNo
                        Erase strProductExpireDate
                        Erase strProductPrice
                        FaceBox.Dispose()
                        imageLogo.Dispose()
                        BlackBrush.Dispose()
                        GrayBrush.Dispose()
                        FontCompany.Dispose()
                        FontBarCode.Dispose()
                        FontPrice.Dispose()
                        dtImage.Dispose()
                        dcImage.Dispose()
                        Exit Sub
                    End If
                    ' A full strip with labels still to come is saved and disposed before the next
                    ' strip is made.
                    Dim drImageFile1 As DataRow = dtImage.NewRow()
                    drImageFile1("imagebarcode") = CType(TypeDescriptor.GetConverter(ImageFile).ConvertTo(ImageFile, GetType(Byte())), Byte())
                    dtImage.Rows.Add(drImageFile1)
                    GrfxFile.Dispose()
                    ImageFile.Dispose()
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Cursor = Cursors.Default

            End Try
        End If


    End Sub

#End Region

    ''' <summary>
    ''' The logo picture box and ComboBoxLogoHeight overlap. Hovering over or clicking the logo
    ''' brings the combo forward.
    ''' </summary>
    Private Sub PictureBoxLogo_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxLogo.MouseHover
        ComboBoxLogoHeight.BringToFront()
    End Sub

    Private Sub PictureBoxLogo_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBoxLogo.MouseUp
        ComboBoxLogoHeight.BringToFront()
    End Sub

    ''' <summary>
    ''' Leaving the combo or losing its focus puts the logo back on top.
    ''' </summary>
    Private Sub ComboBoxLogoHeight_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxLogoHeight.LostFocus
        PictureBoxLogo.BringToFront()
    End Sub

    Private Sub ComboBoxLogoHeight_MouseHover(sender As Object, e As EventArgs) Handles ComboBoxLogoHeight.MouseHover
        ComboBoxLogoHeight.BringToFront()
    End Sub

    Private Sub ComboBoxLogoHeight_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxLogoHeight.MouseLeave
        PictureBoxLogo.BringToFront()
    End Sub

    Private Sub ComboBoxLogoHeight_MouseUp(sender As Object, e As MouseEventArgs) Handles ComboBoxLogoHeight.MouseUp
        ComboBoxLogoHeight.BringToFront()
    End Sub

    ''' <summary>
    ''' Picks an image file, shows it as the logo, keeps it in CompanyLogo and writes its bytes to
    ''' COMPANY_LOGO.
    ''' </summary>
    Private Sub Label48_Click(sender As Object, e As EventArgs) Handles Label48.Click
        Dim openFD As New OpenFileDialog
        With openFD
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Bitmap Files (*)|*.bmp;*.gif;*.jpg"
            .FilterIndex = 2
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                PictureBoxLogo.Image = Image.FromFile(.FileName)
                CompanyLogo = PictureBoxLogo.Image
                ' The UPDATE has no WHERE clause, so the logo is written to every row of COMPANY.
                SqlText = "UPDATE COMPANY SET COMPANY_LOGO = ? "
                cmd = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
                ' OleDb binds "?" placeholders by position, so the name @p plays no part in
                ' matching; this single parameter fills the one placeholder.
                cmd.Parameters.Add("@p", System.Data.OleDb.OleDbType.LongVarBinary).Value = RegisterMicrosoftVisualStudio.ConvertImagetoBytes(PictureBoxLogo.Image)
                Conn.Open()
                ' On failure the shared connection is closed before leaving, so it is not left
                ' open for its next use.
                Try
                    cmdresults = cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Conn.Close()
                    Exit Sub
                End Try
                Conn.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Wraps the byte array in a new MemoryStream; the Using block in ReportBarCodeV5 disposes it
    ''' after the barcode bitmap has been copied out.
    ''' </summary>
    Private Function ConvertBytesToMemoryStream(ByVal Bytes As Byte()) As IO.MemoryStream
        Return New IO.MemoryStream(Bytes)
    End Function
End Class
