Partial Class EmployeeData
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ButtonLeaveAllocationForAll As Button
    Friend WithEvents TextBoxRosterType As TextBox
    Friend WithEvents DateTimePickerRosterDate As DateTimePicker
    Friend WithEvents LabelUnselectAll As Label
    Friend WithEvents LabelSelectAl As Label
    Friend WithEvents GroupBoxRoster As GroupBox
    Friend WithEvents GroupBoxFilter As GroupBox
    Friend WithEvents ButtonSalarySetup As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents ComboBoxFormat As ComboBox
    Friend WithEvents ButtonSearchRoster As Button
    Friend WithEvents Checked As DataGridViewCheckBoxColumn
    Friend WithEvents EmployeeID As DataGridViewTextBoxColumn
    Friend WithEvents Active As DataGridViewCheckBoxColumn
    Friend WithEvents EmployeeName As DataGridViewTextBoxColumn
    Friend WithEvents JobID As DataGridViewTextBoxColumn
    Friend WithEvents OT As DataGridViewCheckBoxColumn
    Friend WithEvents JoiningDateTime As DataGridViewTextBoxColumn
    Friend WithEvents GrossSalary As DataGridViewTextBoxColumn
    Friend WithEvents SalaryGrade As DataGridViewTextBoxColumn
    Friend WithEvents HR_Status As DataGridViewTextBoxColumn
    Friend WithEvents EmployeePosition As DataGridViewTextBoxColumn
    Friend WithEvents Department As DataGridViewTextBoxColumn
    Friend WithEvents Section As DataGridViewTextBoxColumn
    Friend WithEvents Line As DataGridViewTextBoxColumn
    Friend WithEvents JobArea As DataGridViewTextBoxColumn
    Friend WithEvents BranchName As DataGridViewTextBoxColumn
    Friend WithEvents LastIncreamentDate As DataGridViewTextBoxColumn
    Friend WithEvents IncreamentAmount As DataGridViewTextBoxColumn
    Friend WithEvents NextIncreamentDate As DataGridViewTextBoxColumn
    Friend WithEvents DateTimePickerLunchTimeTo As DateTimePicker
    Friend WithEvents DateTimePickerLunchTimeFrom As DateTimePicker
    Friend WithEvents Label17 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents ButtonUpdateLunchTime As Button
    Friend WithEvents ButtonUpdateOT As Button
End Class
