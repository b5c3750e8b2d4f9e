Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>The salary heads whose values the form's TextBox + head boxes hold, in the order of the save's insert.</summary>
    Private Shared ReadOnly SalaryHeads As String() = Split("Honorium BasicSalary HouseRent ConvAllowance MedicalAllowance FoodAllowance DearnessAllowance EntertainmentAllowance TravelAllowance FestivalBonus PFContribution PPay Arrear AttendanceBonus WeekendDutyRate HolidayDutyRate NoWorkRate LeaveRate TiffinAndNightAllowance LunchAllowance ShiftAllowance LossTimeOTRate ProductionRate ProductionBonus GainSalary OtherAllowance OtherAllowance2 OtherAllowance3 OtherAllowance4 OtherAllowance5 OtherAllowance6 OtherAllowance7 OtherAllowance8 OtherAllowance9 OtherAllowance10 OtherAllowance11 OTRate ExtraOTRate Advance AIT Tax AbsentFineRate PFContributionBoth WellfareFund GroupInsurance StampDeduction LossSalaryDeduction WithoutPayLeaveDeduction LunchDeduction OtherDeduction OtherDeduction2 OtherDeduction3 OtherDeduction4 OtherDeduction5 OtherDeduction6 OtherDeduction7 OtherDeduction8 OtherDeduction9 OtherDeduction10")

    ''' <summary>
    ''' Gives each active employee of the HR status or position (latest record) who has no salary
    ''' setup yet one, split from the gross salary of the employee's record by the rule picked in
    ''' ComboBoxAutoCalculationRule; the other heads are taken from the form as they stand.
    ''' </summary>
    Private Sub InsertSalarySetups(ByVal Field As String, ByVal Value As String)
        ' A blank or whitespace-only selection stops here, before any query runs.
        If Trim(Value) = "" Then
            MessageBox.Show("Select " & Field & " First.", belnelor)
            Return
        End If
        ' Field becomes a bracketed column name in the SQL text, so it must be a real EmployeeData
        ' column. The two handlers below pass HRStatus and EmployeePosition. Value is bound as the
        ' positional parameter. Only each employee's latest joining record is read, and employees
        ' who already have a setup row are skipped.
        SqlText = "select e.EmployeeID, coalesce(e.GrossSalary,0) as GrossSalary from EmployeeData e where e.Active=1 and e.[" & Field & "]=? and e.JoiningDateTime=(select max(JoiningDateTime) from EmployeeData where EmployeeID=e.EmployeeID) and e.EmployeeID not in (select EmployeeID from EmployeeSalarySetup)"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", Value)
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so the table is cleared first to drop the previous
        ' run's employees.
        If DSEmployeeSetup.Tables("EmployeesForSalaryInsert") IsNot Nothing Then DSEmployeeSetup.Tables("EmployeesForSalaryInsert").Clear()
        da.Fill(DSEmployeeSetup, "EmployeesForSalaryInsert")
        If DSEmployeeSetup.Tables("EmployeesForSalaryInsert").Rows.Count = 0 Then
            MessageBox.Show("There is no employee.", belnelor)
            Return
        End If
        If MessageBox.Show("Insert salary setup for " & DSEmployeeSetup.Tables("EmployeesForSalaryInsert").Rows.Count & " employee(s)?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then Return
        ' The picked rule is copied into the combo that is saved as AutoCalculation.
        ComboBoxAutoCalculation.Text = ComboBoxAutoCalculationRule.Text
        ' Builds one placeholder per column. With 2 heads, New String gives "?????", Replace makes
        ' ",?,?,?,?,?", and the result is Values(?,?,?,?,?,?): EmployeeID, the 2 heads and the 3
        ' trailing columns. With the 59 heads it makes 63.
        SqlText = "Insert into [EmployeeSalarySetup] ([EmployeeID],[" & Join(SalaryHeads, "],[") & "],[GrossSalary],[AutoCalculation],[NoAttendanceCount]) Values(?" & New String("?"c, SalaryHeads.Length + 3).Replace("?", ",?") & ")"
        Conn.Open()
        Try
            For Each Employee As DataRow In DSEmployeeSetup.Tables("EmployeesForSalaryInsert").Rows
                ' Clearing first makes the next assignment a real change, so TextChanged still
                ' fires when two employees in a row have the same gross salary.
                TextBoxGrossSalaryEntry.Text = ""
                TextBoxGrossSalaryEntry.Text = Employee("GrossSalary").ToString()
                cmd = New OleDbCommand(SqlText, Conn)
                ' OleDb binds parameters by position, not by name, so they must be added in the
                ' column order of the insert text.
                cmd.Parameters.AddWithValue("@EmployeeID", Employee("EmployeeID").ToString())
                For Each Head As String In SalaryHeads
                    ' Controls.Find searches nested containers, and (0) throws if no TextBox with
                    ' that name exists. Val turns empty text into 0 and "12a" into 12.
                    cmd.Parameters.AddWithValue("@" & Head, Val(Me.Controls.Find("TextBox" & Head, True)(0).Text))
                Next
                cmd.Parameters.AddWithValue("@GrossSalary", Val(TextBoxGrossSalary.Text))
                cmd.Parameters.AddWithValue("@AutoCalculation", ComboBoxAutoCalculation.Text)
                cmd.Parameters.AddWithValue("@NoAttendanceCount", CheckBoxNoAttendanceCount.Checked)
                cmdresults = cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            ' No transaction is used, so rows inserted before the failing employee stay saved.
            MessageBox.Show(ex.Message)
            Conn.Close()
            Return
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' Shows the first employee from the list that was just inserted.
        ShowEmployeeData(DSEmployeeSetup.Tables("EmployeesForSalaryInsert").Rows(0)("EmployeeID").ToString())
    End Sub

    Private Sub ButtonHRStatusWiseInsert_Click(sender As Object, e As EventArgs) Handles ButtonHRStatusWiseInsert.Click
        InsertSalarySetups("HRStatus", ComboBoxHRStatus.Text)
    End Sub

    Private Sub ButtonPositionWiseInsert_Click(sender As Object, e As EventArgs) Handles ButtonPositionWiseInsert.Click
        InsertSalarySetups("EmployeePosition", ComboBoxEmployeePosition.Text)
    End Sub
End Class
