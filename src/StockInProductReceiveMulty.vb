Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TotalSalePrice As DataGridViewTextBoxColumn
    Friend WithEvents TotalPrice As DataGridViewTextBoxColumn
    ''' <summary>
    ''' "Please wait...", behind the grid until BringToFront shows it while the final save runs.
    ''' </summary>
    Friend WithEvents frmWait As Label
    Friend WithEvents TextBoxMasterInvoiceNo As TextBox
    Friend WithEvents ButtonShowMasterInvoice As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ButtonSummaryInvoice As Button

    '.............For datagridview combobox cell..............

    ''' <summary>
    ''' Holds Nothing until a lookup assigns it; looping over it or reading its Length before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Private foundRows() As DataRow


End Class
