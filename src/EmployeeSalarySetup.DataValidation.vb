' Checks the salary-setup form's inputs before they are used. It first requires an employee ID. It
' then quietly rewrites every non-numeric amount box to 0. Finally it rejects a negative value in
' four core pay boxes, and a typed gross figure that differs from the gross box. The function
' stops at the first failure: it shows an error dialog, moves focus to the offending control and
' returns True, so a True result means the data was rejected.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.SqlClient

Partial Public Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True for invalid data. Each failure branch sets the function-name variable to True
    ''' and exits, and the final Return False is reached only when every check has passed.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' Trim makes an ID made only of spaces count as empty. Because this check exits first, a
        ' missing ID leaves every amount box with its raw text, unnormalised.
        If Trim(ComboBoxEmployeeID.Text) = "" Then
            MessageBox.Show("Provide ID", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ' Focus is set after the modal dialog closes, so the cursor lands on the field that
            ' needs correcting.
            ComboBoxEmployeeID.Focus()
            Exit Function
        End If
        ' control textboxes to handle nonnumeric.
        If Not IsNumeric(TextBoxHonorium.Text) Then
            ' This normalisation runs whether or not a later check fails, so the user sees the box
            ' change. IsNumeric rejects blank text, so an empty box becomes "0", as does text such
            ' as "abc". The integer 0 is converted to the string "0" when assigned to Text.
            TextBoxHonorium.Text = 0
        End If
        If Not IsNumeric(TextBoxBasicSalary.Text) Then
            TextBoxBasicSalary.Text = 0
        End If
        If Not IsNumeric(TextBoxHouseRent.Text) Then
            TextBoxHouseRent.Text = 0
        End If
        If Not IsNumeric(TextBoxConvAllowance.Text) Then
            TextBoxConvAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxMedicalAllowance.Text) Then
            TextBoxMedicalAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxFoodAllowance.Text) Then
            TextBoxFoodAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxDearnessAllowance.Text) Then
            TextBoxDearnessAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxEntertainmentAllowance.Text) Then
            TextBoxEntertainmentAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxTravelAllowance.Text) Then
            TextBoxTravelAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxFestivalBonus.Text) Then
            TextBoxFestivalBonus.Text = 0
        End If

        ' The same replace-with-zero rule continues for the contribution, rate and bonus boxes.
        ' None of these values is range-checked below.
        If Not IsNumeric(TextBoxPFContribution.Text) Then
            TextBoxPFContribution.Text = 0
        End If
        If Not IsNumeric(TextBoxPPay.Text) Then
            TextBoxPPay.Text = 0
        End If
        If Not IsNumeric(TextBoxArrear.Text) Then
            TextBoxArrear.Text = 0
        End If
        If Not IsNumeric(TextBoxAttendanceBonus.Text) Then
            TextBoxAttendanceBonus.Text = 0
        End If
        If Not IsNumeric(TextBoxWeekendDutyRate.Text) Then
            TextBoxWeekendDutyRate.Text = 0
        End If
        If Not IsNumeric(TextBoxHolidayDutyRate.Text) Then
            TextBoxHolidayDutyRate.Text = 0
        End If
        If Not IsNumeric(TextBoxNoWorkRate.Text) Then
            TextBoxNoWorkRate.Text = 0
        End If
        If Not IsNumeric(TextBoxLeaveRate.Text) Then
            TextBoxLeaveRate.Text = 0
        End If

        ' The allowance boxes, including the eleven numbered other-allowance boxes, get only this
        ' numeric normalisation.
        If Not IsNumeric(TextBoxTiffinAndNightAllowance.Text) Then
            TextBoxTiffinAndNightAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxLunchAllowance.Text) Then
            TextBoxLunchAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxShiftAllowance.Text) Then
            TextBoxShiftAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxLossTimeOTRate.Text) Then
            TextBoxLossTimeOTRate.Text = 0
        End If
        If Not IsNumeric(TextBoxProductionRate.Text) Then
            TextBoxProductionRate.Text = 0
        End If
        If Not IsNumeric(TextBoxProductionBonus.Text) Then
            TextBoxProductionBonus.Text = 0
        End If
        If Not IsNumeric(TextBoxGainSalary.Text) Then
            TextBoxGainSalary.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance.Text) Then
            TextBoxOtherAllowance.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance2.Text) Then
            TextBoxOtherAllowance2.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance3.Text) Then
            TextBoxOtherAllowance3.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance4.Text) Then
            TextBoxOtherAllowance4.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance5.Text) Then
            TextBoxOtherAllowance5.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance6.Text) Then
            TextBoxOtherAllowance6.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance7.Text) Then
            TextBoxOtherAllowance7.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance8.Text) Then
            TextBoxOtherAllowance8.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance9.Text) Then
            TextBoxOtherAllowance9.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance10.Text) Then
            TextBoxOtherAllowance10.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherAllowance11.Text) Then
            TextBoxOtherAllowance11.Text = 0
        End If
        ' The overtime rates and the tax and deduction-related boxes below are normalised the same
        ' way. A negative value in any of them still passes, because the sign checks further down
        ' cover only four boxes.
        If Not IsNumeric(TextBoxOTRate.Text) Then
            TextBoxOTRate.Text = 0
        End If
        If Not IsNumeric(TextBoxExtraOTRate.Text) Then
            TextBoxExtraOTRate.Text = 0
        End If
        If Not IsNumeric(TextBoxAdvance.Text) Then
            TextBoxAdvance.Text = 0
        End If
        If Not IsNumeric(TextBoxAIT.Text) Then
            TextBoxAIT.Text = 0
        End If
        If Not IsNumeric(TextBoxTax.Text) Then
            TextBoxTax.Text = 0
        End If
        If Not IsNumeric(TextBoxAbsentFineRate.Text) Then
            TextBoxAbsentFineRate.Text = 0
        End If
        If Not IsNumeric(TextBoxPFContributionBoth.Text) Then
            TextBoxPFContributionBoth.Text = 0
        End If
        If Not IsNumeric(TextBoxWellfareFund.Text) Then
            TextBoxWellfareFund.Text = 0
        End If
        If Not IsNumeric(TextBoxGroupInsurance.Text) Then
            TextBoxGroupInsurance.Text = 0
        End If
        If Not IsNumeric(TextBoxStampDeduction.Text) Then
            TextBoxStampDeduction.Text = 0
        End If
        If Not IsNumeric(TextBoxLossSalaryDeduction.Text) Then
            TextBoxLossSalaryDeduction.Text = 0
        End If
        If Not IsNumeric(TextBoxWithoutPayLeaveDeduction.Text) Then
            TextBoxWithoutPayLeaveDeduction.Text = 0
        End If
        If Not IsNumeric(TextBoxLunchDeduction.Text) Then
            TextBoxLunchDeduction.Text = 0
        End If

        ' The ten numbered other-deduction boxes finish the normalisation pass. After this point
        ' every listed box holds text that IsNumeric accepts.
        If Not IsNumeric(TextBoxOtherDeduction.Text) Then
            TextBoxOtherDeduction.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction2.Text) Then
            TextBoxOtherDeduction2.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction3.Text) Then
            TextBoxOtherDeduction3.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction4.Text) Then
            TextBoxOtherDeduction4.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction5.Text) Then
            TextBoxOtherDeduction5.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction6.Text) Then
            TextBoxOtherDeduction6.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction7.Text) Then
            TextBoxOtherDeduction7.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction8.Text) Then
            TextBoxOtherDeduction8.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction9.Text) Then
            TextBoxOtherDeduction9.Text = 0
        End If
        If Not IsNumeric(TextBoxOtherDeduction10.Text) Then
            TextBoxOtherDeduction10.Text = 0
        End If

        ' Only basic salary, house rent, food and conveyance are tested for negatives, in that
        ' order, so with several bad values the first in this order is reported. Val reads the
        ' leading number from the text: "-500" gives -500 and is rejected, while "0" passes.
        If Val(TextBoxBasicSalary.Text) < 0 Then
            MessageBox.Show("Check Basic Salary", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxBasicSalary.Focus()
            Exit Function
        End If
        If Val(TextBoxHouseRent.Text) < 0 Then
            MessageBox.Show("Check House Rent", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxHouseRent.Focus()
            Exit Function
        End If
        If Val(TextBoxFoodAllowance.Text) < 0 Then
            MessageBox.Show("Check Food Allowance", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxFoodAllowance.Focus()
            Exit Function
        End If
        If Val(TextBoxConvAllowance.Text) < 0 Then
            MessageBox.Show("Check Conv. Allowance", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxConvAllowance.Focus()
            Exit Function
        End If
        ' A blank entry box skips the gross comparison entirely, so entering a gross figure is
        ' optional. When a figure is given, it must numerically match the gross box. For example,
        ' "15000" and "15000.00" both give 15000 and pass. Val stops at the first character it
        ' cannot read, so "15,000" gives 15.
        If TextBoxGrossSalaryEntry.Text <> "" Then
            ' TextBoxGrossSalary is not normalised in this function. If it is blank, Val returns
            ' 0, and any nonzero typed entry is reported as a mismatch.
            If Val(TextBoxGrossSalaryEntry.Text) <> Val(TextBoxGrossSalary.Text) Then
                MessageBox.Show("Gross Salary Calculation Mismatch.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                NotValidData = True
                TextBoxGrossSalaryEntry.Focus()
                Exit Function
            End If
        End If

        ' All checks passed. The zero replacements made above remain in the boxes for whatever
        ' reads them next.
        Return False
    End Function
End Class
