Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class MemberDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>The personal columns of MemberDetails with the box (TextBox or ComboBox + the name) each is typed in, as the load reads them back.</summary>
    Private Shared ReadOnly PersonalFields As String() = Split("FathersName:TextBox MothersName:TextBox HeightFeet:ComboBoxHeightFT HeightInch:ComboBoxHeightInch WeightKg:TextBox IdentificationSymbol:TextBox BloodGroup:ComboBox Gender:ComboBox BirthPlace:TextBox BirthCertificateNo:TextBox Religion:ComboBox SpouseName:TextBox Nationality:TextBox NationalID:TextBox PassportNo:TextBox TaxID:TextBox DrivingLicenseNo:TextBox NominatedByName:TextBox NominatedByRelation:TextBox NominatedByAddress:TextBox NominatedByPhone:TextBox ReferredByName:TextBox ReferredByAddress:TextBox ReferredByPhone:TextBox NomineeName:TextBox NomineeFathersName:TextBox NomineeAddress:TextBox NomineePhone:TextBox EmergencyContact:TextBox Note:TextBox ArmLicenseNumber:TextBox AnnualIncome:TextBox DeathReason:TextBox DeathPlace:TextBox Occupation:TextBox OtherDiseases:TextBox FathersName1:TextBox MothersName1:TextBox IdentificationSymbol1:TextBox BloodGroup1:ComboBox Gender1:ComboBox BirthPlace1:TextBox BirthCertificateNo1:TextBox Religion1:ComboBox Occupation1:TextBox SpouseName1:TextBox Nationality1:TextBox NationalID1:TextBox PassportNo1:TextBox TaxID1:TextBox DrivingLicenseNo1:TextBox ArmLicenseNumber1:TextBox EmergencyContact1:TextBox DeathReason1:TextBox DeathPlace1:TextBox")

    ''' <summary>
    ''' Saves the member's personal details (the one MemberDetails row replaced), then the disease,
    ''' allegation and police case grids with their own savers.
    ''' </summary>
    Private Sub ButtonSavePersonal_Click(sender As Object, e As EventArgs) Handles ButtonSavePersonal.Click
        ' An empty member ID stops the save before the confirmation, so no command is built or run
        ' without a member.
        If LabelMemberID.Text = "" Then
            MessageBox.Show("Select Member", mazedatech)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", mazedatech, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Dim Columns As New List(Of String)
        cmd = New OleDbCommand("", Conn)
        ' The member ID is added twice because OleDb matches parameters by position: the first
        ' fills the DELETE's "?", the second the INSERT's leading MemberID.
        cmd.Parameters.AddWithValue("@MemberID", LabelMemberID.Text)
        cmd.Parameters.AddWithValue("@MemberID", LabelMemberID.Text)
        For Each Field As String In PersonalFields
            ' Each entry splits at ":" into column and box, so "HeightFeet:ComboBoxHeightFT" gives
            ' column HeightFeet and box ComboBoxHeightFT.
            Dim Column As String = Field.Split(":")(0), Box As String = Field.Split(":")(1)
            Columns.Add("[" & Column & "]")
            ' A box other than "ComboBox" that is longer than 8 characters is a full control name.
            ' "TextBox" or "ComboBox" gets the column appended, so FathersName is read from
            ' TextBoxFathersName. Find searches nested containers, and if no control has that
            ' name, (0) throws before the Try.
            cmd.Parameters.AddWithValue("@" & Column, Me.Controls.Find(If(Box.Length > 8 AndAlso Box <> "ComboBox", Box, Box & Column), True)(0).Text)
        Next
        ' These six values fill the last six columns in this order. The death date and time
        ' pickers are joined and saved even when the member is not marked dead.
        For Each Value As Object In New Object() {CheckBoxIsDead.Checked, CStr(CDate(DeathDate.Value.Date & " " & DeathTime.Value.TimeOfDay.ToString)), CheckBoxIsHospitalized.Checked, CheckBoxHIV.Checked, CheckBoxHepatitisB.Checked, CheckBoxHepatitisC.Checked}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        ' Columns.Count + 6 commas each become ",?". With 2 columns, VALUES would hold nine "?":
        ' MemberID, the two columns and the six extras.
        cmd.CommandText = "Delete from MemberDetails where MemberID=?; Insert into MemberDetails ([MemberID]," & String.Join(",", Columns) & ",[isDead],[DeathDateTime],[isHospitalized],[HIV],[HepatitisB],[HepatitisC]) Values(?" & New String(","c, Columns.Count + 6).Replace(",", ",?") & ")"
        Conn.Open()
        cmd.Transaction = Conn.BeginTransaction()
        Try
            cmdresults = cmd.ExecuteNonQuery()
            cmd.Transaction.Commit()
        Catch ex As Exception
            ' On failure the method leaves here, so the grid savers below do not run.
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' Each grid saver opens its own connection and transaction, so a failure there leaves the
        ' personal row already committed.
        SaveMemberDiseases()
        SaveMemberAllegationAndPoliceCase()
        MessageBox.Show("Saved", mazedatech)
    End Sub
End Class
