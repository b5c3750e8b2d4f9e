' Sets up the salary setup form when it loads. It reads one row of default settings to title the
' configurable allowance and deduction fields, hiding each text box whose heading is blank. It
' then fills the employee, HR status, position and auto-calculation combo boxes and loads the main
' grid. The shared SqlText, cmd and da are reused for every query in turn, so each block must set
' da.SelectCommand before its Fill. Each named table is emptied before it is refilled, so loading
' again replaces rows instead of appending duplicates.
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    Private Sub EmployeeSalarySetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing every table here means the later IsNot Nothing checks on DSEmployeeSetup find
        ' no table on this pass. Those checks only clear anything for the tables in ds, which is
        ' not cleared here.
        DSEmployeeSetup.Tables.Clear()

        ' Holds the single settings row whose heading columns drive the labels and text box
        ' visibility below.
        Dim Drow As DataRow


        ' Only one settings row is read. If the table is empty, Rows(0) below throws, and the form
        ' fails to load.
        SqlText = "Select top 1 * from DefaultSettingOMS"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If (DSEmployeeSetup.Tables("DefaultSettingAllowance")) IsNot Nothing Then
            DSEmployeeSetup.Tables("DefaultSettingAllowance").Clear()
        End If
        da.Fill(DSEmployeeSetup, "DefaultSettingAllowance")
        Drow = DSEmployeeSetup.Tables("DefaultSettingAllowance").Rows(0)

        ' Each heading is converted implicitly to String, so a DBNull heading raises an
        ' InvalidCastException rather than giving an empty label.
        LabelOtherAllowance.Text = Drow("OtherAllowanceHead")
        LabelOtherAllowance2.Text = Drow("OtherAllowance2Head")
        LabelOtherAllowance3.Text = Drow("OtherAllowance3Head")
        LabelOtherAllowance4.Text = Drow("OtherAllowance4Head")
        LabelOtherAllowance5.Text = Drow("OtherAllowance5Head")
        LabelOtherAllowance6.Text = Drow("OtherAllowance6Head")
        LabelOtherAllowance7.Text = Drow("OtherAllowance7Head")
        LabelOtherAllowance8.Text = Drow("OtherAllowance8Head")
        LabelOtherAllowance9.Text = Drow("OtherAllowance9Head")
        LabelOtherAllowance10.Text = Drow("OtherAllowance10Head")
        LabelOtherAllowance11.Text = Drow("OtherAllowance11Head")


        LabelOtherDeduction.Text = Drow("OtherDeductionHead")
        LabelOtherDeduction2.Text = Drow("OtherDeduction2Head")
        LabelOtherDeduction3.Text = Drow("OtherDeduction3Head")
        LabelOtherDeduction4.Text = Drow("OtherDeduction4Head")
        LabelOtherDeduction5.Text = Drow("OtherDeduction5Head")
        LabelOtherDeduction6.Text = Drow("OtherDeduction6Head")
        LabelOtherDeduction7.Text = Drow("OtherDeduction7Head")
        LabelOtherDeduction8.Text = Drow("OtherDeduction8Head")
        LabelOtherDeduction9.Text = Drow("OtherDeduction9Head")
        LabelOtherDeduction10.Text = Drow("OtherDeduction10Head")

        ' A blank heading hides its text box while the label stays with empty text. For example,
        ' if OtherAllowance3Head is "", TextBoxOtherAllowance3 is hidden and LabelOtherAllowance3
        ' shows nothing. Any non-empty heading keeps the box visible.
        TextBoxOtherAllowance.Visible = IIf(Drow("OtherAllowanceHead") = "", False, True)
        TextBoxOtherAllowance2.Visible = IIf(Drow("OtherAllowance2Head") = "", False, True)
        TextBoxOtherAllowance3.Visible = IIf(Drow("OtherAllowance3Head") = "", False, True)
        TextBoxOtherAllowance4.Visible = IIf(Drow("OtherAllowance4Head") = "", False, True)
        TextBoxOtherAllowance5.Visible = IIf(Drow("OtherAllowance5Head") = "", False, True)
        TextBoxOtherAllowance6.Visible = IIf(Drow("OtherAllowance6Head") = "", False, True)
        TextBoxOtherAllowance7.Visible = IIf(Drow("OtherAllowance7Head") = "", False, True)
        TextBoxOtherAllowance8.Visible = IIf(Drow("OtherAllowance8Head") = "", False, True)
        TextBoxOtherAllowance9.Visible = IIf(Drow("OtherAllowance9Head") = "", False, True)
        TextBoxOtherAllowance10.Visible = IIf(Drow("OtherAllowance10Head") = "", False, True)
        TextBoxOtherAllowance11.Visible = IIf(Drow("OtherAllowance11Head") = "", False, True)

        TextBoxOtherDeduction.Visible = IIf(Drow("OtherDeductionHead") = "", False, True)
        TextBoxOtherDeduction2.Visible = IIf(Drow("OtherDeduction2Head") = "", False, True)
        TextBoxOtherDeduction3.Visible = IIf(Drow("OtherDeduction3Head") = "", False, True)
        TextBoxOtherDeduction4.Visible = IIf(Drow("OtherDeduction4Head") = "", False, True)
        TextBoxOtherDeduction5.Visible = IIf(Drow("OtherDeduction5Head") = "", False, True)
        TextBoxOtherDeduction6.Visible = IIf(Drow("OtherDeduction6Head") = "", False, True)
        TextBoxOtherDeduction7.Visible = IIf(Drow("OtherDeduction7Head") = "", False, True)
        TextBoxOtherDeduction8.Visible = IIf(Drow("OtherDeduction8Head") = "", False, True)
        TextBoxOtherDeduction9.Visible = IIf(Drow("OtherDeduction9Head") = "", False, True)
        TextBoxOtherDeduction10.Visible = IIf(Drow("OtherDeduction10Head") = "", False, True)

        ' Releases the settings row now that all headings and visibility flags have been applied.
        Drow = Nothing

        SqlText = "select Distinct EmployeeID from EmployeeData"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If (DSEmployeeSetup.Tables("SalaryGrade")) IsNot Nothing Then
            DSEmployeeSetup.Tables("SalaryGrade").Clear()
        End If
        da.Fill(DSEmployeeSetup, "SalaryGrade")

        ' If no employee rows come back, the combo is left untouched rather than bound to an empty
        ' table.
        If DSEmployeeSetup.Tables("SalaryGrade").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxEmployeeID, DSEmployeeSetup.Tables("SalaryGrade"), "EmployeeID", "EmployeeID")
        End If


        ' Each setup row is joined to its employee's latest active EmployeeData record, picked by
        ' the maximum JoiningDateTime. This gives one row per employee even when there are several
        ' joining records, unless two records share that same maximum date. EmployeeName falls
        ' back to '' when no Members row matches, and the first OTRate column falls back to 0.
        ' Because Active=1 sits in the WHERE clause after the left joins, setup rows with no
        ' active employee record are left out of the grid.
        SqlText = "SELECT s.[EmployeeID],coalesce((Select top 1 MemberName from Members Where LoginName=s.EmployeeID),'') as EmployeeName,EmployeePosition,HRStatus,DepartmentName,SectionName,Line,JobID,coalesce(OTRate,0) as OTRate,s.[GrossSalary],[Honorium],[BasicSalary],[HouseRent],[ConvAllowance],[MedicalAllowance],[FoodAllowance],[DearnessAllowance],[EntertainmentAllowance], [TravelAllowance], [FestivalBonus],[PFContribution],[PPay],[Arrear],[AttendanceBonus],[WeekendDutyRate],[HolidayDutyRate],[NoWorkRate],[LeaveRate],[TiffinAndNightAllowance],[LunchAllowance],[ShiftAllowance],[LossTimeOTRate],[ProductionRate],[ProductionBonus],[GainSalary],[OtherAllowance],[OtherAllowance2],[OtherAllowance3],[OtherAllowance4],[OtherAllowance5],[OtherAllowance6],[OtherAllowance7],[OtherAllowance8],[OtherAllowance9],[OtherAllowance10],[OtherAllowance11],[OTRate],[ExtraOTRate],[Advance],[AIT],[Tax],[AbsentFineRate],[PFContributionBoth],[WellfareFund],[GroupInsurance],[StampDeduction],[LossSalaryDeduction],[WithoutPayLeaveDeduction],[LunchDeduction],[OtherDeduction],[OtherDeduction2],[OtherDeduction3],[OtherDeduction4],[OtherDeduction5],[OtherDeduction6],[OtherDeduction7],[OtherDeduction8],[OtherDeduction9],[OtherDeduction10],[AutoCalculation],[NoAttendanceCount] FROM [EmployeeSalarySetup] s left outer join (Select EmployeeID, max(JoiningDateTime) maxJoinDateTime From EmployeeData Where Active=1 group by EmployeeID) e on s.EmployeeID=e.EmployeeID left outer join EmployeeData ed on e.EmployeeID =ed.EmployeeID and e.maxJoinDateTime=ed.JoiningDateTime WHERE Active=1"

        LoadDataP(SqlText)

        Me.WindowState = FormWindowState.Maximized

        ' Reads the header of the grid's first column, so the grid must have at least one column
        ' after LoadDataP. If that header is EmployeeID, the box reads "Search by - EmployeeID".
        GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(0).HeaderText



        ' These lookups fill ds rather than DSEmployeeSetup, so the clear-if-present step matters
        ' here on repeated loads.
        SqlText = "SELECT Distinct HRStatus FROM EmployeeData"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If (ds.Tables("HRStatus")) IsNot Nothing Then
            ds.Tables("HRStatus").Clear()
        End If
        da.Fill(ds, "HRStatus")

        ' As with the employee list, an empty result leaves the combo unbound.
        If ds.Tables("HRStatus").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxHRStatus, ds.Tables("HRStatus"), "HRStatus", "HRStatus")
        End If

        SqlText = "SELECT Distinct EmployeePosition FROM EmployeeData"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If (ds.Tables("EmployeePosition")) IsNot Nothing Then
            ds.Tables("EmployeePosition").Clear()
        End If
        da.Fill(ds, "EmployeePosition")

        If ds.Tables("EmployeePosition").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxEmployeePosition, ds.Tables("EmployeePosition"), "EmployeePosition", "EmployeePosition")
        End If

        ' Only active auto-calculation settings are offered. Unlike the earlier combos, there is
        ' no row-count check, so the combo is bound even when the table is empty.
        SqlText = "Select SalaryAutoCalculation from EmployeeSalaryAutoCalculationSetting Where Active=1"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If (DSEmployeeSetup.Tables("SalaryAutoCalculation")) IsNot Nothing Then
            DSEmployeeSetup.Tables("SalaryAutoCalculation").Clear()
        End If
        da.Fill(DSEmployeeSetup, "SalaryAutoCalculation")
        PopulateComboV2(ComboBoxAutoCalculation, DSEmployeeSetup.Tables("SalaryAutoCalculation"), "SalaryAutoCalculation", "SalaryAutoCalculation")

        ' Runs the same query again into a separate table, so ComboBoxAutoCalculationRule gets its
        ' own copy of the rows instead of sharing the table bound to ComboBoxAutoCalculation.
        SqlText = "Select SalaryAutoCalculation from EmployeeSalaryAutoCalculationSetting Where Active=1"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If (DSEmployeeSetup.Tables("SalaryAutoCalculationHRStatus")) IsNot Nothing Then
            DSEmployeeSetup.Tables("SalaryAutoCalculationHRStatus").Clear()
        End If
        da.Fill(DSEmployeeSetup, "SalaryAutoCalculationHRStatus")
        PopulateComboV2(ComboBoxAutoCalculationRule, DSEmployeeSetup.Tables("SalaryAutoCalculationHRStatus"), "SalaryAutoCalculation", "SalaryAutoCalculation")


        ' Moves the cursor to the employee picker once all lists and the grid are filled.
        ComboBoxEmployeeID.Focus()

    End Sub

End Class
