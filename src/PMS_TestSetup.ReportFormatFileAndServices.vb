Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_TestSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>Picks the analyser's report format file; the test keeps its name.</summary>
    Private Sub ButtonAbbottMachineFile_Click(sender As Object, e As EventArgs) Handles ButtonAbbottMachineFile.Click
        Dim openFileDlg As New OpenFileDialog
        With openFileDlg
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Abbott Files (*)|*.P01;*.P01;*.*"
            .FilterIndex = 2
            If .ShowDialog = DialogResult.OK Then
                TextBoxReportFormatFileName.Text = openFileDlg.FileName
            End If
        End With
    End Sub

    ''' <summary>Only the file's name is kept: the report format is looked up by name.</summary>
    Private Sub TextBoxReportFormatFileName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxReportFormatFileName.TextChanged
        Dim FileName As String = TextBoxReportFormatFileName.Text.Substring(TextBoxReportFormatFileName.Text.LastIndexOfAny({"\"c, "/"c}) + 1)
        If FileName <> TextBoxReportFormatFileName.Text Then TextBoxReportFormatFileName.Text = FileName
    End Sub

    ''' <summary>The test is offered among the services (ServiceSetup, type T) under its own code, title and fee; a new one is offered on every day with no RF or daily limit, as the desk's own new service is.</summary>
    Private Sub ButtonTestInServices_Click(sender As Object, e As EventArgs) Handles ButtonTestInServices.Click
        If TextBoxCode.Text.Trim = "" Or TextBoxTestTitle.Text.Trim = "" Then
            MessageBox.Show("Provide Code and Title", belnelor)
            TextBoxCode.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Do you want to add the test in services?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Try
            Conn.Open()
            cmd = New OleDbCommand("update ServiceSetup set ServiceTitle=?, ServiceFee=?, ServiceType='T' where ServiceCode=?", Conn)
            For Each Value As Object In New Object() {TextBoxTestTitle.Text, Val(TextBoxTestFee.Text), TextBoxCode.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "insert into ServiceSetup (ServiceTitle, ServiceFee, ServiceType, ServiceCode, ServiceStatus, ServiceAvailableDays, ServiceMaxLimitPerDay, RF, ReportAfterDays) values (?,?,'T',?,1,'1234567',?,'0',1)"
                cmd.Parameters.AddWithValue("?", TextBoxMaxTestPerDay.Text)
                cmdresults = cmd.ExecuteNonQuery()
            End If
            Conn.Close()
            MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
