' The DesignerGenerated attribute marks this form class as maintained by the Windows Forms
' designer, so other Partial declarations of Members share these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Members
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses anywhere in
    ''' the partial class.
    ''' </summary>
    Friend WithEvents MemberImage As DataGridViewTextBoxColumn
    Friend WithEvents MemberDocuments As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike its neighbours, this is a check box column, so its cells show a tick box rather than
    ''' text.
    ''' </summary>
    Friend WithEvents PoliceVerification As DataGridViewCheckBoxColumn
    Friend WithEvents MemberSignature As DataGridViewTextBoxColumn
    Friend WithEvents City1 As DataGridViewTextBoxColumn
    Friend WithEvents Zipcode1 As DataGridViewTextBoxColumn
    Friend WithEvents Country1 As DataGridViewTextBoxColumn
    Friend WithEvents SubDistrict1 As DataGridViewTextBoxColumn
    Friend WithEvents Thana1 As DataGridViewTextBoxColumn
    Friend WithEvents IsAuthorized As DataGridViewTextBoxColumn
    Friend WithEvents AuthorizationBy As DataGridViewTextBoxColumn
    Friend WithEvents AuthorizationByDetails As DataGridViewTextBoxColumn
    Friend WithEvents IsApproved As DataGridViewTextBoxColumn
    Friend WithEvents ApprovedBy As DataGridViewTextBoxColumn
    Friend WithEvents ApprovedByDetails As DataGridViewTextBoxColumn
    Friend WithEvents AccountNo As DataGridViewTextBoxColumn
    Friend WithEvents AccountDetails As DataGridViewTextBoxColumn
    Friend WithEvents PaymentType As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Gross salary is typed as free text, so any numeric use must parse it first.
    ''' </summary>
    Friend WithEvents TextBoxGrossSalary As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents ComboBoxEmployeePosition As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents ComboBoxHRStatus As ComboBox

    ''' <summary>
    ''' Dim at class level makes these Private fields, and each Integer starts at zero.
    ''' </summary>
    Dim col As Integer
    Dim frmShown As Integer
    Dim datagridheight As Integer
End Class
