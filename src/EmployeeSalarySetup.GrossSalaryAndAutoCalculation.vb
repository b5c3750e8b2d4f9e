' Drives the salary setup form, covering employee lookup, grid filtering and the split of a gross
' salary into its parts. After the Shown event sets FormShown, any change to the employee ID loads
' that employee's name and position and hands a salary query to LoadDataP. Clicking a row header
' puts an ID into the combo box, and double-clicking the grid clears it, so both paths go through
' the same TextChanged handler. Clicking a cell chooses the column that the search box filters on.
' Editing a component box recomputes the displayed gross salary, and typing a gross amount splits
' it by the selected scheme; those writes fire the component handlers again.
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing runs until FormShown becomes 1 in the Shown handler, so text set while the form is
    ''' still being built starts no queries. Both labels are cleared first so that an ID with no
    ''' active employee row shows blanks instead of the previous employee's details.
    ''' </summary>
    Private Sub ComboBoxEmployeeID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEmployeeID.TextChanged
        If FormShown = 0 Then Exit Sub
        LabelEmployeeName.Text = ""
        LabelEmployeePosition.Text = ""

        If ComboBoxEmployeeID.Text <> "" Then

            ' Picks the newest active employment row by JoiningDateTime. MemberName is coalesced
            ' to an empty string so the label never receives a null name. OleDb binds "?"
            ' placeholders by position, so the parameter name added below is only a label.
            SqlText = "Select top 1 *,coalesce((Select top 1 MemberName from Members Where LoginName=EmployeeID),'') as MemberName from EmployeeData Where EmployeeID=? and Active=1 Order by JoiningDateTime desc"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@EmployeeID", ComboBoxEmployeeID.Text)
            da.SelectCommand = cmd
            ' Clearing the cached table before Fill ensures Rows(0) holds this lookup's result and
            ' not a row left over from an earlier employee.
            If Not DSEmployeeSetup.Tables("EmployeeDetails") Is Nothing Then
                DSEmployeeSetup.Tables("EmployeeDetails").Clear()
            End If
            da.Fill(DSEmployeeSetup, "EmployeeDetails")
            If DSEmployeeSetup.Tables("EmployeeDetails").Rows.Count > 0 Then
                LabelEmployeeName.Text = DSEmployeeSetup.Tables("EmployeeDetails").Rows(0)("MemberName")
                LabelEmployeePosition.Text = DSEmployeeSetup.Tables("EmployeeDetails").Rows(0)("EmployeePosition")
                ' The salary grid is refreshed only when an active employee row was found. The
                ' derived table takes each active employee's latest JoiningDateTime and joins back
                ' to that single employment row. The left outer joins keep salary rows that have
                ' no active employment record, with the employee columns left null. The ID is
                ' trimmed and its single quotes are doubled before it goes into the literal.
                SqlText = "SELECT s.[EmployeeID],coalesce((Select top 1 MemberName from Members Where LoginName=s.EmployeeID),'') as EmployeeName,EmployeePosition,HRStatus,DepartmentName,SectionName,Line,JobID,coalesce(OTRate,0) as OTRate, coalesce(ExtraOTRate,0) as ExtraOTRate, s.[GrossSalary],[Honorium],[BasicSalary],[HouseRent],[ConvAllowance],[MedicalAllowance],[FoodAllowance],[DearnessAllowance],[EntertainmentAllowance], [TravelAllowance], [FestivalBonus],[PFContribution],[PPay],[Arrear],[AttendanceBonus],[WeekendDutyRate],[HolidayDutyRate],[NoWorkRate],[LeaveRate],[TiffinAndNightAllowance],[LunchAllowance],[ShiftAllowance],[LossTimeOTRate],[ProductionRate],[ProductionBonus],[GainSalary],[OtherAllowance],[OtherAllowance2],[OtherAllowance3],[OtherAllowance4],[OtherAllowance5],[OtherAllowance6],[OtherAllowance7],[OtherAllowance8],[OtherAllowance9],[OtherAllowance10],[OtherAllowance11],[OTRate],[Advance],[AIT],[Tax],[AbsentFineRate],[PFContributionBoth],[WellfareFund],[GroupInsurance],[StampDeduction],[LossSalaryDeduction],[WithoutPayLeaveDeduction],[LunchDeduction],[OtherDeduction],[OtherDeduction2],[OtherDeduction3],[OtherDeduction4],[OtherDeduction5],[OtherDeduction6],[OtherDeduction7],[OtherDeduction8],[OtherDeduction9],[OtherDeduction10],[AutoCalculation],[NoAttendanceCount] FROM [EmployeeSalarySetup] as S left outer join (select EmployeeID, Max(JoiningDateTime) as MaxJoiningDateTime from EmployeeData Where Active=1 group by EmployeeID) as ED on S.EmployeeID=ED.EmployeeID left outer join EmployeeData E on ED.EmployeeID=E.EmployeeID and ED.MaxJoiningDateTime=E.JoiningDateTime and Active=1 WHERE s.[EmployeeID] = '" & Replace(Trim(ComboBoxEmployeeID.Text), "'", "''") & "'"
                LoadDataP(SqlText)
            End If
        Else
            ' An empty ID drops the WHERE filter, so every salary setup row is listed.
            SqlText = "SELECT s.[EmployeeID],coalesce((Select top 1 MemberName from Members Where LoginName=s.EmployeeID),'') as EmployeeName,EmployeePosition,HRStatus,DepartmentName,SectionName,Line,JobID,coalesce(OTRate,0) as OTRate, coalesce(ExtraOTRate,0) as ExtraOTRate, s.[GrossSalary],[Honorium],[BasicSalary],[HouseRent],[ConvAllowance],[MedicalAllowance],[FoodAllowance],[DearnessAllowance],[EntertainmentAllowance], [TravelAllowance], [FestivalBonus],[PFContribution],[PPay],[Arrear],[AttendanceBonus],[WeekendDutyRate],[HolidayDutyRate],[NoWorkRate],[LeaveRate],[TiffinAndNightAllowance],[LunchAllowance],[ShiftAllowance],[LossTimeOTRate],[ProductionRate],[ProductionBonus],[GainSalary],[OtherAllowance],[OtherAllowance2],[OtherAllowance3],[OtherAllowance4],[OtherAllowance5],[OtherAllowance6],[OtherAllowance7],[OtherAllowance8],[OtherAllowance9],[OtherAllowance10],[OtherAllowance11],[OTRate],[Advance],[AIT],[Tax],[AbsentFineRate],[PFContributionBoth],[WellfareFund],[GroupInsurance],[StampDeduction],[LossSalaryDeduction],[WithoutPayLeaveDeduction],[LunchDeduction],[OtherDeduction],[OtherDeduction2],[OtherDeduction3],[OtherDeduction4],[OtherDeduction5],[OtherDeduction6],[OtherDeduction7],[OtherDeduction8],[OtherDeduction9],[OtherDeduction10],[AutoCalculation],[NoAttendanceCount] FROM [EmployeeSalarySetup] as S left outer join (select EmployeeID, Max(JoiningDateTime) as MaxJoiningDateTime from EmployeeData Where Active=1 group by EmployeeID) as ED on S.EmployeeID=ED.EmployeeID left outer join EmployeeData E on ED.EmployeeID=E.EmployeeID and ED.MaxJoiningDateTime=E.JoiningDateTime and Active=1"
            LoadDataP(SqlText)
        End If




    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        ' Clearing the ID runs the TextChanged handler, which reloads the full, unfiltered list.
        ComboBoxEmployeeID.Text = ""
    End Sub
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick


    End Sub

    ''' <summary>
    ''' Hides every grid row whose value in the column chosen by CellClick (col) does not contain
    ''' the search text. Matching ignores case.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim rowLoop As Integer
        Dim cellLoop As String

        ' Uppercasing both sides and wrapping the text in "*" turns the search into a
        ' case-insensitive substring match. For example, "ab" becomes "*AB*", which matches a cell
        ' holding "xAbc". Because Like reads "?", "#" and "[" as pattern characters, those symbols
        ' are not matched literally. An empty search gives "**", which shows every row again.
        cellLoop = "*" + CStr(TextBoxSearchValue.Text.ToUpper()) + "*"
        ' DataGridView refuses to hide the row that holds the current cell, so the current cell is
        ' cleared before any row is made invisible.
        DataGridView1.CurrentCell = Nothing
        Try
            For rowLoop = 0 To DataGridView1.Rows.Count - 1
                ' The new-row placeholder cannot be hidden, so it is skipped.
                If DataGridView1.Rows(rowLoop).IsNewRow Then Continue For
                ' Convert.ToString turns a null or DBNull cell into an empty string, so such cells
                ' match only an empty search.
                DataGridView1.Rows(rowLoop).Visible = IIf(Convert.ToString(DataGridView1(col, rowLoop).Value).ToUpper() Like cellLoop, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try

    End Sub



    ''' <summary>
    ''' Clicks on the column header row (index -1) are ignored. A click on the row header column
    ''' (column -1) keeps the previous search column.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub

        If e.ColumnIndex <> -1 Then

            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
        End If

    End Sub

    ''' <summary>
    ''' Gross is only the sum of basic, house rent, conveyance, medical and food. Val reads the
    ''' leading number of each box and gives 0 for empty or non-numeric text. For example, 6000 +
    ''' 3000 + 400 + 600 + 0 = 10000. With Deduction fixed at 0, nothing is subtracted.
    ''' </summary>
    Private Sub SetGrossSalary()
        Dim Total As Double = Val(TextBoxBasicSalary.Text) + Val(TextBoxHouseRent.Text) + Val(TextBoxConvAllowance.Text) + Val(TextBoxMedicalAllowance.Text) + Val(TextBoxFoodAllowance.Text)
        Dim Deduction As Double = 0
        TextBoxGrossSalary.Text = Total - Deduction

    End Sub
    ''' <summary>
    ''' This handler and the ones below only call SetGrossSalary. For boxes outside the five summed
    ''' components, such as honorium, OT rates and deductions, an edit just recomputes the same
    ''' total.
    ''' </summary>
    Private Sub TextBoxHonorium_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHonorium.TextChanged
        SetGrossSalary()
    End Sub
    Private Sub TextBoxBasicSalary_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxBasicSalary.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxHouseRent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHouseRent.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxConvAllowance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxConvAllowance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxMedicalAllowance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMedicalAllowance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxDearnessAllowance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDearnessAllowance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxEntertainmentAllowance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEntertainmentAllowance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxTravelAllowance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTravelAllowance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxFestivalBonus_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFestivalBonus.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxPFContribution_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPFContribution.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxPPay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPPay.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxArrear_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxArrear.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance2.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance3.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance4.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance5.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance6.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance7.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance8.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance9.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance10.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherAllowance11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherAllowance11.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOTRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOTRate.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxExtraOTRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxExtraOTRate.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxAdvance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxAdvance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxAIT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxAIT.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTax.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxPFContributionBoth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPFContributionBoth.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxWellfareFund_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWellfareFund.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxGroupInsurance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGroupInsurance.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction2.TextChanged
        SetGrossSalary()

    End Sub

    Private Sub TextBoxOtherDeduction3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction3.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction4.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction5.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction6.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction7.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction8.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction9.TextChanged
        SetGrossSalary()
    End Sub

    Private Sub TextBoxOtherDeduction10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherDeduction10.TextChanged
        SetGrossSalary()
    End Sub

    ''' <summary>
    ''' Chooses the split scheme by the combo box's exact text and runs on every keystroke in the
    ''' gross entry box. The three "(GS-M-T-F)/1.5" variants share one method. Empty or unrecognised
    ''' text falls back to B60H30M6T4. Every component the chosen method writes fires its own
    ''' TextChanged handler and therefore SetGrossSalary.
    ''' </summary>
    Private Sub TextBoxGrossSalaryEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGrossSalaryEntry.TextChanged
        If ComboBoxAutoCalculation.Text = "B60H30M6T4" Then
            B60H30M6T4()
        ElseIf ComboBoxAutoCalculation.Text = "B60H30M6T4OT" Then
            B60H30M6T4OT()
        ElseIf ComboBoxAutoCalculation.Text = "(GS-M-T-F)/1.5" Then
            GS_M_T_F_Div_1P5()
        ElseIf ComboBoxAutoCalculation.Text = "((GS-M-T-F)/1.5)OT0" Then
            GS_M_T_F_Div_1P5()
        ElseIf ComboBoxAutoCalculation.Text = "(GS-M-T-F)/1.5_STAFF" Then
            GS_M_T_F_Div_1P5()
        ElseIf ComboBoxAutoCalculation.Text = "GOVT_DAILY_BASIS" Then
            GOVT_DAILY_BASIS()
        Else
            B60H30M6T4()
        End If

    End Sub

    Private Sub TextBoxFoodAllowance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFoodAllowance.TextChanged
        SetGrossSalary()

    End Sub

    ''' <summary>
    ''' Zeroing the five components makes SetGrossSalary show 0. Only after that is the entered
    ''' amount copied into the gross box, so the order matters: setting gross first would let the
    ''' zero writes overwrite it.
    ''' </summary>
    Private Sub GOVT_DAILY_BASIS()
        TextBoxBasicSalary.Text = 0
        TextBoxHouseRent.Text = 0
        TextBoxMedicalAllowance.Text = 0
        TextBoxConvAllowance.Text = 0
        TextBoxFoodAllowance.Text = 0
        TextBoxGrossSalary.Text = TextBoxGrossSalaryEntry.Text
        ' The attendance bonus and absent fine rate take the same figure as the gross salary.
        TextBoxAttendanceBonus.Text = TextBoxGrossSalary.Text()
        TextBoxAbsentFineRate.Text = TextBoxGrossSalary.Text


    End Sub

    ''' <summary>
    ''' Subtracts fixed medical 600, conveyance 350 and food 900 (1850 in total) from the entered
    ''' gross. Basic is the remainder divided by 1.5, and house rent is half of basic. Any rounding
    ''' gap is then added to house rent so that the parts sum exactly to the entry.
    ''' </summary>
    Private Sub GS_M_T_F_Div_1P5()
        TextBoxMedicalAllowance.Text = 600
        TextBoxConvAllowance.Text = 350
        TextBoxFoodAllowance.Text = 900
        ' Math.Round rounds halves to the nearest even number. For a gross of 10000, (10000 -
        ' 1850) / 1.5 = 5433.33 becomes 5433, and house rent 2716.5 becomes 2716.
        TextBoxBasicSalary.Text = Math.Round((Val(TextBoxGrossSalaryEntry.Text) - 1850) / 1.5, 0)
        TextBoxHouseRent.Text = Math.Round(Val(TextBoxBasicSalary.Text) / 2, 0)
        SetGrossSalary()
        ' Continuing the example, the sum is 5433 + 2716 + 600 + 350 + 900 = 9999. The gap of 1
        ' lifts house rent to 2717. That write fires SetGrossSalary again, so the gross box shows
        ' 10000.
        If Val(TextBoxGrossSalaryEntry.Text) <> Val(TextBoxGrossSalary.Text) Then
            TextBoxHouseRent.Text = Val(TextBoxHouseRent.Text) + (Val(TextBoxGrossSalaryEntry.Text) - Val(TextBoxGrossSalary.Text))
        End If

    End Sub

    ''' <summary>
    ''' Splits the entered gross into basic 60%, house rent 30%, medical 6% and conveyance 4%, each
    ''' rounded on its own. For example, 10000 gives 6000, 3000, 600 and 400. Food is set to 0,
    ''' which clears any fixed food value left by the 1.5 scheme.
    ''' </summary>
    Private Sub B60H30M6T4()
        TextBoxBasicSalary.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.6, 0)
        TextBoxHouseRent.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.3, 0)
        TextBoxMedicalAllowance.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.06, 0)
        TextBoxConvAllowance.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.04, 0)
        TextBoxFoodAllowance.Text = 0
    End Sub
    ''' <summary>
    ''' Writes exactly the same components as B60H30M6T4. The two schemes differ only in the combo
    ''' box text stored with the record.
    ''' </summary>
    Private Sub B60H30M6T4OT()
        TextBoxBasicSalary.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.6, 0)
        TextBoxHouseRent.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.3, 0)
        TextBoxMedicalAllowance.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.06, 0)
        TextBoxConvAllowance.Text = Math.Round(Val(TextBoxGrossSalaryEntry.Text) * 0.04, 0)
        TextBoxFoodAllowance.Text = 0
    End Sub

    ''' <summary>
    ''' Shows the descriptive name stored for the selected scheme, with single quotes in the scheme
    ''' code doubled. Changing the scheme does not re-split the salary until the gross entry text
    ''' changes again.
    ''' </summary>
    Private Sub ComboBoxAutoCalculation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAutoCalculation.SelectedIndexChanged

        LabelSalaryAutoCalculationName.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeSalaryAutoCalculationSetting", "SalaryAutoCalculationName", "Select top 1 SalaryAutoCalculationName from EmployeeSalaryAutoCalculationSetting Where SalaryAutoCalculation='" + Replace(ComboBoxAutoCalculation.Text, "'", "''") + "'")

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' Column 0 is s.EmployeeID in the grid query. Copying it into the combo box runs its
        ' TextChanged handler, which loads that employee's labels and salary row.
        ComboBoxEmployeeID.Text = DataGridView1.Item(0, e.RowIndex).Value
    End Sub

    Private Sub EmployeeSalarySetup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Opens the gate checked at the start of ComboBoxEmployeeID_TextChanged, so employee
        ' lookups run only once the form is on screen.
        FormShown = 1
    End Sub
End Class
