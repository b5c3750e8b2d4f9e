Partial Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents LossTimeOTRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductionRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductionBonus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GainSalary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherAllowance11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExtraOTRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Advance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AbsentFineRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PFContributionBoth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WellfareFund As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupInsurance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StampDeduction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LossSalaryDeduction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WithoutPayLeaveDeduction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LunchDeduction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherDeduction10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AutoCalculation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoAttendanceCount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label44 As System.Windows.Forms.Label
End Class
