<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these controls WithEvents lets methods elsewhere in the class bind to their events
    ''' through Handles clauses, and Friend makes them reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents ButtonPrePrescription As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLastEntryTrackNumberBarcode As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A ComboBox whose items and selection are set at runtime or by the designer.
    ''' </summary>
    Friend WithEvents ComboBoxPatientBloodGroup As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPackage As System.Windows.Forms.Label
    Friend WithEvents LabelBloodGroup As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

End Class
