' Loads one employee's salary setup from the database and shows it twice: once as grid rows and
' once in the individual edit controls. ShowEmployeeData builds the query for an employee ID and
' passes it to LoadDataP. LoadDataP runs the query through the class's shared Conn, cmd, da and
' DSEmployeeSetup fields, refills the SalarySetup table and copies each column into the grid by
' name. It then either calls LoadDataFromGrid, which copies one grid row into the text boxes,
' combo box and check box, or blanks those controls. Every copy is by name, so the query's column
' list, the grid's column names and the edit controls must stay in step.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the given SELECT and rebuilds the grid from its result, so the caller's SQL must return
    ''' every column named below. Any column missing from either the result or the grid makes the
    ''' indexer throw partway through the loop.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        ' A new command replaces the one in the shared cmd field on each call. The shared adapter
        ' is pointed at it so that Fill runs this query.
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table rather than replacing them. Without this Clear, a
        ' second lookup would show the previous employee's rows as well. On the first call the
        ' table does not exist yet, and Fill creates it.
        If DSEmployeeSetup.Tables("SalarySetup") IsNot Nothing Then
            DSEmployeeSetup.Tables("SalarySetup").Clear()
        End If

        ' When given a closed connection, Fill opens it for the query and closes it again
        ' afterwards. An open Conn is left open.
        da.Fill(DSEmployeeSetup, "SalarySetup")
        Dim pr As Integer
        ' The grid is not data-bound. It is emptied and refilled by hand, so it holds only this
        ' query's rows.
        DataGridView1.Rows.Clear()
        With DSEmployeeSetup.Tables("SalarySetup")
            ' pr is the grid row being written. Because the grid was just cleared and exactly one
            ' row is added per loop pass, pr stays equal to i. For example, three result rows land
            ' in grid rows 0, 1 and 2, and pr ends at 3.
            pr = 0

            For i = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                ' Cell values are copied as they come from the DataTable, so database nulls arrive
                ' in the grid as DBNull.Value rather than as empty text.
                DataGridView1.Item("EmployeeID", pr).Value = .Rows(i)("EmployeeID")
                DataGridView1.Item("EmployeeName", pr).Value = .Rows(i)("EmployeeName")
                DataGridView1.Item("EmployeePosition", pr).Value = .Rows(i)("EmployeePosition")
                DataGridView1.Item("HRStatus", pr).Value = .Rows(i)("HRStatus")
                DataGridView1.Item("DepartmentName", pr).Value = .Rows(i)("DepartmentName")
                DataGridView1.Item("SectionName", pr).Value = .Rows(i)("SectionName")
                DataGridView1.Item("Line", pr).Value = .Rows(i)("Line")
                DataGridView1.Item("JobID", pr).Value = .Rows(i)("JobID")
                ' The query selects OTRate twice. The adapter gives the repeated name a numbered
                ' suffix in the DataTable, so "OTRate" here reads the first, coalesced column,
                ' which holds 0 where the database value is null.
                DataGridView1.Item("OTRate", pr).Value = .Rows(i)("OTRate")
                DataGridView1.Item("Honorium", pr).Value = .Rows(i)("Honorium")
                DataGridView1.Item("GrossSalary", pr).Value = .Rows(i)("GrossSalary")
                DataGridView1.Item("BasicSalary", pr).Value = .Rows(i)("BasicSalary")
                DataGridView1.Item("HouseRent", pr).Value = .Rows(i)("HouseRent")
                DataGridView1.Item("ConvAllowance", pr).Value = .Rows(i)("ConvAllowance")
                DataGridView1.Item("MedicalAllowance", pr).Value = .Rows(i)("MedicalAllowance")
                DataGridView1.Item("FoodAllowance", pr).Value = .Rows(i)("FoodAllowance")
                DataGridView1.Item("DearnessAllowance", pr).Value = .Rows(i)("DearnessAllowance")
                DataGridView1.Item("EntertainmentAllowance", pr).Value = .Rows(i)("EntertainmentAllowance")
                DataGridView1.Item("TravelAllowance", pr).Value = .Rows(i)("TravelAllowance")

                DataGridView1.Item("FestivalBonus", pr).Value = .Rows(i)("FestivalBonus")
                DataGridView1.Item("PFContribution", pr).Value = .Rows(i)("PFContribution")
                DataGridView1.Item("PPay", pr).Value = .Rows(i)("PPay")
                DataGridView1.Item("Arrear", pr).Value = .Rows(i)("Arrear")
                DataGridView1.Item("AttendanceBonus", pr).Value = .Rows(i)("AttendanceBonus")
                DataGridView1.Item("WeekendDutyRate", pr).Value = .Rows(i)("WeekendDutyRate")
                DataGridView1.Item("HolidayDutyRate", pr).Value = .Rows(i)("HolidayDutyRate")
                DataGridView1.Item("NoWorkRate", pr).Value = .Rows(i)("NoWorkRate")
                DataGridView1.Item("LeaveRate", pr).Value = .Rows(i)("LeaveRate")
                DataGridView1.Item("TiffinAndNightAllowance", pr).Value = .Rows(i)("TiffinAndNightAllowance")
                DataGridView1.Item("LunchAllowance", pr).Value = .Rows(i)("LunchAllowance")
                DataGridView1.Item("ShiftAllowance", pr).Value = .Rows(i)("ShiftAllowance")
                DataGridView1.Item("LossTimeOTRate", pr).Value = .Rows(i)("LossTimeOTRate")
                DataGridView1.Item("ProductionRate", pr).Value = .Rows(i)("ProductionRate")
                DataGridView1.Item("ProductionBonus", pr).Value = .Rows(i)("ProductionBonus")
                DataGridView1.Item("GainSalary", pr).Value = .Rows(i)("GainSalary")
                DataGridView1.Item("OtherAllowance", pr).Value = .Rows(i)("OtherAllowance")
                DataGridView1.Item("OtherAllowance2", pr).Value = .Rows(i)("OtherAllowance2")
                DataGridView1.Item("OtherAllowance3", pr).Value = .Rows(i)("OtherAllowance3")
                DataGridView1.Item("OtherAllowance4", pr).Value = .Rows(i)("OtherAllowance4")
                DataGridView1.Item("OtherAllowance5", pr).Value = .Rows(i)("OtherAllowance5")
                DataGridView1.Item("OtherAllowance6", pr).Value = .Rows(i)("OtherAllowance6")
                DataGridView1.Item("OtherAllowance7", pr).Value = .Rows(i)("OtherAllowance7")
                DataGridView1.Item("OtherAllowance8", pr).Value = .Rows(i)("OtherAllowance8")
                DataGridView1.Item("OtherAllowance9", pr).Value = .Rows(i)("OtherAllowance9")
                DataGridView1.Item("OtherAllowance10", pr).Value = .Rows(i)("OtherAllowance10")
                DataGridView1.Item("OtherAllowance11", pr).Value = .Rows(i)("OtherAllowance11")
                DataGridView1.Item("OTRate", pr).Value = .Rows(i)("OTRate")
                DataGridView1.Item("ExtraOTRate", pr).Value = .Rows(i)("ExtraOTRate")
                DataGridView1.Item("Advance", pr).Value = .Rows(i)("Advance")
                DataGridView1.Item("AIT", pr).Value = .Rows(i)("AIT")
                DataGridView1.Item("Tax", pr).Value = .Rows(i)("Tax")
                DataGridView1.Item("AbsentFineRate", pr).Value = .Rows(i)("AbsentFineRate")
                DataGridView1.Item("PFContributionBoth", pr).Value = .Rows(i)("PFContributionBoth")
                DataGridView1.Item("WellfareFund", pr).Value = .Rows(i)("WellfareFund")
                DataGridView1.Item("GroupInsurance", pr).Value = .Rows(i)("GroupInsurance")
                DataGridView1.Item("StampDeduction", pr).Value = .Rows(i)("StampDeduction")
                DataGridView1.Item("LossSalaryDeduction", pr).Value = .Rows(i)("LossSalaryDeduction")
                DataGridView1.Item("WithoutPayLeaveDeduction", pr).Value = .Rows(i)("WithoutPayLeaveDeduction")
                DataGridView1.Item("LunchDeduction", pr).Value = .Rows(i)("LunchDeduction")
                DataGridView1.Item("OtherDeduction", pr).Value = .Rows(i)("OtherDeduction")
                DataGridView1.Item("OtherDeduction2", pr).Value = .Rows(i)("OtherDeduction2")
                DataGridView1.Item("OtherDeduction3", pr).Value = .Rows(i)("OtherDeduction3")
                DataGridView1.Item("OtherDeduction4", pr).Value = .Rows(i)("OtherDeduction4")
                DataGridView1.Item("OtherDeduction5", pr).Value = .Rows(i)("OtherDeduction5")
                DataGridView1.Item("OtherDeduction6", pr).Value = .Rows(i)("OtherDeduction6")
                DataGridView1.Item("OtherDeduction7", pr).Value = .Rows(i)("OtherDeduction7")

                DataGridView1.Item("OtherDeduction8", pr).Value = .Rows(i)("OtherDeduction8")
                DataGridView1.Item("OtherDeduction9", pr).Value = .Rows(i)("OtherDeduction9")
                DataGridView1.Item("OtherDeduction10", pr).Value = .Rows(i)("OtherDeduction10")
                ' These last two cells are the sources for the combo box and the check box rather
                ' than for text boxes.
                DataGridView1.Item("AutoCalculation", pr).Value = .Rows(i)("AutoCalculation")
                DataGridView1.Item("NoAttendanceCount", pr).Value = .Rows(i)("NoAttendanceCount")

                ' Advancing pr only after every cell of the row is written keeps it pointing at
                ' the row that Rows.Add just created.
                pr = pr + 1
            Next
        End With
        ' The edit fields are filled only when rows came back. With zero rows the grid is empty,
        ' and the edit fields are cleared so no values from the previous lookup remain.
        If DSEmployeeSetup.Tables("SalarySetup").Rows.Count > 0 Then
            ' This shows the grid's current row, or row 0 when there is none, in the edit
            ' controls. It runs only after the grid has been fully rebuilt from the new result.
            LoadDataFromGrid()
        Else
            For Each tb As TextBox In New TextBox() {TextBoxOTRate, TextBoxHonorium, TextBoxBasicSalary, TextBoxHouseRent, TextBoxConvAllowance, TextBoxMedicalAllowance, TextBoxFoodAllowance, TextBoxDearnessAllowance, TextBoxEntertainmentAllowance, TextBoxTravelAllowance, _
                    TextBoxFestivalBonus, TextBoxPFContribution, TextBoxPPay, TextBoxArrear, TextBoxAttendanceBonus, TextBoxWeekendDutyRate, TextBoxHolidayDutyRate, TextBoxNoWorkRate, TextBoxLeaveRate, TextBoxTiffinAndNightAllowance, TextBoxLunchAllowance, TextBoxShiftAllowance, _
                    TextBoxLossTimeOTRate, TextBoxProductionRate, TextBoxProductionBonus, TextBoxGainSalary, TextBoxOtherAllowance, TextBoxOtherAllowance2, TextBoxOtherAllowance3, TextBoxOtherAllowance4, TextBoxOtherAllowance5, TextBoxOtherAllowance6, TextBoxOtherAllowance7, _
                    TextBoxOtherAllowance8, TextBoxOtherAllowance9, TextBoxOtherAllowance10, TextBoxOtherAllowance11, TextBoxExtraOTRate, TextBoxAdvance, TextBoxAIT, TextBoxTax, TextBoxAbsentFineRate, TextBoxPFContributionBoth, TextBoxWellfareFund, TextBoxGroupInsurance, _
                    TextBoxStampDeduction, TextBoxLossSalaryDeduction, TextBoxWithoutPayLeaveDeduction, TextBoxLunchDeduction, TextBoxOtherDeduction, TextBoxOtherDeduction2, TextBoxOtherDeduction3, TextBoxOtherDeduction4, TextBoxOtherDeduction5, TextBoxOtherDeduction6, _
                    TextBoxOtherDeduction7, TextBoxOtherDeduction8, TextBoxOtherDeduction9, TextBoxOtherDeduction10}
                tb.Text = ""
            Next
            ' The combo box and check box are not in the TextBox array, so they are reset
            ' separately to match the empty grid.
            ComboBoxAutoCalculation.Text = ""
            CheckBoxNoAttendanceCount.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Copies one grid row into the edit controls, using the same column names that LoadDataP
    ''' fills. The row is the grid's current row when one exists, otherwise row 0. Because this
    ''' reads the grid and not the DataTable, any edits made in the grid cells are what the boxes
    ''' show.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        Dim CR As Integer
        ' CurrentRow is Nothing when the grid has no current cell, so the first row is used
        ' instead.
        If IsNothing(DataGridView1.CurrentRow) Then
            CR = 0
        Else
            CR = DataGridView1.CurrentRow.Index
        End If

        ' The row index is worked out before this check, but it is only used after it. With an
        ' empty grid even row 0 does not exist, and every indexer below would throw.
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        With Me.DataGridView1
            ' Each cell value is an Object converted implicitly to String on assignment. This
            ' relies on late-bound conversion, and the value must be convertible to text.
            TextBoxOTRate.Text = .Item("OTRate", CR).Value
            TextBoxHonorium.Text = .Item("Honorium", CR).Value
            TextBoxBasicSalary.Text = .Item("BasicSalary", CR).Value
            TextBoxHouseRent.Text = .Item("HouseRent", CR).Value
            TextBoxConvAllowance.Text = .Item("ConvAllowance", CR).Value
            TextBoxMedicalAllowance.Text = .Item("MedicalAllowance", CR).Value
            TextBoxFoodAllowance.Text = .Item("FoodAllowance", CR).Value
            TextBoxDearnessAllowance.Text = .Item("DearnessAllowance", CR).Value
            TextBoxEntertainmentAllowance.Text = .Item("EntertainmentAllowance", CR).Value
            TextBoxTravelAllowance.Text = .Item("TravelAllowance", CR).Value
            TextBoxFestivalBonus.Text = .Item("FestivalBonus", CR).Value
            TextBoxPFContribution.Text = .Item("PFContribution", CR).Value
            TextBoxPPay.Text = .Item("PPay", CR).Value
            TextBoxArrear.Text = .Item("Arrear", CR).Value
            TextBoxAttendanceBonus.Text = .Item("AttendanceBonus", CR).Value
            TextBoxWeekendDutyRate.Text = .Item("WeekendDutyRate", CR).Value
            TextBoxHolidayDutyRate.Text = .Item("HolidayDutyRate", CR).Value
            TextBoxNoWorkRate.Text = .Item("NoWorkRate", CR).Value
            TextBoxLeaveRate.Text = .Item("LeaveRate", CR).Value
            TextBoxTiffinAndNightAllowance.Text = .Item("TiffinAndNightAllowance", CR).Value
            TextBoxLunchAllowance.Text = .Item("LunchAllowance", CR).Value
            TextBoxShiftAllowance.Text = .Item("ShiftAllowance", CR).Value
            TextBoxLossTimeOTRate.Text = .Item("LossTimeOTRate", CR).Value
            TextBoxProductionRate.Text = .Item("ProductionRate", CR).Value
            TextBoxProductionBonus.Text = .Item("ProductionBonus", CR).Value
            TextBoxGainSalary.Text = .Item("GainSalary", CR).Value
            TextBoxOtherAllowance.Text = .Item("OtherAllowance", CR).Value
            TextBoxOtherAllowance2.Text = .Item("OtherAllowance2", CR).Value
            TextBoxOtherAllowance3.Text = .Item("OtherAllowance3", CR).Value
            TextBoxOtherAllowance4.Text = .Item("OtherAllowance4", CR).Value
            TextBoxOtherAllowance5.Text = .Item("OtherAllowance5", CR).Value
            TextBoxOtherAllowance6.Text = .Item("OtherAllowance6", CR).Value
            TextBoxOtherAllowance7.Text = .Item("OtherAllowance7", CR).Value
            TextBoxOtherAllowance8.Text = .Item("OtherAllowance8", CR).Value
            TextBoxOtherAllowance9.Text = .Item("OtherAllowance9", CR).Value
            TextBoxOtherAllowance10.Text = .Item("OtherAllowance10", CR).Value
            TextBoxOtherAllowance11.Text = .Item("OtherAllowance11", CR).Value
            TextBoxOTRate.Text = .Item("OTRate", CR).Value
            TextBoxExtraOTRate.Text = .Item("ExtraOTRate", CR).Value
            TextBoxAdvance.Text = .Item("Advance", CR).Value
            TextBoxAIT.Text = .Item("AIT", CR).Value
            TextBoxTax.Text = .Item("Tax", CR).Value
            TextBoxAbsentFineRate.Text = .Item("AbsentFineRate", CR).Value
            TextBoxPFContributionBoth.Text = .Item("PFContributionBoth", CR).Value
            TextBoxWellfareFund.Text = .Item("WellfareFund", CR).Value
            TextBoxGroupInsurance.Text = .Item("GroupInsurance", CR).Value
            TextBoxStampDeduction.Text = .Item("StampDeduction", CR).Value
            TextBoxLossSalaryDeduction.Text = .Item("LossSalaryDeduction", CR).Value
            TextBoxWithoutPayLeaveDeduction.Text = .Item("WithoutPayLeaveDeduction", CR).Value
            TextBoxLunchDeduction.Text = .Item("LunchDeduction", CR).Value
            TextBoxOtherDeduction.Text = .Item("OtherDeduction", CR).Value
            TextBoxOtherDeduction2.Text = .Item("OtherDeduction2", CR).Value
            TextBoxOtherDeduction3.Text = .Item("OtherDeduction3", CR).Value
            TextBoxOtherDeduction4.Text = .Item("OtherDeduction4", CR).Value
            TextBoxOtherDeduction5.Text = .Item("OtherDeduction5", CR).Value
            TextBoxOtherDeduction6.Text = .Item("OtherDeduction6", CR).Value
            TextBoxOtherDeduction7.Text = .Item("OtherDeduction7", CR).Value
            TextBoxOtherDeduction8.Text = .Item("OtherDeduction8", CR).Value
            TextBoxOtherDeduction9.Text = .Item("OtherDeduction9", CR).Value
            TextBoxOtherDeduction10.Text = .Item("OtherDeduction10", CR).Value
            ' The combo box text is set directly from the cell value, not by choosing an item from
            ' its list.
            ComboBoxAutoCalculation.Text = .Item("AutoCalculation", CR).Value
            ' The cell value is converted implicitly to Boolean, so the column must hold something
            ' convertible, such as a bit or a number. A value of 1 checks the box and 0 clears it.
            CheckBoxNoAttendanceCount.Checked = .Item("NoAttendanceCount", CR).Value
        End With
    End Sub

    ''' <summary>
    ''' Public entry point: looks up the salary setup for the given employee ID and shows it in the
    ''' grid and the edit controls.
    ''' </summary>
    Public Sub ShowEmployeeData(ByVal EmpID As String)

        ' Salary columns come from EmployeeSalarySetup. The inner subquery finds each employee's
        ' latest JoiningDateTime among Active=1 EmployeeData rows, and joining on that date picks
        ' the latest record for position, department, section, line and job. With two active
        ' records, the later one supplies those fields. The name comes from the first Members row
        ' whose LoginName equals the ID, or '' when there is none. Apostrophes in EmpID are
        ' doubled before being placed in the quoted literal, so A'12 is sent as 'A''12'. The query
        ' text is kept in the shared SqlText field.
        SqlText = "SELECT s.[EmployeeID],coalesce((Select top 1 MemberName from Members Where LoginName=s.EmployeeID),'') as EmployeeName,EmployeePosition,HRStatus,DepartmentName,SectionName,Line,JobID,coalesce(OTRate,0) as OTRate,s.[GrossSalary],[Honorium],[BasicSalary],[HouseRent],[ConvAllowance],[MedicalAllowance],[FoodAllowance],[DearnessAllowance],[EntertainmentAllowance], [TravelAllowance], " & _
                   "[FestivalBonus],[PFContribution],[PPay],[Arrear],[AttendanceBonus],[WeekendDutyRate],[HolidayDutyRate],[NoWorkRate],[LeaveRate],[TiffinAndNightAllowance],[LunchAllowance],[ShiftAllowance],[LossTimeOTRate],[ProductionRate],[ProductionBonus],[GainSalary],[OtherAllowance],[OtherAllowance2],[OtherAllowance3],[OtherAllowance4],[OtherAllowance5],[OtherAllowance6],[OtherAllowance7],[OtherAllowance8],[OtherAllowance9],[OtherAllowance10],[OtherAllowance11],[OTRate],[ExtraOTRate],[Advance],[AIT],[Tax]," & _
                   "[AbsentFineRate],[PFContributionBoth],[WellfareFund],[GroupInsurance],[StampDeduction],[LossSalaryDeduction],[WithoutPayLeaveDeduction],[LunchDeduction],[OtherDeduction],[OtherDeduction2],[OtherDeduction3],[OtherDeduction4],[OtherDeduction5],[OtherDeduction6],[OtherDeduction7],[OtherDeduction8],[OtherDeduction9],[OtherDeduction10],[AutoCalculation],[NoAttendanceCount]" & _
                   " FROM [EmployeeSalarySetup] s left outer join (Select EmployeeID, max(JoiningDateTime) maxJoinDateTime From EmployeeData Where Active=1 group by EmployeeID) e on s.EmployeeID=e.EmployeeID left outer join EmployeeData ed on e.EmployeeID =ed.EmployeeID and e.maxJoinDateTime=ed.JoiningDateTime WHERE s.[EmployeeID] = '" & Replace(EmpID, "'", "''") & "' and Active=1"

        ' LoadDataP does all the filling and control updates, including clearing the edit boxes
        ' when no row matches.
        LoadDataP(SqlText)

        ' The ID is written back to the combo box after loading, so it shows the requested ID
        ' whether or not any row matched.
        ComboBoxEmployeeID.Text = EmpID

    End Sub

End Class
