' Declares the designer-managed part of an appointment form. Controls and grid columns are
' WithEvents fields, so handlers in the other part of the partial class can bind to them with
' Handles clauses. One extra field keeps a reference to a projector registration form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckBoxDoctorPad As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents Jobtype As DataGridViewTextBoxColumn
    Friend WithEvents ServiceCode As DataGridViewTextBoxColumn
    Friend WithEvents RDO As DataGridViewTextBoxColumn
    Friend WithEvents Description As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Every other grid column here is a text box column, so those cells hold text; this one alone
    ''' is a check box column, giving a true/false cell on each row.
    ''' </summary>
    Friend WithEvents UnderDiscount As DataGridViewCheckBoxColumn
    Friend WithEvents RD As DataGridViewTextBoxColumn
    Friend WithEvents ItemNote As DataGridViewTextBoxColumn
    Friend WithEvents RF As DataGridViewTextBoxColumn
    Friend WithEvents ServiceType1 As DataGridViewTextBoxColumn
    Friend WithEvents AppointmentDate As DataGridViewTextBoxColumn
    Friend WithEvents AppointmentTime As DataGridViewTextBoxColumn
    Friend WithEvents DiscountPercent As DataGridViewTextBoxColumn
    Friend WithEvents ItemDiscountAmount As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents SupportingItemParent As DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxPoleDisplay As CheckBox
    Friend WithEvents ButtonProjector As Button
    Friend WithEvents CheckBoxPatientPhone As CheckBox
    Friend WithEvents TextBoxTotalService As TextBox
    Friend WithEvents ButtonServiceRemain As Button

    ''' <summary>
    ''' Dim at class level makes this field Private, and without WithEvents that form's events
    ''' cannot be bound through Handles clauses; it stays Nothing until some code assigns it.
    ''' </summary>
    Dim frmProjector As FormProjectorPatientRegistration

End Class
