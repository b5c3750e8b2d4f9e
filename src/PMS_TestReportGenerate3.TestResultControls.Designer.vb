Partial Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRegular As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTrackTestImages As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonSymbol As System.Windows.Forms.Button
    Friend WithEvents ButtonClearAllResults As System.Windows.Forms.Button
    Friend WithEvents ButtonReportFooters As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTestPrinted As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxSpellCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LabelStudyName1 As System.Windows.Forms.Label
    Friend WithEvents LabelComments As System.Windows.Forms.Label
    Friend WithEvents LabelFindings As System.Windows.Forms.Label
    Friend WithEvents CheckBoxBoldText As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBoxComments As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxDose1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxStudyName1 As System.Windows.Forms.RichTextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RichTextBoxFindings As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBoxDose2 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTrackImages As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBoxFortmat As System.Windows.Forms.GroupBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CheckBoxChart As System.Windows.Forms.CheckBox
    Friend WithEvents LabelUnselectAll As System.Windows.Forms.Label
    Friend WithEvents TextBoxLabID As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelSample As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxSample As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBoxIsComplicacy As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxComplicacy As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxIsCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIsReprocessed As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxAdvice As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
