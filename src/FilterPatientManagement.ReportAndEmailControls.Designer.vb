Partial Class FilterPatientManagement
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxItemName As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSupplier As System.Windows.Forms.Label
    Friend WithEvents ComboBoxParty As System.Windows.Forms.ComboBox
    Friend WithEvents LabelItemCodeNew As System.Windows.Forms.Label
    Friend WithEvents LabelUser As System.Windows.Forms.Label
    Friend WithEvents LabelTest As System.Windows.Forms.Label
    Friend WithEvents LabelPatientReferredBy As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientReferredBy As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxSummary As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxSendEmailSetting As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonEmailSave As System.Windows.Forms.Button
    Friend WithEvents CheckBoxAutoSend As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSendEmail As System.Windows.Forms.Button
    Friend WithEvents LabelEmailTo As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmailTo As System.Windows.Forms.TextBox
    Friend WithEvents LabelSendingTime As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerEmailSendingTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimerEmailSend As System.Windows.Forms.Timer
    Friend WithEvents ReportName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportOrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMail As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxAllUser As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQueryTimeOut As System.Windows.Forms.TextBox
End Class
