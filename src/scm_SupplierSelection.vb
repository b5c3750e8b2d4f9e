' Partial Windows form class that declares its designer component container, one label and an
' array of data rows.
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class scm_SupplierSelection
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label8 As System.Windows.Forms.Label

    ''' <summary>
    ''' This array starts as Nothing, so check it before reading its length or indexing it.
    ''' </summary>
    Dim foundRows() As DataRow
End Class
