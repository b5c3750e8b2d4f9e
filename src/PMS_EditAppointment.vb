<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_EditAppointment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents ComboBoxPatientType As ComboBox
    Friend WithEvents ButtonUpdatePatientType As Button
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents ComboBoxPaymentType As ComboBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents TextBoxPaymentDetails As TextBox
    Friend WithEvents TextBoxTransactionID As TextBox
    Friend WithEvents Jobtype As DataGridViewTextBoxColumn
    Friend WithEvents Description As DataGridViewTextBoxColumn
    Friend WithEvents ServiceType1 As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents ItemDiscountAmount As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The unqualified CalendarColumn resolves to AlnoLia.CalendarColumn because this class is
    ''' inside the AlnoLia namespace. It is the same type as CalendarColumn1 and CalendarColumn2.
    ''' </summary>
    Friend WithEvents AppointmentDate As CalendarColumn
    Friend WithEvents AppointmentTime As DataGridViewTextBoxColumn
    Friend WithEvents ServiceCode As DataGridViewTextBoxColumn
    Friend WithEvents SupportingItemParent As DataGridViewTextBoxColumn
    Friend WithEvents ButtonVoid As Button
    Friend WithEvents ButtonShowReceipt As Button
    Friend WithEvents Label42 As Label

End Class
