<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_Claims
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without an initializer, so it stays Nothing until something assigns it. Check it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field binds its Handles clauses to whatever instance the field currently
    ''' holds. Assigning a new control moves those handlers to it and detaches them from the old
    ''' one. Until assigned, a field is Nothing.
    ''' </summary>
    Friend WithEvents TextBoxServiceTypeAmount As TextBox
    Friend WithEvents CheckBoxDoubleReceipt As CheckBox
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' Friend scope lets any code in the same assembly read or change these controls directly, not
    ''' only this form.
    ''' </summary>
    Friend WithEvents TextBoxMaxDiscountLimit As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBoxDiscountPercent As TextBox
    Friend WithEvents DataGridView2 As DataGridView
    ''' <summary>
    ''' A column is tied to a grid by being added to it, not by this declaration. One column
    ''' instance can belong to at most one DataGridView at a time, so two grids need separate column
    ''' objects.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents LabelDue As Label
    ''' <summary>
    ''' CalendarColumn is declared elsewhere. Its fields start as Nothing like the
    ''' DataGridViewTextBoxColumn fields around them.
    ''' </summary>
    Friend WithEvents PaymentOn As CalendarColumn
    Friend WithEvents PaymentTime As DataGridViewTextBoxColumn
    Friend WithEvents PaymentAmount As DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxHideReferby As CheckBox
    Friend WithEvents CheckBoxPad As CheckBox
    Friend WithEvents CheckBoxPOSPrint As CheckBox
    Friend WithEvents CheckBoxGovtFormat As CheckBox
    Friend WithEvents LabelHealthCard As Label
    Friend WithEvents LabelCareOf As Label
    Friend WithEvents TextBoxCareOf As TextBox
    Friend WithEvents TextBoxNote As TextBox
    Friend WithEvents Label23 As Label
    ''' <summary>
    ''' A DataGridView field does nothing on its own; its columns and rows come from what is added
    ''' to it after construction.
    ''' </summary>
    Friend WithEvents DataGridViewRegistrationPayment As DataGridView
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents CheckBoxReportDelivery As CheckBox
    Friend WithEvents DateTimePickerReportDeliveryTime As DateTimePicker
    Friend WithEvents DateTimePickerReportDeliveryDate As DateTimePicker
    Friend WithEvents TextBoxRoomNumber As TextBox
    Friend WithEvents Label28 As Label
    ''' <summary>
    ''' DataGridViewClaims and the four Claim-named columns after it sit side by side, but nothing
    ''' in these declarations links them.
    ''' </summary>
    Friend WithEvents DataGridViewClaims As DataGridView
    Friend WithEvents ClaimDate As CalendarColumn
    Friend WithEvents ClaimServiceType As DataGridViewTextBoxColumn
    Friend WithEvents ClaimAmount As DataGridViewTextBoxColumn
    Friend WithEvents ClaimNote As DataGridViewTextBoxColumn
    Friend WithEvents ServiceType As DataGridViewTextBoxColumn
    Friend WithEvents ServiceQuantity As DataGridViewTextBoxColumn
    Friend WithEvents Bill As DataGridViewTextBoxColumn
    Friend WithEvents PreviousDiscount As DataGridViewTextBoxColumn
    Friend WithEvents Discount As DataGridViewTextBoxColumn
    Friend WithEvents Paid As DataGridViewTextBoxColumn
    Friend WithEvents DuePayment As DataGridViewTextBoxColumn
    Friend WithEvents Claim As DataGridViewTextBoxColumn
    Friend WithEvents DiscountPercentLimit As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the last control field.
    ''' </summary>
    Friend WithEvents GivenDiscountPercent As DataGridViewTextBoxColumn

#Region "Form State"

#End Region

End Class
