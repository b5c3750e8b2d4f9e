' Fills the member details form when it loads, looking up one member by the ID shown in
' LabelMemberID. It runs nine parameterized OleDb queries in a fixed order, all through the same
' command variable, adapter and dataset, and each one reuses the single DataTable named
' MemberDetails. The first query gives the scalar fields for the text boxes, combo boxes, check
' boxes and date pickers. The other eight give the rows of the children, education, training, job,
' reference, allegation, police case and disease grids. Every query clears that table's rows
' before filling it, so each step reads only its own results, and any exception stops the
' remaining steps and is shown in a message box.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Math
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Partial Public Class MemberDetails
    Inherits Form

    ''' <summary>
    ''' Runs once when the form loads, so LabelMemberID must already hold the member's ID by then,
    ''' since every query below reads it. The wait cursor set next stays on until the end of either
    ''' the Try or the Catch restores it.
    ''' </summary>
    Private Sub MemberDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Me.Cursor = Cursors.WaitCursor
        ' Everything from the first query to the last grid sits in one Try, so a failure at any
        ' step skips all later steps. Grids not reached yet keep their previous rows, and a grid
        ' whose loop failed keeps the rows added so far.
        Try

            ' Only WeightKg and the columns ending in 1 are wrapped in coalesce. Those come back
            ' as 0 or an empty string instead of NULL; every other column is passed to its field
            ' as stored, a NULL as an empty text, an unticked box or an unchanged picker.
            SqlText = "SELECT [MemberID],[FathersName],[MothersName],[HeightFeet],[HeightInch]," & _
                "coalesce(WeightKg,0) as WeightKg," & _
                      "[IdentificationSymbol],[BloodGroup],[Gender],[BirthPlace],[BirthCertificateNo]," & _
                      "[Religion],[SpouseName],[Nationality],[NationalID],[PassportNo]," & _
                      "[TaxID],[DrivingLicenseNo],[NominatedByName],[NominatedByRelation],[NominatedByAddress]," & _
                      "[NominatedByPhone],[ReferredByName],[ReferredByAddress],[ReferredByPhone],[NomineeName]," & _
                      "[NomineeFathersName],[NomineeAddress],[NomineePhone],[EmergencyContact],[Note],[ArmLicenseNumber]," & _
                      "[AnnualIncome],[isDead],[DeathDateTime],[DeathReason],[isHospitalized],[DeathPlace],[Occupation]," & _
                      "[HIV],[HepatitisB],[HepatitisC],[OtherDiseases]," & _
                      "coalesce([FathersName1],'') as [FathersName1]," & _
                      "coalesce([MothersName1],'') as [MothersName1]," & _
                      "coalesce([IdentificationSymbol1],'') as [IdentificationSymbol1]," & _
                      "coalesce([BloodGroup1],'') as [BloodGroup1]," & _
                      "coalesce([Gender1],'') as [Gender1]," & _
                      "coalesce([BirthPlace1],'') as [BirthPlace1]," & _
                      "coalesce([BirthCertificateNo1],'') as [BirthCertificateNo1]," & _
                      "coalesce([Religion1],'') as [Religion1]," & _
                      "coalesce([Occupation1],'') as [Occupation1]," & _
                      "coalesce([SpouseName1],'') as [SpouseName1]," & _
                      "coalesce([Nationality1],'') as [Nationality1]," & _
                      "coalesce([NationalID1],'') as [NationalID1]," & _
                      "coalesce([PassportNo1],'') as [PassportNo1]," & _
                      "coalesce([TaxID1],'') as [TaxID1]," & _
                      "coalesce([DrivingLicenseNo1],'') as [DrivingLicenseNo1]," & _
                      "coalesce([ArmLicenseNumber1],'') as [ArmLicenseNumber1]," & _
                      "coalesce([EmergencyContact1],'') as [EmergencyContact1]," & _
                      "coalesce([DeathReason1],'') as [DeathReason1]," & _
                      "coalesce([DeathPlace1],'') as [DeathPlace1]" & _
                      " FROM [MemberDetails] Where MemberID=?"
            ' SqlText, cmd, da, ds and Conn are not declared in this method and are reused by
            ' every query below. A new command object replaces the previous one each time. The
            ' adapter's Fill opens Conn itself if it is closed and closes it again afterwards.
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds parameters by position, not by name, so the "?" name is only a label and
            ' the single parameter fills the single ? in the WHERE clause. The label's text is
            ' passed as a string, and the provider compares it with MemberID.
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            ' The table does not exist on the first load, which is why the Nothing check comes
            ' first. Clear removes rows only, so without it Fill would append the new rows after
            ' those of an earlier fill and Rows(0) could be a stale record.
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            ' Creates the MemberDetails table on first use and reuses it afterwards. Because Clear
            ' keeps columns, this one table can carry columns from earlier queries, and each block
            ' reads only the columns its own SELECT names.
            da.Fill(ds, "MemberDetails")

            With ds.Tables("MemberDetails")
                ' With no matching member the block is skipped and every control keeps what it
                ' held before, with no message shown. If MemberID matched more than one record,
                ' only the first row would be used.
                If .Rows.Count > 0 Then
                    ' Appending "" turns a DBNull into an empty string, because VB's & operator
                    ' treats DBNull as empty. Assigning DBNull straight to Text would throw an
                    ' InvalidCastException instead. For example, a NULL FathersName shows as a
                    ' blank box.
                    TextBoxFathersName.Text = .Rows(0).Item("FathersName") & ""
                    TextBoxMothersName.Text = .Rows(0).Item("MothersName") & ""
                    ComboBoxHeightFT.Text = .Rows(0).Item("HeightFeet") & ""
                    ComboBoxHeightInch.Text = .Rows(0).Item("HeightInch") & ""
                    ' There is no & "" here. The coalesce in the query makes WeightKg 0 rather
                    ' than NULL, and the number is converted to text on assignment, so a missing
                    ' weight shows as 0, not as a blank. Removing that coalesce would make a NULL
                    ' weight throw and end the load here.
                    TextBoxWeightKg.Text = .Rows(0).Item("WeightKg")
                    TextBoxIdentificationSymbol.Text = .Rows(0).Item("IdentificationSymbol") & ""
                    ComboBoxBloodGroup.Text = .Rows(0).Item("BloodGroup") & ""
                    ComboBoxGender.Text = .Rows(0).Item("Gender") & ""
                    TextBoxBirthPlace.Text = .Rows(0).Item("BirthPlace") & ""
                    TextBoxBirthCertificateNo.Text = .Rows(0).Item("BirthCertificateNo") & ""
                    ComboBoxReligion.Text = .Rows(0).Item("Religion") & ""
                    TextBoxSpouseName.Text = .Rows(0).Item("SpouseName") & ""
                    TextBoxNationality.Text = .Rows(0).Item("Nationality") & ""
                    TextBoxNationalID.Text = .Rows(0).Item("NationalID") & ""
                    TextBoxPassportNo.Text = .Rows(0).Item("PassportNo") & ""
                    TextBoxTaxID.Text = .Rows(0).Item("TaxID") & ""
                    TextBoxDrivingLicenseNo.Text = .Rows(0).Item("DrivingLicenseNo") & ""
                    TextBoxNominatedByName.Text = .Rows(0).Item("NominatedByName") & ""
                    TextBoxNominatedByRelation.Text = .Rows(0).Item("NominatedByRelation") & ""
                    TextBoxNominatedByAddress.Text = .Rows(0).Item("NominatedByAddress") & ""
                    TextBoxNominatedByPhone.Text = .Rows(0).Item("NominatedByPhone") & ""
                    TextBoxReferredByName.Text = .Rows(0).Item("ReferredByName") & ""
                    TextBoxReferredByAddress.Text = .Rows(0).Item("ReferredByAddress") & ""
                    TextBoxReferredByPhone.Text = .Rows(0).Item("ReferredByPhone") & ""
                    TextBoxNomineeName.Text = .Rows(0).Item("NomineeName") & ""
                    TextBoxNomineeFathersName.Text = .Rows(0).Item("NomineeFathersName") & ""
                    TextBoxNomineeAddress.Text = .Rows(0).Item("NomineeAddress") & ""
                    TextBoxNomineePhone.Text = .Rows(0).Item("NomineePhone") & ""
                    TextBoxNote.Text = .Rows(0).Item("Note") & ""
                    TextBoxEmergencyContact.Text = .Rows(0).Item("EmergencyContact") & ""
                    TextBoxArmLicenseNumber.Text = .Rows(0).Item("ArmLicenseNumber") & ""
                    ' AnnualIncome is not coalesced in the query, so this & "" is what turns a
                    ' NULL income into a blank box instead of an exception.
                    TextBoxAnnualIncome.Text = .Rows(0).Item("AnnualIncome") & ""
                    ' isDead, isHospitalized and the three disease flags are converted to Boolean
                    ' on assignment to Checked; a NULL flag leaves its box unticked.
                    CheckBoxIsDead.Checked = Not IsDBNull(.Rows(0).Item("isDead")) AndAlso .Rows(0).Item("isDead")
                    ' The same stored value goes to both pickers; which part each one shows
                    ' depends on its format. A value outside a picker's MinDate to MaxDate range
                    ' raises an exception, which ends the load at this point. With no death date
                    ' (a living member) both pickers keep their current values.
                    If Not IsDBNull(.Rows(0).Item("DeathDateTime")) Then DeathDate.Value = .Rows(0).Item("DeathDateTime")
                    If Not IsDBNull(.Rows(0).Item("DeathDateTime")) Then DeathTime.Value = .Rows(0).Item("DeathDateTime")
                    TextBoxDeathReason.Text = .Rows(0).Item("DeathReason") & ""
                    CheckBoxIsHospitalized.Checked = Not IsDBNull(.Rows(0).Item("isHospitalized")) AndAlso .Rows(0).Item("isHospitalized")
                    TextBoxDeathPlace.Text = .Rows(0).Item("DeathPlace") & ""
                    TextBoxOccupation.Text = .Rows(0).Item("Occupation") & ""
                    CheckBoxHIV.Checked = Not IsDBNull(.Rows(0).Item("HIV")) AndAlso .Rows(0).Item("HIV")
                    CheckBoxHepatitisB.Checked = Not IsDBNull(.Rows(0).Item("HepatitisB")) AndAlso .Rows(0).Item("HepatitisB")
                    CheckBoxHepatitisC.Checked = Not IsDBNull(.Rows(0).Item("HepatitisC")) AndAlso .Rows(0).Item("HepatitisC")
                    TextBoxOtherDiseases.Text = .Rows(0).Item("OtherDiseases") & ""

                    ' These columns ending in 1 are coalesced to an empty string in the query, so
                    ' they are assigned without & "". Each one goes to the control whose name ends
                    ' in 1; for example, the FathersName1 column fills TextBoxFathersName1.
                    TextBoxFathersName1.Text = .Rows(0).Item("FathersName1")
                    TextBoxMothersName1.Text = .Rows(0).Item("MothersName1")
                    TextBoxIdentificationSymbol1.Text = .Rows(0).Item("IdentificationSymbol1")
                    ComboBoxBloodGroup1.Text = .Rows(0).Item("BloodGroup1")
                    ComboBoxGender1.Text = .Rows(0).Item("Gender1")
                    TextBoxBirthPlace1.Text = .Rows(0).Item("BirthPlace1")
                    TextBoxBirthCertificateNo1.Text = .Rows(0).Item("BirthCertificateNo1")
                    ComboBoxReligion1.Text = .Rows(0).Item("Religion1")
                    TextBoxSpouseName1.Text = .Rows(0).Item("SpouseName1")
                    TextBoxNationality1.Text = .Rows(0).Item("Nationality1")
                    TextBoxNationalID1.Text = .Rows(0).Item("NationalID1")
                    TextBoxPassportNo1.Text = .Rows(0).Item("PassportNo1")
                    TextBoxTaxID1.Text = .Rows(0).Item("TaxID1")
                    TextBoxDrivingLicenseNo1.Text = .Rows(0).Item("DrivingLicenseNo1")
                    TextBoxEmergencyContact1.Text = .Rows(0).Item("EmergencyContact1")
                    TextBoxArmLicenseNumber1.Text = .Rows(0).Item("ArmLicenseNumber1")
                    TextBoxDeathReason1.Text = .Rows(0).Item("DeathReason1")
                    TextBoxDeathPlace1.Text = .Rows(0).Item("DeathPlace1")
                    TextBoxOccupation1.Text = .Rows(0).Item("Occupation1")

                End If

            End With


            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[ChildrenName],[Gender],[BirthDate],[Note] FROM [MemberChildren] Where MemberID=?"
            ' Same steps as the first query: a new command, one positional parameter, clearing the
            ' shared table, then filling it. This block and every one after it repeat those steps
            ' with a different SELECT and grid.
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            ' Without this Clear, the children rows would be appended after the member record from
            ' the first query, and the loop below would add an extra grid row for that record.
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            da.Fill(ds, "MemberDetails")

            ' The grid is emptied first so that grid row i is always the i-th row added by the
            ' loop below, and Item(columnName, i) relies on that match.
            Me.DataGridViewChildren.Rows.Clear()
            With ds.Tables("MemberDetails")
                ' If there are no matching children, the loop never runs and the grid stays empty.
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewChildren.Rows.Add()
                    ' Grid column names differ from the table's here: ChildrenName,
                    ' ChildrenGender, ChildrenBirthDate and ChildrenNote receive ChildrenName,
                    ' Gender, BirthDate and Note. Values go in as raw objects, so a NULL reaches
                    ' the cell as DBNull and the grid shows it as its empty value rather than
                    ' throwing.
                    Me.DataGridViewChildren.Item("ChildrenName", i).Value = .Rows(i).Item("ChildrenName")
                    Me.DataGridViewChildren.Item("ChildrenGender", i).Value = .Rows(i).Item("Gender")
                    Me.DataGridViewChildren.Item("ChildrenBirthDate", i).Value = .Rows(i).Item("BirthDate")
                    Me.DataGridViewChildren.Item("ChildrenNote", i).Value = .Rows(i).Item("Note")
                Next

            End With

            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[EducationExamName],[EducationExamResult],[EducationPassingYear],[EducationBoard] From [MemberEducation] " & _
                " Where MemberID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            ' Clears the children rows so the education loop sees only this member's exams.
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            da.Fill(ds, "MemberDetails")

            Me.DataGridViewMemberEducation.Rows.Clear()
            With ds.Tables("MemberDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewMemberEducation.Rows.Add()
                    ' From here on, each grid's column names match the table's columns, so every
                    ' line copies one value across under the same name.
                    Me.DataGridViewMemberEducation.Item("EducationExamName", i).Value = .Rows(i).Item("EducationExamName")
                    Me.DataGridViewMemberEducation.Item("EducationExamResult", i).Value = .Rows(i).Item("EducationExamResult")
                    Me.DataGridViewMemberEducation.Item("EducationPassingYear", i).Value = .Rows(i).Item("EducationPassingYear")
                    Me.DataGridViewMemberEducation.Item("EducationBoard", i).Value = .Rows(i).Item("EducationBoard")
                Next

            End With

            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[TrainingTitle],[TrainingStartDate],[TrainingEndDate],[TrainingInstituteNameAndAddress] From [MemberTraining] Where MemberID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            ' The training rows replace the education rows in the shared table before the loop
            ' reads them.
            da.Fill(ds, "MemberDetails")

            Me.DataGridViewMemberTraining.Rows.Clear()
            With ds.Tables("MemberDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewMemberTraining.Rows.Add()
                    Me.DataGridViewMemberTraining.Item("TrainingTitle", i).Value = .Rows(i).Item("TrainingTitle")
                    ' The start and end dates are copied as stored values, and how they appear
                    ' depends on each grid column's format.
                    Me.DataGridViewMemberTraining.Item("TrainingStartDate", i).Value = .Rows(i).Item("TrainingStartDate")
                    Me.DataGridViewMemberTraining.Item("TrainingEndDate", i).Value = .Rows(i).Item("TrainingEndDate")
                    Me.DataGridViewMemberTraining.Item("TrainingInstituteNameAndAddress", i).Value = .Rows(i).Item("TrainingInstituteNameAndAddress")
                Next

            End With

            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[JobOrganizationName],[JobDesignation],[JobAddressingAuthority],[JobJoiningDate],[JobWorkTill],[JobReward],[JobPunishment],[JobOrganizationAddress],[JobNote] From [MemberJobExperience] Where MemberID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            ' The job experience query selects nine columns besides MemberID, and the loop copies
            ' each one into the grid.
            da.Fill(ds, "MemberDetails")

            Me.DataGridViewMemberJobExperience.Rows.Clear()
            With ds.Tables("MemberDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewMemberJobExperience.Rows.Add()
                    Me.DataGridViewMemberJobExperience.Item("JobOrganizationName", i).Value = .Rows(i).Item("JobOrganizationName")
                    Me.DataGridViewMemberJobExperience.Item("JobDesignation", i).Value = .Rows(i).Item("JobDesignation")
                    Me.DataGridViewMemberJobExperience.Item("JobAddressingAuthority", i).Value = .Rows(i).Item("JobAddressingAuthority")
                    Me.DataGridViewMemberJobExperience.Item("JobJoiningDate", i).Value = .Rows(i).Item("JobJoiningDate")
                    ' JobWorkTill is copied as stored, so a NULL end of work shows as an empty
                    ' cell rather than causing an error.
                    Me.DataGridViewMemberJobExperience.Item("JobWorkTill", i).Value = .Rows(i).Item("JobWorkTill")
                    Me.DataGridViewMemberJobExperience.Item("JobReward", i).Value = .Rows(i).Item("JobReward")
                    Me.DataGridViewMemberJobExperience.Item("JobPunishment", i).Value = .Rows(i).Item("JobPunishment")
                    Me.DataGridViewMemberJobExperience.Item("JobOrganizationAddress", i).Value = .Rows(i).Item("JobOrganizationAddress")
                    Me.DataGridViewMemberJobExperience.Item("JobNote", i).Value = .Rows(i).Item("JobNote")
                Next

            End With

            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[ReferenceName],[ReferenceRelation],[ReferencePhone],[ReferenceAddress] From [MemberReference] Where MemberID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            ' The reference rows replace the job rows in the shared table before the loop reads
            ' them.
            da.Fill(ds, "MemberDetails")

            Me.DataGridViewMemberReference.Rows.Clear()
            With ds.Tables("MemberDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewMemberReference.Rows.Add()
                    Me.DataGridViewMemberReference.Item("ReferenceName", i).Value = .Rows(i).Item("ReferenceName")
                    Me.DataGridViewMemberReference.Item("ReferenceRelation", i).Value = .Rows(i).Item("ReferenceRelation")
                    Me.DataGridViewMemberReference.Item("ReferencePhone", i).Value = .Rows(i).Item("ReferencePhone")
                    Me.DataGridViewMemberReference.Item("ReferenceAddress", i).Value = .Rows(i).Item("ReferenceAddress")
                Next

            End With

            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[AllegationDateTime],[AllegationType],[AllegationBy],[AllegationDescription] From [MemberAllegation] Where MemberID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            ' The allegation rows replace the reference rows before the loop reads them.
            da.Fill(ds, "MemberDetails")

            Me.DataGridViewMemberAllegations.Rows.Clear()
            With ds.Tables("MemberDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewMemberAllegations.Rows.Add()
                    ' AllegationDateTime is copied as one value, so the date and the time share a
                    ' single cell.
                    Me.DataGridViewMemberAllegations.Item("AllegationDateTime", i).Value = .Rows(i).Item("AllegationDateTime")
                    Me.DataGridViewMemberAllegations.Item("AllegationType", i).Value = .Rows(i).Item("AllegationType")
                    Me.DataGridViewMemberAllegations.Item("AllegationBy", i).Value = .Rows(i).Item("AllegationBy")
                    Me.DataGridViewMemberAllegations.Item("AllegationDescription", i).Value = .Rows(i).Item("AllegationDescription")
                Next

            End With

            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[PoliceCaseNo],[PoliceCaseDate],[PoliceCaseArticleNo],[PoliceCaseNoOfCriminals],[PoliceCaseShortDescription],[PoliceCaseResult] From [MemberPoliceCase] Where MemberID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            ' The police case rows replace the allegation rows before the loop reads them.
            da.Fill(ds, "MemberDetails")

            Me.DataGridViewMemberPoliceCaseRecords.Rows.Clear()
            With ds.Tables("MemberDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewMemberPoliceCaseRecords.Rows.Add()
                    Me.DataGridViewMemberPoliceCaseRecords.Item("PoliceCaseNo", i).Value = .Rows(i).Item("PoliceCaseNo")
                    Me.DataGridViewMemberPoliceCaseRecords.Item("PoliceCaseDate", i).Value = .Rows(i).Item("PoliceCaseDate")
                    Me.DataGridViewMemberPoliceCaseRecords.Item("PoliceCaseArticleNo", i).Value = .Rows(i).Item("PoliceCaseArticleNo")
                    ' PoliceCaseNoOfCriminals is copied without conversion, so the cell holds
                    ' whatever type the database returns for that column.
                    Me.DataGridViewMemberPoliceCaseRecords.Item("PoliceCaseNoOfCriminals", i).Value = .Rows(i).Item("PoliceCaseNoOfCriminals")
                    Me.DataGridViewMemberPoliceCaseRecords.Item("PoliceCaseShortDescription", i).Value = .Rows(i).Item("PoliceCaseShortDescription")
                    Me.DataGridViewMemberPoliceCaseRecords.Item("PoliceCaseResult", i).Value = .Rows(i).Item("PoliceCaseResult")
                Next

            End With

            '--------------------------------------------------------------------------------------------

            SqlText = "SELECT [MemberID],[DiseaseName],[DiagnosisDate],[FamilyHistory],[FactorLevel],[SeverityLevel],[Inhibitor],[DeificitFactor],[DiseaseClass]," & _
                "[AffectedOrgans],[CarrierOffspring],[Treatment],[Medicines],[Note],[EntryOn],[EntryBy] FROM [MemberDiseases] Where MemberID=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", LabelMemberID.Text)
            da.SelectCommand = cmd
            If ds.Tables("MemberDetails") IsNot Nothing Then ds.Tables("MemberDetails").Clear()
            ' This is the last fill. Its rows stay in ds after the load ends, so any later code
            ' that reads ds.Tables("MemberDetails") sees disease rows, not the member record.
            da.Fill(ds, "MemberDetails")

            Me.DataGridViewMemberDiseases.Rows.Clear()
            With ds.Tables("MemberDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    Me.DataGridViewMemberDiseases.Rows.Add()
                    ' The same pattern as the grids above: each disease row becomes one grid row,
                    ' with values copied column by column under matching names.
                    Me.DataGridViewMemberDiseases.Item("DiseaseName", i).Value = .Rows(i).Item("DiseaseName")
                    Me.DataGridViewMemberDiseases.Item("DiagnosisDate", i).Value = .Rows(i).Item("DiagnosisDate")
                    Me.DataGridViewMemberDiseases.Item("FamilyHistory", i).Value = .Rows(i).Item("FamilyHistory")
                    Me.DataGridViewMemberDiseases.Item("FactorLevel", i).Value = .Rows(i).Item("FactorLevel")
                    Me.DataGridViewMemberDiseases.Item("SeverityLevel", i).Value = .Rows(i).Item("SeverityLevel")
                    Me.DataGridViewMemberDiseases.Item("Inhibitor", i).Value = .Rows(i).Item("Inhibitor")
                    Me.DataGridViewMemberDiseases.Item("DeificitFactor", i).Value = .Rows(i).Item("DeificitFactor")
                    Me.DataGridViewMemberDiseases.Item("DiseaseClass", i).Value = .Rows(i).Item("DiseaseClass")
                    Me.DataGridViewMemberDiseases.Item("AffectedOrgans", i).Value = .Rows(i).Item("AffectedOrgans")
                    Me.DataGridViewMemberDiseases.Item("CarrierOffspring", i).Value = .Rows(i).Item("CarrierOffspring")
                    Me.DataGridViewMemberDiseases.Item("Treatment", i).Value = .Rows(i).Item("Treatment")
                    Me.DataGridViewMemberDiseases.Item("Medicines", i).Value = .Rows(i).Item("Medicines")
                    Me.DataGridViewMemberDiseases.Item("Note", i).Value = .Rows(i).Item("Note")
                Next

            End With

            ' Reached only if every query and loop succeeded. The form is maximized after the data
            ' is in place, and then the cursor set at the start is restored.
            Me.WindowState = FormWindowState.Maximized
            Me.Cursor = Cursors.Default
            '-------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ' The same two steps are repeated here because there is no Finally block; without
            ' them, a failed load would leave the wait cursor showing.
            Me.WindowState = FormWindowState.Maximized
            Me.Cursor = Cursors.Default
            ' Only the exception's message is shown, with mazedatech as the caption. Nothing is
            ' rethrown, so the form still opens with whatever controls and grids were filled
            ' before the failure.
            MessageBox.Show(ex.Message, mazedatech)
        End Try

    End Sub

End Class
