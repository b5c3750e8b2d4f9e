' Part of a Windows form class that declares two buttons, whose events Handles clauses can catch,
' and an array of data rows.
Imports System.ComponentModel
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class scm_ItemDistribute
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonItemLedgerReport As System.Windows.Forms.Button
    Friend WithEvents ButtonItemLedgerByGroup As System.Windows.Forms.Button

    ''' <summary>
    ''' Private to the class, and Nothing until an array is assigned.
    ''' </summary>
    Dim foundRows() As DataRow

End Class
