' Declares part of a Windows Forms form, including two text columns for a data grid and three
' fields shared by the form's code.
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StockOutProductTransfer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BatchQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchReceiveDate As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes these fields private to the form; each starts at zero or Nothing.
    ''' </summary>
    Dim DatagridProductNameRow As Integer
    Dim foundRows As DataRow()
    Dim frmshown As Integer
End Class
