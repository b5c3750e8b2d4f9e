' Two button handlers on the salary setup form write salary components in bulk. The position-wise
' handler reads the employee and position from the selected grid row and lists the active
' employees who hold that position. After the user confirms, it deletes those employees' setup
' rows and inserts one new row per employee, copied from the form's text boxes, inside a single
' transaction on the shared connection. It then reloads the selected employee through LoadDataP.
' The OT handler recomputes the overtime rate of every setup row from its basic salary, and both
' handlers build SQL by concatenating text escaped with SqlEscape.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns any value into text and doubles each single quote so the result can sit inside a
    ''' quoted SQL literal; for example O'Neil becomes O''Neil, and Nothing or DBNull becomes an
    ''' empty string.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal value As Object) As String
        Return Replace(Convert.ToString(value), "'", "''")
    End Function

    Private Sub ButtonPositionWiseUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPositionWiseUpdate.Click

        If DataGridView1.CurrentRow Is Nothing Then
            MessageBox.Show("Select Employee First.", belnelor)
            Return
        End If
        ' Convert.ToString turns a DBNull cell into an empty string, so the check below catches
        ' both missing and blank values.
        Dim EmpCode As String = Convert.ToString(DataGridView1.Item("EmployeeID", DataGridView1.CurrentRow.Index).Value)
        Dim EmpPosition As String = Convert.ToString(DataGridView1.Item("EmployeePosition", DataGridView1.CurrentRow.Index).Value)
        If EmpCode = "" Or EmpPosition = "" Then
            MessageBox.Show("Select Employee First.", belnelor)
            Return
        End If

        ' Clearing every table removes EmployeesForSalarySetup from the set, so the Fill below
        ' always creates it again from scratch.
        DSEmployeeSetup.Tables.Clear()

        ' Grouping by EmployeeID lists each active employee once, even when they have several
        ' EmployeeData rows; only EmployeeID is read from the result.
        SqlText = "select EmployeeID, Max(JoiningDateTime) as MaxJoiningDateTime from EmployeeData Where Active=1 and EmployeePosition='" & SqlEscape(EmpPosition) & "' Group By EmployeeID"

        ' cmd, da and Conn are shared form fields, and this same cmd object is reused below for
        ' the transactional writes.
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If DSEmployeeSetup.Tables("EmployeesForSalarySetup") IsNot Nothing Then
            DSEmployeeSetup.Tables("EmployeesForSalarySetup").Clear()
        End If

        da.Fill(DSEmployeeSetup, "EmployeesForSalarySetup")

        Dim I As Integer
        If DSEmployeeSetup.Tables("EmployeesForSalarySetup").Rows.Count = 0 Then
            MessageBox.Show("There is no employee.", belnelor)
            Return
        End If

        ' Confirmation comes before anything is written, because the batch below overwrites the
        ' setup of every listed employee.
        If MessageBox.Show("Are you sure to include and update same position employee?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText
        ' Fill opened and closed the connection by itself, but ExecuteNonQuery needs it open, and
        ' the transaction must be started on this open connection.
        Conn.Open()
        Dim Tran As OleDbTransaction = Conn.BeginTransaction()
        ' OleDb rejects commands on a connection with a pending transaction unless they are
        ' enlisted in it.
        cmd.Transaction = Tran
        Try

            For I = 0 To DSEmployeeSetup.Tables("EmployeesForSalarySetup").Rows.Count - 1

                ' Every employee gets the same values from the form. Each value is written as a
                ' quoted string except GrossSalary, which goes through Val, so "12500.50" becomes
                ' 12500.5 and "1,200" stops at the comma and gives 1. The Checked flag is
                ' concatenated as True or False. The value order must match the column list.
                SqlText = "Insert into [EmployeeSalarySetup] ([EmployeeID],[Honorium],[BasicSalary],[HouseRent],[ConvAllowance],[MedicalAllowance],[FoodAllowance],[DearnessAllowance],[EntertainmentAllowance],[TravelAllowance],[FestivalBonus],[PFContribution],[PPay],[Arrear],[AttendanceBonus],[WeekendDutyRate],[HolidayDutyRate],[NoWorkRate],[LeaveRate],[TiffinAndNightAllowance],[LunchAllowance],[ShiftAllowance],[LossTimeOTRate],[ProductionRate],[ProductionBonus],[GainSalary],[OtherAllowance],[OtherAllowance2],[OtherAllowance3],[OtherAllowance4],[OtherAllowance5],[OtherAllowance6],[OtherAllowance7],[OtherAllowance8],[OtherAllowance9],[OtherAllowance10],[OtherAllowance11],[OTRate],[ExtraOTRate],[Advance],[AIT],[Tax],[AbsentFineRate],[PFContributionBoth],[WellfareFund],[GroupInsurance],[StampDeduction],[LossSalaryDeduction],[WithoutPayLeaveDeduction],[LunchDeduction],[OtherDeduction],[OtherDeduction2],[OtherDeduction3],[OtherDeduction4],[OtherDeduction5],[OtherDeduction6],[OtherDeduction7],[OtherDeduction8],[OtherDeduction9],[OtherDeduction10],[GrossSalary],[AutoCalculation],[NoAttendanceCount]) Values('" & SqlEscape(DSEmployeeSetup.Tables("EmployeesForSalarySetup").Rows(I).Item("EmployeeID")) & "','" & SqlEscape(TextBoxHonorium.Text) & "','" & SqlEscape(TextBoxBasicSalary.Text) & "','" & SqlEscape(TextBoxHouseRent.Text) & "','" & SqlEscape(TextBoxConvAllowance.Text) & "','" & SqlEscape(TextBoxMedicalAllowance.Text) & "','" & SqlEscape(TextBoxFoodAllowance.Text) & "','" & SqlEscape(TextBoxDearnessAllowance.Text) & "','" & SqlEscape(TextBoxEntertainmentAllowance.Text) & "','" & SqlEscape(TextBoxTravelAllowance.Text) & "','" & SqlEscape(TextBoxFestivalBonus.Text) & "','" & SqlEscape(TextBoxPFContribution.Text) & "','" & SqlEscape(TextBoxPPay.Text) & "','" & SqlEscape(TextBoxArrear.Text) & "','" & SqlEscape(TextBoxAttendanceBonus.Text) & "','" & SqlEscape(TextBoxWeekendDutyRate.Text) & "','" & SqlEscape(TextBoxHolidayDutyRate.Text) & "','" & SqlEscape(TextBoxNoWorkRate.Text) & "','" & SqlEscape(TextBoxLeaveRate.Text) & "','" & SqlEscape(TextBoxTiffinAndNightAllowance.Text) & "','" & SqlEscape(TextBoxLunchAllowance.Text) & "','" & SqlEscape(TextBoxShiftAllowance.Text) & "','" & SqlEscape(TextBoxLossTimeOTRate.Text) & "','" & SqlEscape(TextBoxProductionRate.Text) & "','" & SqlEscape(TextBoxProductionBonus.Text) & "','" & SqlEscape(TextBoxGainSalary.Text) & "','" & SqlEscape(TextBoxOtherAllowance.Text) & "','" & SqlEscape(TextBoxOtherAllowance2.Text) & "','" & SqlEscape(TextBoxOtherAllowance3.Text) & "','" & SqlEscape(TextBoxOtherAllowance4.Text) & "','" & SqlEscape(TextBoxOtherAllowance5.Text) & "','" & SqlEscape(TextBoxOtherAllowance6.Text) & "','" & SqlEscape(TextBoxOtherAllowance7.Text) & "','" & SqlEscape(TextBoxOtherAllowance8.Text) & "','" & SqlEscape(TextBoxOtherAllowance9.Text) & "','" & SqlEscape(TextBoxOtherAllowance10.Text) & "','" & SqlEscape(TextBoxOtherAllowance11.Text) & "','" & SqlEscape(TextBoxOTRate.Text) & "','" & SqlEscape(TextBoxExtraOTRate.Text) & "','" & SqlEscape(TextBoxAdvance.Text) & "','" & SqlEscape(TextBoxAIT.Text) & "','" & SqlEscape(TextBoxTax.Text) & "','" & SqlEscape(TextBoxAbsentFineRate.Text) & "','" & SqlEscape(TextBoxPFContributionBoth.Text) & "','" & SqlEscape(TextBoxWellfareFund.Text) & "','" & SqlEscape(TextBoxGroupInsurance.Text) & "','" & SqlEscape(TextBoxStampDeduction.Text) & "','" & SqlEscape(TextBoxLossSalaryDeduction.Text) & "','" & SqlEscape(TextBoxWithoutPayLeaveDeduction.Text) & "','" & SqlEscape(TextBoxLunchDeduction.Text) & "','" & SqlEscape(TextBoxOtherDeduction.Text) & "','" & SqlEscape(TextBoxOtherDeduction2.Text) & "','" & SqlEscape(TextBoxOtherDeduction3.Text) & "','" & SqlEscape(TextBoxOtherDeduction4.Text) & "','" & SqlEscape(TextBoxOtherDeduction5.Text) & "','" & SqlEscape(TextBoxOtherDeduction6.Text) & "','" & SqlEscape(TextBoxOtherDeduction7.Text) & "','" & SqlEscape(TextBoxOtherDeduction8.Text) & "','" & SqlEscape(TextBoxOtherDeduction9.Text) & "','" & SqlEscape(TextBoxOtherDeduction10.Text) & "','" & Val(TextBoxGrossSalary.Text) & "','" & SqlEscape(ComboBoxAutoCalculation.Text) & "','" & CheckBoxNoAttendanceCount.Checked & "');"

                ' On the first pass a DELETE of all setup rows for active employees in this
                ' position is prepended and sent in the same command, so old rows are removed
                ' once, before any insert.
                If I = 0 Then
                    SqlText = "Delete From EmployeeSalarySetup Where EmployeeID in (select EmployeeID from EmployeeData Where Active=1 and EmployeePosition='" & SqlEscape(EmpPosition) & "' Group By EmployeeID);" & SqlText
                End If

                cmd.CommandText = SqlText
                ' cmdresults only receives the affected row count and is not checked.
                cmdresults = cmd.ExecuteNonQuery

            Next
            ' Committing only after the loop makes the delete and all inserts succeed or fail
            ' together.
            Tran.Commit()

        Catch ex As Exception
            ' An error stops the loop and rolls back the delete and every insert, so all employees
            ' keep their previous setup.
            Tran.Rollback()
            MessageBox.Show(ex.Message)
            ' Closing before returning matters because the next click calls Conn.Open, which
            ' throws if the connection is still open.
            Conn.Close()
            Return
        End Try
        Conn.Close()

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        ' Reloads the selected employee. The inner subquery takes each active employee's latest
        ' JoiningDateTime, and joining EmployeeData on it supplies position, department and
        ' section from that row only. The employee name comes from Members by LoginName, or ''
        ' when no member exists.
        SqlText = "SELECT s.[EmployeeID],coalesce((Select top 1 MemberName from Members Where LoginName=s.EmployeeID),'') as EmployeeName,EmployeePosition,HRStatus,DepartmentName,SectionName,Line,JobID,coalesce(OTRate,0) as OTRate,s.[GrossSalary],[Honorium],[BasicSalary],[HouseRent],[ConvAllowance],[MedicalAllowance],[FoodAllowance],[DearnessAllowance],[EntertainmentAllowance], [TravelAllowance], [FestivalBonus],[PFContribution],[PPay],[Arrear],[AttendanceBonus],[WeekendDutyRate],[HolidayDutyRate],[NoWorkRate],[LeaveRate],[TiffinAndNightAllowance],[LunchAllowance],[ShiftAllowance],[LossTimeOTRate],[ProductionRate],[ProductionBonus],[GainSalary],[OtherAllowance],[OtherAllowance2],[OtherAllowance3],[OtherAllowance4],[OtherAllowance5],[OtherAllowance6],[OtherAllowance7],[OtherAllowance8],[OtherAllowance9],[OtherAllowance10],[OtherAllowance11],[OTRate],[ExtraOTRate],[Advance],[AIT],[Tax],[AbsentFineRate],[PFContributionBoth],[WellfareFund],[GroupInsurance],[StampDeduction],[LossSalaryDeduction],[WithoutPayLeaveDeduction],[LunchDeduction],[OtherDeduction],[OtherDeduction2],[OtherDeduction3],[OtherDeduction4],[OtherDeduction5],[OtherDeduction6],[OtherDeduction7],[OtherDeduction8],[OtherDeduction9],[OtherDeduction10],[AutoCalculation],[NoAttendanceCount] FROM [EmployeeSalarySetup] s left outer join (Select EmployeeID, max(JoiningDateTime) maxJoinDateTime From EmployeeData Where Active=1 group by EmployeeID) e on s.EmployeeID=e.EmployeeID left outer join EmployeeData ed on e.EmployeeID =ed.EmployeeID and e.maxJoinDateTime=ed.JoiningDateTime WHERE s.[EmployeeID] = '" & SqlEscape(EmpCode) & "' and Active=1"
        LoadDataP(SqlText)

    End Sub

    ''' <summary>
    ''' Applies to every row in EmployeeSalarySetup, not just the selected employee or position.
    ''' </summary>
    Private Sub ButtonSetOTRateOnBasic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetOTRateOnBasic.Click

        If MessageBox.Show("Do you want to update OT Rate for all.", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ' Overtime rate is twice the basic salary spread over 208 hours, rounded to two places; a
        ' BasicSalary of 10400 gives 100.00, and 8000 gives 76.923 rounded to 76.92.
        SqlText = "Update EmployeeSalarySetup set OTRate= round(BasicSalary*2/208,2);"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("SetOTRateOnBasic") IsNot Nothing Then
            ds.Tables("SetOTRateOnBasic").Clear()
        End If

        ' Fill runs the UPDATE, opening and closing the connection itself; the statement returns
        ' no rows, so SetOTRateOnBasic stays empty and only the database changes.
        da.Fill(ds, "SetOTRateOnBasic")
        MessageBox.Show("OT Rate updated.", belnelor)

    End Sub

End Class
