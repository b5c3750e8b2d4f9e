Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_TestReportGenerateAnyID
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field is wrapped in a property, so assigning a new control unhooks the
    ''' Handles-clause handlers from the old instance and hooks them to the new one, while assigning
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents ButtonReport As System.Windows.Forms.Button
    Friend WithEvents TextBoxFilter As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAddTest As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteTest As System.Windows.Forms.Button
    ''' <summary>
    ''' Renaming one of these fields means renaming every reference to it across the Partial class
    ''' as well, or the class no longer compiles.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' These columns are DataGridViewTextBoxColumn, so each cell in them shows and edits its value
    ''' as text.
    ''' </summary>
    Friend WithEvents TEST_TYPE As DataGridViewTextBoxColumn
    Friend WithEvents TestName As DataGridViewTextBoxColumn
    Friend WithEvents TestNameDisplay As DataGridViewTextBoxColumn
    Friend WithEvents EstimatedValue As DataGridViewTextBoxColumn
    Friend WithEvents NormalRange As DataGridViewTextBoxColumn
    Friend WithEvents TestCode As DataGridViewTextBoxColumn
    Friend WithEvents TestDate As DataGridViewTextBoxColumn
    Friend WithEvents TestTime As DataGridViewTextBoxColumn
    Friend WithEvents TestBy As DataGridViewTextBoxColumn
    Friend WithEvents Charges As DataGridViewTextBoxColumn
    Friend WithEvents Remarks As DataGridViewTextBoxColumn
    Friend WithEvents TestMinValue As DataGridViewTextBoxColumn
    Friend WithEvents TestMaxValue As DataGridViewTextBoxColumn
    Friend WithEvents ButtonAddBTCT As Button
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Because the grid is a WithEvents field, any method in the Partial class can handle its
    ''' events by naming DataGridView3 in a Handles clause.
    ''' </summary>
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents ButtonShowLISData As Button
    Friend WithEvents field10 As DataGridViewTextBoxColumn
    Friend WithEvents field5 As DataGridViewTextBoxColumn
    Friend WithEvents DataFrom As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend access lets other code in the same assembly read or replace these combo boxes
    ''' directly, and a replacement assigned that way gets the same Handles-clause handlers.
    ''' </summary>
    Friend WithEvents ComboBoxPatientBloodGroup As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents ComboBoxReportByDoctor As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents ButtonSearchReferBy As Button
    ''' <summary>
    ''' Until a control instance is assigned, this field is Nothing, so any member access on it
    ''' throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents ButtonReportTest As Button

End Class
