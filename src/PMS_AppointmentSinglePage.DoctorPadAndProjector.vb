' Fills printable doctor-pad and pre-prescription templates from a registration track, keeps a
' patient-facing projector window in step with the registration screen, and recomputes item
' discounts in the bill grids. Both template methods query through the shared cmd, da and ds,
' refilling a named DataTable each time and reading only its first row. Images go into the rich
' text boxes through the clipboard, so anything the user had copied is overwritten and then
' cleared. ButtonProjector_Click creates or reuses frmProjector and copies a snapshot of the form
' into it. After that, the TextChanged and SelectedIndexChanged handlers push single edits across
' for as long as frmProjector has been created.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.ComponentModel


Partial Public Class PMS_AppointmentSinglePage
    Inherits Form

    ''' <summary>
    ''' Builds the doctor pad for one track from its consultation item. It fills the template tokens
    ''' from the query row, pastes the doctor's header and footer images and a barcode, and then
    ''' shows the pad, prints it, or both, depending on two checkboxes.
    ''' </summary>
    Public Sub ShowDoctorPad(ByVal TrackNo As String)
        ' NetBill is computed in SQL, e.g. charge 500 less discount 100 gives 400. The left join
        ' keeps the row when the item's Description matches no DOCTOR_CODE, with the header and
        ' footer then NULL. The query has no ORDER BY, so if a track has several 'C' items, which
        ' one is Rows(0) is up to the database.
        ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText = "select *, TotalRegistrationCharge-DiscountAmount as NetBill, dbo.getYearMonthDayAge(PatientTrackAge) as PatientRegistrationAge, DoctorPrescriptionHeader as PrescriptionHeader, DoctorPrescriptionFooter as PrescriptionFooter from RegistrationItems ri inner join Registration r on ri.TrackNumber=r.TrackNumber inner join Patient p on r.PatientID=p.PatientId left outer join DoctorSetup d on ri.Description=d.DOCTOR_CODE Where ri.TrackNumber=? and JobType='C'"
        ' The wait cursor is reset on each handled exit: no row, OleDbException, or normal end.
        Cursor = Cursors.WaitCursor
        Try
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText, ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.Conn)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@TrackNumber", TrackNo)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.da.SelectCommand = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.cmd
            ' This setting stays on the shared DataSet after the call, so it also applies to any
            ' later fill by other code that uses ds.
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.EnforceConstraints = False
            ' Fill appends rows to an existing table, so old rows are removed first and the
            ' Rows.Count test and Rows(0) see only this track.
            If ds.Tables("PatientRegistrationDoctor") IsNot Nothing Then ds.Tables("PatientRegistrationDoctor").Clear()
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.da.Fill(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds, "PatientRegistrationDoctor")
            ' A track with no 'C' item stops here, before any form is created.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows.Count < 1 Then
                Cursor = Cursors.Default
                MessageBox.Show("Make Doctor Appointment First.")
                Exit Sub
            End If

            Dim DoctorPad As New FormForms
            DoctorPad.ButtonSave.Visible = False
            DoctorPad.MdiParent = Me.MdiParent
            ' When CheckBoxShowReport is unchecked, the pad is never shown and is used only for
            ' printing further down.
            If CheckBoxShowReport.Checked Then DoctorPad.Show()
            DoctorPad.ComboBoxFormType.Text = "Doctor Pad"
            DoctorPad.ComboBoxFormType.Enabled = False

            Dim Index As Integer
            ' The header is DBNull when the doctor has no DoctorSetup row or no stored header. In
            ' either case the header box is left as it is.
            If IsDBNull(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PrescriptionHeader")) = False Then
                Dim HeaderImage As Image = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ConvertBytesToImage(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PrescriptionHeader"))
                Clipboard.SetImage(HeaderImage)
                Dim clipboardFormat As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
                ' If the bitmap format cannot be pasted, nothing is inserted, but the clipboard is
                ' still cleared.
                If DoctorPad.RichTextBoxFormHeader.CanPaste(clipboardFormat) Then
                    DoctorPad.RichTextBoxFormHeader.Paste(clipboardFormat)
                    DoctorPad.RichTextBoxFormHeader.AppendText("")
                End If
                Clipboard.Clear()
            End If

            ' FindReplaceRtf searches the visible text, so it finds the token even when formatting
            ' codes split it in the RTF. It removes every copy, and the single Paste then lands at
            ' the caret, where the last copy was. The image is the form's own barcode picture, not
            ' one built from TrackNo.
            Index = DoctorPad.RichTextBoxForms.Find("<BarCode>", RichTextBoxFinds.None)
            If Not Index < 0 Then
                FindReplaceRtf(DoctorPad.RichTextBoxForms, "<BarCode>", "")
                Clipboard.SetImage(PictureBoxLastEntryTrackNumberBarcode.Image)
                DoctorPad.RichTextBoxForms.Paste()
                Clipboard.Clear()

            End If

            ' These replacements work on the raw RTF, not the visible text. A token is only found
            ' if the template stores it as one unbroken run, with no formatting codes inside the
            ' angle brackets. Apart from the dates and NetBill, a DBNull column, such as an empty
            ' phone or a doctor code with no DoctorSetup row, prints as an empty string.
            With DoctorPad.RichTextBoxForms
                ' Each assignment re-parses the whole document, and the tokens are replaced in
                ' this order. Images pasted earlier survive because they are part of the RTF text.
                .Rtf = .Rtf.Replace("<PatientID>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientID").ToString, String))
                .Rtf = .Rtf.Replace("<TrackNumber>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("TrackNumber").ToString, String))
                ' TrackDate must not be NULL: CType of DBNull to Date throws InvalidCastException,
                ' which the OleDbException handler below does not catch. The same holds for
                ' PatientBirthDate and AppointmentDate.
                .Rtf = .Rtf.Replace("<TrackDate>", Format(CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("TrackDate"), Date), "dd/MM/yyyy"))

                .Rtf = .Rtf.Replace("<Doctor_Code>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("Doctor_Code").ToString, String))
                .Rtf = .Rtf.Replace("<RefName>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("RefName").ToString, String))

                .Rtf = .Rtf.Replace("<ReferredBy>", CType(IIf(IsDBNull(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("ReferredBy")) = True, "", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("ReferredBy")), String))
                .Rtf = .Rtf.Replace("<PatientName>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientName").ToString, String))

                ' Only the exact text "Ward: Bed: Cabin:", with nothing between the labels, is
                ' removed. For example, "12 Road Ward: Bed: Cabin:" becomes "12 Road ", while an
                ' address whose labels carry values is kept as it is.
                .Rtf = .Rtf.Replace("<PatientAddressLine1>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientAddressLine1").ToString.Replace("Ward: Bed: Cabin:", ""), String))
                .Rtf = .Rtf.Replace("<PatientAddressLine2>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientAddressLine2").ToString, String))
                .Rtf = .Rtf.Replace("<PatientCity>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientCity").ToString, String))
                .Rtf = .Rtf.Replace("<PatientPoliceStation>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientPoliceStation").ToString, String))
                .Rtf = .Rtf.Replace("<PatientUnion>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientUnion").ToString, String))
                .Rtf = .Rtf.Replace("<PatientZipCode>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientZipCode").ToString, String))
                .Rtf = .Rtf.Replace("<PatientCountry>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientCountry").ToString, String))
                .Rtf = .Rtf.Replace("<PatientPhone1>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientPhone1").ToString, String))
                .Rtf = .Rtf.Replace("<PatientPhone2>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientPhone2").ToString, String))
                .Rtf = .Rtf.Replace("<PatientStatus>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientStatus").ToString, String))
                .Rtf = .Rtf.Replace("<PatientSex>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientSex").ToString, String))
                .Rtf = .Rtf.Replace("<PatientBirthDate>", Format(CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientBirthDate"), Date), "dd/MM/yyyy"))
                ' The token is filled from the SQL alias computed by dbo.getYearMonthDayAge, not
                ' from the raw PatientTrackAge column.
                .Rtf = .Rtf.Replace("<PatientTrackAge>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientRegistrationAge").ToString, String))
                .Rtf = .Rtf.Replace("<PatientOccupation>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientOccupation").ToString, String))
                .Rtf = .Rtf.Replace("<PatientOtherAddress>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientOtherAddress").ToString, String))
                .Rtf = .Rtf.Replace("<PatientEducation>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientEducation").ToString, String))
                .Rtf = .Rtf.Replace("<NID>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("NID").ToString, String))
                .Rtf = .Rtf.Replace("<PatientReligion>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientReligion").ToString, String))
                .Rtf = .Rtf.Replace("<PatientFather>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientFather").ToString, String))
                .Rtf = .Rtf.Replace("<PatientSpouse>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientSpouse").ToString, String))

                .Rtf = .Rtf.Replace("<AppointmentDate>", Format(CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("AppointmentDate"), Date), "dd/MM/yyyy"))
                .Rtf = .Rtf.Replace("<TotalRegistrationCharge>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("TotalRegistrationCharge").ToString, String))
                .Rtf = .Rtf.Replace("<TotalPayment>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("TotalPayment").ToString, String))
                .Rtf = .Rtf.Replace("<DiscountAmount>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("DiscountAmount").ToString, String))
                ' A net of zero prints "Full Free": charge 300 with discount 300 gives "Full
                ' Free", and 500 with 100 gives "400". In SQL, NetBill is NULL when either operand
                ' is NULL.
                .Rtf = .Rtf.Replace("<NetBill>", CType(IIf(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("NetBill") = 0, "Full Free", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("NetBill")), String))

                .Rtf = .Rtf.Replace("<PatientUnion>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientUnion").ToString, String))
                .Rtf = .Rtf.Replace("<Ward>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("Ward").ToString, String))
                .Rtf = .Rtf.Replace("<Bed>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("Bed").ToString, String))
                .Rtf = .Rtf.Replace("<Cabin>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("Cabin").ToString, String))
                .Rtf = .Rtf.Replace("<Cabin>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("Cabin").ToString, String))
                .Rtf = .Rtf.Replace("<ItemNote>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("ItemNote").ToString, String))
                .Rtf = .Rtf.Replace("<RoomNo>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("RoomNo").ToString, String))
                .Rtf = .Rtf.Replace("<PatientType>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientType").ToString, String))
                .Rtf = .Rtf.Replace("<PatientCategory>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PatientCategory").ToString, String))
                .Rtf = .Rtf.Replace("<EntryBy>", CType(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("EntryBy").ToString, String))
            End With
            ' The footer goes into its own rich text box, so pasting it after the token rewrites
            ' does not disturb the body.
            If IsDBNull(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PrescriptionFooter")) = False Then
                Dim FooterImage As Image = ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ConvertBytesToImage(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Rows(0)("PrescriptionFooter"))
                Clipboard.SetImage(FooterImage)
                Dim clipboardFormat As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
                If DoctorPad.RichTextBoxFormFooter.CanPaste(clipboardFormat) Then
                    DoctorPad.RichTextBoxFormFooter.Paste(clipboardFormat)
                    DoctorPad.RichTextBoxFormFooter.AppendText("")
                End If
                Clipboard.Clear()
            End If

            ' The rows are removed after use so that patient data does not stay in the shared
            ' DataSet between calls.
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables("PatientRegistrationDoctor").Clear()
            ' A pad that was printed but never shown is disposed. A shown pad stays open for the
            ' user to close.
            If CheckBoxMoneyReceiptPrint.Checked = True Then
                DoctorPad.PrintForm()
                If CheckBoxShowReport.Checked = False Then DoctorPad.Dispose()
            End If
        Catch ex As OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Cursor = Cursors.Default
    End Sub
    Private Sub LabelHealthCardType_Click(sender As Object, e As EventArgs) Handles LabelHealthCardType.Click

    End Sub
    ''' <summary>
    ''' A non-blank health card type locks both discount inputs. A blank or whitespace-only type
    ''' unlocks them.
    ''' </summary>
    Private Sub LabelHealthCardType_TextChanged(sender As Object, e As EventArgs) Handles LabelHealthCardType.TextChanged
        TextBoxDiscountAmount.Enabled = IIf(LabelHealthCardType.Text.Trim = "", True, False)
        LessP.ReadOnly = IIf(LabelHealthCardType.Text.Trim = "", False, True)
    End Sub
    ''' <summary>
    ''' Rebuilds every discount from the UnderDiscount ticks. Each ticked row is discounted by its
    ''' full Amount, and the totals are regrouped per service type. Writing ItemDiscountAmount
    ''' raises this event again, but the column test below filters that out. Nothing happens while
    ''' formStatus is 0.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewItemBill.CellValueChanged
        If formStatus = 0 Then Exit Sub

        Dim tDiscountAmount As Double = 0
        Try
            If e.ColumnIndex = DataGridViewItemBill.Columns("UnderDiscount").Index Then
                ' In B2B mode or with a health card, a tick change leaves the existing discounts
                ' untouched.
                If CheckBoxB2B.Checked Or LabelHealthCardType.Text <> "" Then Exit Sub

                ' Service-type discounts are zeroed first because the loop below only adds to
                ' them.
                For IndexServiceType As Integer = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
                    DataGridViewServiceTypeBill.Item("Discount", IndexServiceType).Value = 0
                Next

                ' Example: A 200 Lab ticked, B 300 Lab unticked, C 150 X-ray ticked gives item
                ' discounts 200, 0 and 150. That makes Lab 200, X-ray 150 and a total of 350.
                For IndexText As Integer = 0 To DataGridViewItemBill.Rows.Count - 1
                    If DataGridViewItemBill.Item("UnderDiscount", IndexText).Value = True Then
                        DataGridViewItemBill.Item("ItemDiscountAmount", IndexText).Value = DataGridViewItemBill.Item("Amount", IndexText).Value
                    Else
                        DataGridViewItemBill.Item("ItemDiscountAmount", IndexText).Value = 0
                    End If
                    tDiscountAmount = tDiscountAmount + Val(DataGridViewItemBill.Item("ItemDiscountAmount", IndexText).Value)
                    For IndexServiceType As Integer = 0 To DataGridViewServiceTypeBill.Rows.Count - 1
                        ' Matching is by equal service-type value, so an item whose type has no
                        ' row in DataGridViewServiceTypeBill still counts toward the total but not
                        ' toward any group.
                        If DataGridViewItemBill.Item("ServiceType1", IndexText).Value = DataGridViewServiceTypeBill.Item("ServiceType", IndexServiceType).Value Then DataGridViewServiceTypeBill.Item("Discount", IndexServiceType).Value = Val(DataGridViewServiceTypeBill.Item("Discount", IndexServiceType).Value) + Val(DataGridViewItemBill.Item("ItemDiscountAmount", IndexText).Value)
                    Next
                Next
                TextBoxDiscountAmount.Text = CStr(tDiscountAmount)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Opens or closes the pole display to follow the checkbox state.
    ''' </summary>
    Private Sub CheckBoxPoleDisplay_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPoleDisplay.CheckedChanged
        If CheckBoxPoleDisplay.Checked = True Then
            FormPoleDisplay.OpenPoleDisplay()
        Else
            FormPoleDisplay.ClosePoleDisplay()
        End If
    End Sub
    ''' <summary>
    ''' Targets screen index 1. With a single screen, the user can choose to use screen 0 instead or
    ''' cancel.
    ''' </summary>
    Private Sub ButtonProjector_Click(sender As Object, e As EventArgs) Handles ButtonProjector.Click
        Try
            Dim ScreenIndex As Integer
            ScreenIndex = 1
            If Screen.AllScreens.Length = 1 Then
                If MessageBox.Show("You have only one screen, do you want to display in same screen?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ScreenIndex = 0
                Else
                    Exit Sub
                End If
            End If

            ' A new projector gets a full snapshot copied in before it is shown. An open one is
            ' only brought to the front, because later edits reach it through the change handlers.
            If frmProjector Is Nothing OrElse frmProjector.IsDisposed Then
                frmProjector = New FormProjectorPatientRegistration
                If ScreenIndex >= 0 AndAlso ScreenIndex < Screen.AllScreens.Length Then ' Kiểm tra chỉ số màn hình hợp lệ
                    frmProjector.StartPosition = FormStartPosition.Manual ' Cho phép đặt vị trí thủ công
                    frmProjector.Location = Screen.AllScreens(ScreenIndex).WorkingArea.Location ' Đặt vị trí vào màn hình thứ ? ScreenIndex (2)

                    frmProjector.TextBoxChangeAmount.Text = TextBoxChangeAmount.Text
                    frmProjector.TextBoxReceivedAmount.Text = TextBoxReceivedAmount.Text
                    frmProjector.TextBoxTotalBill.Text = TextBoxTotalBill.Text
                    frmProjector.TextBoxTotalRegistrationCharge.Text = TextBoxTotalRegistrationCharge.Text
                    frmProjector.TextBoxTotalTestCharge.Text = TextBoxTotalTestCharge.Text

                    frmProjector.LabelCompany.Text = companyTitle
                    frmProjector.LabelTotalCharge.Text = LabelTotalCharge.Text
                    frmProjector.TextBoxNID.Text = TextBoxNID.Text
                    frmProjector.TextBoxMobile.Text = TextBoxMobile.Text
                    ' The police station text holds "station, district". Appending "," makes sure
                    ' index 1 exists, so "Alpha, Beta" gives "Alpha" and "Beta", while "Alpha"
                    ' gives "Alpha" and "".
                    frmProjector.UpdateComboboxValue(Split(ComboBoxPoliceStation.Text & ",", ",")(0).Trim, "ComboBoxPoliceStation")
                    frmProjector.UpdateComboboxValue(Split(ComboBoxPoliceStation.Text & ",", ",")(1).Trim, "ComboBoxDistrict")
                    frmProjector.ComboBoxSex.Text = ComboBoxSex.Text
                    frmProjector.TextBoxPatientName.Text = TextBoxPatientName.Text
                    frmProjector.ComboBoxPatientAgeYear.Text = ComboBoxPatientAgeYear.Text
                    frmProjector.ComboBoxPatientAgeMonth.Text = ComboBoxPatientAgeMonth.Text
                    frmProjector.ComboBoxPatientAgeDay.Text = ComboBoxPatientAgeDay.Text


                    ' The rows are added to the projector's grid, so this grid's RowsAdded handler
                    ' does not fire. Cells are copied by position, so the two grids need the same
                    ' column order.
                    frmProjector.DataGridView2.Rows.Clear()
                    Dim newRow As New DataGridViewRow
                    For RowIndex As Integer = 0 To DataGridViewItemBill.Rows.Count - 1
                        newRow = DataGridViewItemBill.Rows(RowIndex).Clone()
                        Dim CellIndex = 0
                        For Each cell As DataGridViewCell In DataGridViewItemBill.Rows(RowIndex).Cells
                            newRow.Cells(CellIndex).Value = cell.Value
                            CellIndex += 1
                        Next
                        frmProjector.DataGridView2.Rows.Add(newRow)
                    Next


                    frmProjector.Show()
                    frmProjector.WindowState = FormWindowState.Maximized
                Else
                    MessageBox.Show("Invalid screen index.")
                End If
            Else
                frmProjector.Activate()
            End If
            ' Runs for both a new and a reactivated projector, and also after the invalid-index
            ' message, with a created but unshown form.
            SetForm2Reference(frmProjector)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub LabelTotalCharge_TextChanged(sender As Object, e As EventArgs) Handles LabelTotalCharge.TextChanged
        ' This and the following handlers send one value each and do nothing until the projector
        ' has been created once.
        If frmProjector IsNot Nothing Then frmProjector.UpdateLabelValue(LabelTotalCharge.Text, "LabelTotalCharge")
    End Sub
    Private Sub TextBoxChangeAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxChangeAmount.TextChanged
        If frmProjector IsNot Nothing Then frmProjector.UpdateTextBoxValue(TextBoxChangeAmount.Text, "TextBoxChangeAmount")
    End Sub
    Private Sub DataGridViewItemBill_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridViewItemBill.RowsAdded
        ' Shows the grid's full Rows.Count after each add.
        TextBoxTotalService.Text = DataGridViewItemBill.Rows.Count
    End Sub
    Private Sub TextBoxNID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNID.TextChanged
        If frmProjector IsNot Nothing Then frmProjector.UpdateTextBoxValue(TextBoxNID.Text, "TextBoxNID")
    End Sub

    Private Sub ComboBoxSex_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSex.SelectedIndexChanged
        ' Only the part before the first comma is sent, e.g. "A, B" sends "A", while text without
        ' a comma is sent whole.
        If frmProjector IsNot Nothing Then frmProjector.UpdateComboboxValue(Split(ComboBoxSex.Text & ",", ",")(0), "ComboBoxSex")
    End Sub
    Private Sub ComboBoxPatientAgeYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPatientAgeYear.SelectedIndexChanged
        If frmProjector IsNot Nothing Then frmProjector.UpdateComboboxValue(ComboBoxPatientAgeYear.Text, "ComboBoxPatientAgeYear")
    End Sub




    ''' <summary>
    ''' Fills the pre-prescription template for a track: every &lt;Column&gt; token is replaced by
    ''' that column of the track's registration and patient row.
    ''' </summary>
    Private Sub ShowPrePrescriptionForm(ByVal TrackNo As String)
        ' Any column of the join can serve as a token. When both tables have a column with the
        ' same name, Fill names the second one with a "1" suffix (PatientID1), which gives it its
        ' own token.
        SqlText = "select * from Registration r inner join Patient p on r.PatientID=p.PatientId Where r.TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@TrackNumber", TrackNo)
        da.SelectCommand = cmd
        If ds.Tables("PatientPrePrescription") IsNot Nothing Then ds.Tables("PatientPrePrescription").Clear()
        da.Fill(ds, "PatientPrePrescription")
        ' Unlike the doctor pad, a missing track returns silently. This method has no wait cursor
        ' or exception handling, so errors reach the caller.
        If ds.Tables("PatientPrePrescription").Rows.Count < 1 Then Exit Sub
        Dim PrePrescription As New FormForms
        PrePrescription.ButtonSave.Visible = False
        PrePrescription.MdiParent = Me.MdiParent
        If CheckBoxShowReport.Checked Then PrePrescription.Show()
        PrePrescription.ComboBoxFormType.Text = "Patient Pre-Prescription Form"
        PrePrescription.ComboBoxFormType.Enabled = False
        With PrePrescription.RichTextBoxForms
            For Each Column As DataColumn In ds.Tables("PatientPrePrescription").Columns
                ' Replace is case-sensitive, so <patientname> is not filled. DBNull becomes "",
                ' and dates use default DateTime.ToString formatting rather than dd/MM/yyyy.
                .Rtf = .Rtf.Replace("<" & Column.ColumnName & ">", ds.Tables("PatientPrePrescription").Rows(0)(Column).ToString)
            Next
        End With
        If CheckBoxMoneyReceiptPrint.Checked Then
            PrePrescription.PrintForm()
            If CheckBoxShowReport.Checked = False Then PrePrescription.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Replaces every FindText in the box; the caret is left where the last one was.
    ''' </summary>
    Private Sub FindReplaceRtf(ByVal rtb As RichTextBox, ByVal FindText As String, ByVal ReplaceText As String)
        ' Find selects the match and SelectedText overwrites it. The next search starts after the
        ' inserted text, so a ReplaceText that contains FindText is not found again. With an empty
        ' replacement, the search resumes at the same index.
        Dim Index As Integer = rtb.Find(FindText, RichTextBoxFinds.None)
        While Index >= 0
            rtb.SelectedText = ReplaceText
            Index = rtb.Find(FindText, Index + ReplaceText.Length, RichTextBoxFinds.None)
        End While
    End Sub
End Class
