Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_DataExport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-held grid text column; WithEvents lets methods bind to its events with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend makes this picture box reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents PictureBoxDicom As System.Windows.Forms.PictureBox

End Class
