' Partial Windows Forms form that declares a grid, a receive-date picker, a save button and an
' invoice label as event-raising controls, plus integer and combo box fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Airline_Payment_Collection_MailParcel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Private, unlike the other controls, so only code inside this class can reach the grid or
    ''' handle its events.
    ''' </summary>
    Private WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePickerReceiveDate As DateTimePicker
    Friend WithEvents btnSave As Button
    Friend WithEvents LabelInvoiceNumber As Label

    ''' <summary>
    ''' Class-level Dim fields are private; the integers start at zero and cbo is Nothing until
    ''' assigned.
    ''' </summary>
    Dim Checker As Integer
    Dim cbo As ComboBox
    Dim col As Integer

    Dim frmshown As Integer

End Class
