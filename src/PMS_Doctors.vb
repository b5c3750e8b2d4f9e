' Declares a Windows Forms window's controls and shared state: grid columns (all text except one
' checkbox column), three buttons, a save-file dialog and a rich text box, plus a few private
' values that the form's other members can read and update. Because the controls are WithEvents
' fields, any Handles clause in the class can bind to their events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_Doctors
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As WithEvents fields, assigning a new object to any of these moves every Handles-bound
    ''' handler from the old object to the new one.
    ''' </summary>
    Friend WithEvents Fee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressZipcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressCountry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telephone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Web1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceAvailableDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOCTOR_REFERENCE_FEE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoctorActive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShowInMobileApp As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only checkbox column here, so its cells show as check boxes rather than editable
    ''' text.
    ''' </summary>
    Friend WithEvents Surgeon As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Marketing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoctorDesignation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppointmentMaxLimitPerDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppointmentMaxLimitPerDayMobileApp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsDiagnosticReportSupervisor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiagnosticReportFooter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonReportFooters As System.Windows.Forms.Button
    Friend WithEvents ButtonDownloadHeaderImage As System.Windows.Forms.Button
    Friend WithEvents ButtonDownloadFooterImage As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RichTextBoxReportFooter As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Class-level Dim fields are Private to this class, and until assigned, the DataSet and String
    ''' fields hold Nothing.
    ''' </summary>
    Dim CompanyDS As DataSet
    Dim SearchValue As String
    ''' <summary>
    ''' Checker and col, like formStatus below, read as 0 until some code assigns them.
    ''' </summary>
    Dim Checker As Integer
    Dim cbo As System.Windows.Forms.ComboBox
    Dim col As Integer
    Dim AvaliableTestDays As String

    ''' <summary>
    ''' This reference is Nothing until assigned, so using its members before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim localTextBox As TextBox

    Dim formStatus As Integer

End Class
