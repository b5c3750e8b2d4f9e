' Declares the controls and report object of an account status window and handles its construction
' and teardown. The constructor runs InitializeComponent before any other code can use the
' controls. Dispose releases the designer's component container before letting the base form
' finish its own cleanup.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AlnoLiaAccountStatus
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets event handlers in this form attach to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxModule As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelModuleName As System.Windows.Forms.Label
    Friend WithEvents ButtonGeneralJournal As System.Windows.Forms.Button
    Friend WithEvents ButtonGeneralLedger As System.Windows.Forms.Button
    Friend WithEvents ButtonTrialBalance As System.Windows.Forms.Button
    Friend WithEvents ButtonIncomeStatement As System.Windows.Forms.Button
    Friend WithEvents ButtonBalanceSheet As System.Windows.Forms.Button
    Friend WithEvents LabelBeginingBalance As System.Windows.Forms.Label
    Friend WithEvents LabelClosingBalance As System.Windows.Forms.Label
    Friend WithEvents ButtonLiabilities As System.Windows.Forms.Button
    Friend WithEvents ButtonOwnersDeposit As System.Windows.Forms.Button
    Friend WithEvents RadioButtonBasicFormat As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFormat1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFormat2 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonAlnoLiaAssets As System.Windows.Forms.Button
    Friend WithEvents ButtonAlnoLiaLiabilities As System.Windows.Forms.Button
    Friend WithEvents CheckBoxHideBeginingBalance As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' A single Crystal Reports document is created with each form instance, and it is public, so
    ''' callers outside the form work with this same object.
    ''' </summary>
    Public oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument

    ''' <summary>
    ''' Controls only exist after InitializeComponent runs, so any code added here must come after
    ''' that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no container items, and disposing
            ' is False on the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
