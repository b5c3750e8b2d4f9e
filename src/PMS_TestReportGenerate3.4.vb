Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.DateTime
Imports ClassLibrary

Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    Private Sub ButtonGenerateReport_Click(sender As Object, e As EventArgs) Handles ButtonGenerateReport.Click
        If ComboBoxReportName.Text = "" Or TextBoxPatientId.Text = "" Then Exit Sub
        Dim iReportStatus As String
        SingleQuoteReplace(Me)
        iReportStatus = GetSingleData("GeneratedReports", "ReportStatus",
                                      "Select coalesce(ReportStatus,'') ReportStatus from GeneratedReports " &
                                      "Where TrackNumber='" & TextBoxTrackNumber.Text &
                                      "' and ReportCode='" & ReportCode &
                                      "' and ReportFormat='" & IIf(TextBoxTestCode.Text.Trim = "", "auto",
                                                                   TextBoxTestCode.Text) & "'").Trim


        If iReportStatus = "Approved" Then
            UpdateRegistrationItems(TextBoxTrackNumber.Text)
            MessageBox.Show("Report already approved, you can not modify", belnelor)
            Exit Sub

        End If
        If IsWBCProfileOK() = False Then
            If MessageBox.Show("Check WBC Profile Value! Continue?", belnelor, MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Try
            SavePathologyTestResult()
            Me.Cursor = Cursors.WaitCursor

            SqlText = "Delete From GeneratedReports" &
                      " where TrackNumber='" & TextBoxTrackNumber.Text &
                      "' and ReportCode='" & ReportCode &
                      "' and ReportFormat = '" & IIf(TextBoxTestCode.Text.Trim = "", "auto",
                                                     TextBoxTestCode.Text) & "';" &
                      "Exec spDynamicTestReport '" & TextBoxTrackNumber.Text & "','" & ReportCode & "'"

            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            dsTestReportGenerate.EnforceConstraints = False
            If dsTestReportGenerate.Tables("DynamicReportsGenerate") IsNot Nothing Then dsTestReportGenerate.Tables("DynamicReportsGenerate").Clear()
            da.Fill(dsTestReportGenerate, "DynamicReportsGenerate")

            If RichTextBoxStudyName1.Text.Trim = "" Then RichTextBoxStudyName1.Text = "."
            If RichTextBoxDose1.Text.Trim = "" Then RichTextBoxDose1.Text = "."
            If RichTextBoxClinicalHistory.Text.Trim = "" Then RichTextBoxClinicalHistory.Text = "."
            If RichTextBoxComments.Text.Trim = "" Then RichTextBoxComments.Text = "."
            If RichTextBoxFindings.Text.Trim = "" Then RichTextBoxFindings.Text = "."
            If RichTextBoxReportFooter.Text.Trim = "" Then RichTextBoxReportFooter.Text = "."

            With dsTestReportGenerate.Tables("DynamicReportsGenerate")
                Dim ivCount As Integer
                ivCount = 0
                SqlText =
                    "INSERT INTO GeneratedReports " &
                    "([ReportCode],[TrackNumber],[PatientID],[DOCTOR_CODE],[PF_StudyName1],[PF_StudyName2],[PF_Dose1],[PF_Dose2]," &
                    "[PF_Findings],[CommentsHead],[PF_Comments],[PF_ReportDateTime], ReportFooter,[EntryBy],[CultureReport],[DoubleImagePerRow]," &
                    "[ReportFormat],ReportByDoctor,GenerateMachineMac,SampleCollectionDate,LabID,Sample,IsComplicacy,Complicacy," &
                    "Advice,IsCompleted,IsReprocessed)" &
                    "VALUES('" & ReportCode & "','" & TextBoxTrackNumber.Text _
                    & "','" & .Rows(ivCount)("PatientID") _
                    & "','" & .Rows(ivCount)("DOCTOR_CODE") _
                    & "',N'" & RichTextBoxStudyName1.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxStudyName2.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxDose1.Rtf.Replace("'", "''") _
                    & "','1',N'" & RichTextBoxFindings.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxClinicalHistory.Rtf.Replace("'", "''") _
                    & "',N'" & RichTextBoxComments.Rtf.Replace("'", "''") _
                    & "','" & CDate(DateTimePickerReportDate.Value.Date & " " & DateTimePickerReportTime.Value.ToLongTimeString) _
                    & "','" & ReportFooterCode _
                    & "','" & UserName _
                    & "','" & CheckBoxCulture.Checked _
                    & "','" & CheckBoxDoubleImagePerRow.Checked _
                    & "','" & IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text) _
                    & "','" & GetSingleData("DoctorSetup", "DOCTOR_CODE", "select DOCTOR_CODE from DoctorSetup Where DOCTOR_NAME='" & ComboBoxReportByDoctor.Text & "'") _
                    & "','" & LogIn.ExistMacAddress() _
                    & "','" & CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString) _
                    & "','" & TextBoxLabID.Text _
                    & "',N'" & RichTextBoxSample.Text _
                    & "','" & CheckBoxIsComplicacy.Checked _
                    & "',N'" & TextBoxComplicacy.Text _
                    & "',N'" & ComboBoxAdvice.Text _
                    & "','" & CheckBoxIsCompleted.Checked _
                    & "','" & CheckBoxIsReprocessed.Checked & "')"
                If iReportStatus <> "" Then
                    SqlText = "INSERT INTO GeneratedReports " &
                            "([ReportCode],[TrackNumber],[PatientID],[DOCTOR_CODE],[PF_StudyName1],[PF_StudyName2],[PF_Dose1],[PF_Dose2]," &
                            "[PF_Findings],[CommentsHead],[PF_Comments],[PF_ReportDateTime], ReportFooter,[EntryBy],[CultureReport],[DoubleImagePerRow]," &
                            "[ReportFormat],ReportByDoctor,GenerateMachineMac,SampleCollectionDate,LabID,Sample,IsComplicacy,Complicacy," &
                            "Advice,IsCompleted,IsReprocessed,ReportStatus, StatusBy, StatusNote)" &
                            "VALUES('" & ReportCode & "','" & TextBoxTrackNumber.Text _
                            & "','" & .Rows(ivCount)("PatientID") _
                            & "','" & .Rows(ivCount)("DOCTOR_CODE") _
                            & "',N'" & RichTextBoxStudyName1.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxStudyName2.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxDose1.Rtf.Replace("'", "''") _
                            & "','1',N'" & RichTextBoxFindings.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxClinicalHistory.Rtf.Replace("'", "''") _
                            & "',N'" & RichTextBoxComments.Rtf.Replace("'", "''") _
                            & "','" & CDate(DateTimePickerReportDate.Value.Date & " " & DateTimePickerReportTime.Value.ToLongTimeString) _
                            & "','" & ReportFooterCode _
                            & "','" & UserName _
                            & "','" & CheckBoxCulture.Checked _
                            & "','" & CheckBoxDoubleImagePerRow.Checked _
                            & "','" & IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text) _
                           & "','" & GetSingleData("DoctorSetup", "DOCTOR_CODE", "select DOCTOR_CODE from DoctorSetup Where DOCTOR_NAME='" & ComboBoxReportByDoctor.Text & "'") _
                            & "','" & LogIn.ExistMacAddress() _
                            & "','" & CDate(DateTimePickerAppointmentDate.Value.Date & " " & DateTimePickerAppointmentTime.Value.ToLongTimeString) _
                            & "','" & TextBoxLabID.Text _
                            & "',N'" & RichTextBoxSample.Text _
                            & "','" & CheckBoxIsComplicacy.Checked _
                            & "',N'" & TextBoxComplicacy.Text _
                            & "',N'" & ComboBoxAdvice.Text _
                            & "','" & CheckBoxIsCompleted.Checked _
                            & "','" & CheckBoxIsReprocessed.Checked _
                            & "','','" & UserName _
                            & "','" & "Update - " & iReportStatus _
                            & "')"
                End If

                cmd = New OleDbCommand(SqlText, Conn)
                cmd.CommandText = SqlText
                Conn.Open()
                cmdresults = cmd.ExecuteNonQuery()
                Conn.Close()
            End With
            IncludeTrackLISImages(TextBoxTrackNumber.Text, ComboBoxReportName.Text)
            Me.Cursor = Cursors.Default
            dsTestReportGenerate.Tables("DynamicReportsGenerate").Clear()
            If CheckBoxCulture.Checked Then
                SaveAntibioticTestResult(TextBoxTrackNumber.Text, ReportCode)

            End If
            ShowPathologyReport(TextBoxTrackNumber.Text, ReportCode, IIf(TextBoxTestCode.Text.Trim = "", "auto", TextBoxTestCode.Text), ComboBoxReportFormat.Text, True, ComboBoxTrackTestImages.Text, CheckBoxReportPrint.Checked, CheckBoxPad.Checked, False)
            UpdateRegistrationItems(TextBoxTrackNumber.Text)
            ShowReportList(TextBoxTrackNumber.Text)
            TextBoxTrackNumber.Focus()
            ClearPendingList()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            TextBoxTrackNumber.Focus()
        End Try
    End Sub

    Private Sub ClearPendingList()
        For i = 0 To DataGridView4.Rows.Count - 1
            If DataGridView4.Item("PendingTrack", i).Value = TextBoxTrackNumber.Text Then
                DataGridView4.Rows.RemoveAt(i)
                Exit For
            End If
        Next
    End Sub

    Private Sub IncludeTrackLISImages(ByVal TrackNo As String, ByVal ReportName As String)
        Try
            SqlText = ""
            For i = 0 To DataGridViewTrackImages.Rows.Count - 1
                If CType(DataGridViewTrackImages.Item("Included", i).Value, Boolean) Then
                    SqlText = SqlText & "Update TrackImages set ReportName='" & ReportName _
                            & "' Where TrackNumber='" & TrackNo & "' and ImageName='" _
                            & DataGridViewTrackImages.Item("ImageName", i).Value & "' and ReportName='LIS_IMAGE';"

                End If
            Next
            If SqlText = "" Then Exit Sub
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SqlText
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
            getTrackReportImageList()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub

    Private Sub UpdateRegistrationItems(ByVal TrackNumber As String)
        SqlText = ""
        Try
            With DataGridView1
                If .Rows.Count < 1 Then Exit Sub
                For i = 0 To .Rows.Count - 1
                    SqlText = SqlText & "update RegistrationItems set ReportGeneration = 1 where TrackNumber='" & TrackNumber & "' and JobType='T' and Description='" & .Item("ServiceCode", i).Value & "';"
                Next
            End With
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SqlText
            Conn.Open()
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        If Conn.State = ConnectionState.Open Then Conn.Close()
    End Sub

End Class
