' Sets up a blood-collection form: on load it fills the admitting-doctor combo box and sets the
' time pickers to span a whole day, and on save it inserts one collection record through the
' shared connection. The shared command and adapter are reused across these handlers. On close,
' the form empties both datasets.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class BloodCollection
    Inherits System.Windows.Forms.Form

    Private Sub BloodCollection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(0).HeaderText
        ' The leading blank row gives the combo box an empty choice ahead of the active doctors,
        ' leaving out any named VOID.
        SqlText = "select '' as Doctor_Code, '' as Doctor_Name union select Doctor_Code, Doctor_Name from DoctorSetup Where DoctorActive=1 and DOCTOR_NAME<>'VOID'  "
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Clearing the table before refilling stops rows from piling up if the form loads again.
        If Not datasetBloodCollection.Tables("AdmissionUnderAdmit") Is Nothing Then datasetBloodCollection.Tables("AdmissionUnderAdmit").Clear()
        da.Fill(datasetBloodCollection, "AdmissionUnderAdmit")
        If datasetBloodCollection.Tables("AdmissionUnderAdmit").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxAdmitUnder, datasetBloodCollection.Tables("AdmissionUnderAdmit"), "Doctor_Name", "Doctor_Name")
        End If
        ' Together with the next line, this covers the whole day, from 00:00:00 to 23:59:59.
        DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
        DateTimePickerTimeTo.Value = DateTime.Parse("11:59:59 PM")
    End Sub

    Private Sub PMS_FundInPatient_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ds.Tables.Clear()
        datasetBloodCollection.Tables.Clear()
        datasetBloodCollection.Dispose()
    End Sub

    ''' <summary>Saves the donation with its screening results under the donor's code.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If MessageBox.Show("Do you want to save?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
        Conn.Open()
        cmd = New OleDbCommand("insert into BloodCollection (DonorID,CollectionDate,DonateTo,ExpireDate,HBsAgReactive,HCVReactive,HIVReactive,VDRLReactvie,MalarialReactive,BloodGroup,EntryOn) values (?,?,?,?,?,?,?,?,?,?,CURRENT_TIMESTAMP)", Conn)
        ' OleDb binds parameters by position, so this order must match the ? placeholders. Each
        ' date joins one picker's date with another's time, for example 5 March plus 14:30.
        For Each Value As Object In New Object() {TextBoxDonorID.Text, DateTimePickerCollectionDate.Value.Date + DateTimePickerCollectionTime.Value.TimeOfDay, TextBoxDonateTo.Text, DateTimePickerExpireDate.Value.Date + DateTimePickerExpireTime.Value.TimeOfDay, CheckBoxHBsAgReactive.Checked, CheckBoxHCVReactive.Checked, CheckBoxHIVReactive.Checked, CheckBoxVDRLReactvie.Checked, CheckBoxMalarialReactive.Checked, ComboBoxDonorBloodGroup.Text}
            cmd.Parameters.AddWithValue("@Value", Value)
        Next
        cmd.ExecuteNonQuery()
        Conn.Close()
        MessageBox.Show("Saved", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub
End Class
