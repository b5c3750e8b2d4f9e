<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_ItemReceive
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so methods elsewhere in the partial class can
    ''' bind to its events with a Handles clause. Assigning a different instance to the field moves
    ''' those handlers from the old control to the new one, and the field stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LabelGRN As System.Windows.Forms.Label
    Friend WithEvents ButtonSearchPurchaseOrder As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Value on DTPTo and DTPFrom is always a DateTime and is never empty, and these declarations
    ''' set no ordering between the two pickers.
    ''' </summary>
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLoadFinalInvoice As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonRequisitionNo As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelVerifiedBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxVerifiedBy As System.Windows.Forms.TextBox
    Friend WithEvents LabelApprovedBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents ButtonItemLedger As System.Windows.Forms.Button
    ''' <summary>
    ''' Checked on CheckBoxSummary is a plain Boolean unless ThreeState is turned on, in which case
    ''' CheckState carries the third, indeterminate value.
    ''' </summary>
    Friend WithEvents CheckBoxSummary As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonItemLedgerByGroup As System.Windows.Forms.Button
    Friend WithEvents ButtonPOStatus As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBoxCharges and the TextBoxInc_ boxes expose their contents only as a String through
    ''' Text, so any arithmetic over them needs a parse step that copes with empty or non-numeric
    ''' text.
    ''' </summary>
    Friend WithEvents TextBoxCharges As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_Custom As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_Port As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_Misc As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInc_Bank As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_Transport As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_CNF As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_Freight As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_Rework As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInc_Insurance As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInc_LCCom As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' When no entry is chosen, ComboBoxPurchaseType reports SelectedIndex -1 and SelectedItem
    ''' Nothing, so reads of the choice must allow for that case.
    ''' </summary>
    Friend WithEvents ComboBoxPurchaseType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxLCNo As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBoxForeignCurrency follows the same rule: with nothing selected, SelectedIndex is -1
    ''' and SelectedItem is Nothing.
    ''' </summary>
    Friend WithEvents ComboBoxForeignCurrency As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Like the charge boxes, TextBoxConversionRate yields a String that must be parsed before it
    ''' enters any calculation. An empty box gives no number at all, and a parsed zero needs its own
    ''' handling wherever the rate is used as a divisor.
    ''' </summary>
    Friend WithEvents TextBoxConversionRate As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label

    ''' <summary>
    ''' foundRows starts as Nothing, not as an empty array. Code that reads it before anything
    ''' assigns it has to test for Nothing before using Length or indexing into it.
    ''' </summary>
    Private foundRows() As DataRow

End Class
