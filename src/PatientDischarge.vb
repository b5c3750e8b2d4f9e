<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PatientDischarge
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column field is declared WithEvents, so methods in this partial class can attach to its
    ''' events with a Handles clause. Assigning a different column object to the field moves those
    ''' handlers to the new object. Friend access lets other code in the same assembly reach each
    ''' column directly.
    ''' </summary>
    Friend WithEvents DischargeTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrackNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdmissionTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Diagnosis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Physician As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Treatment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CaseSummary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperationNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Advice1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdmitUnder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdmitFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Followup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MedicalOfficer As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Admission and discharge readings sit in separate column fields, so each reading has its own
    ''' column object.
    ''' </summary>
    Friend WithEvents Admission_GCS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Admission_BP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discharge_GCS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discharge_BP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CTScanReport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRIReport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EventTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Visual Basic binds Handles clauses for these controls when the field is assigned. Until
    ''' then, no handler declared for the combo box or the button is attached, and a Nothing field
    ''' leaves them detached.
    ''' </summary>
    Friend WithEvents ComboBoxFormat As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button

End Class
