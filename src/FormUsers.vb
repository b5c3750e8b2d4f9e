' Declares a user form's controls as WithEvents fields: users grid columns for name, type,
' discount, access, sign, entry status and entry times, plus buttons, count labels and a dataset
' field. WithEvents lets event handlers bind to these controls through Handles clauses on the
' field names.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormUsers
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being Friend, these column fields can also be reached from other code in the same assembly.
    ''' </summary>
    Friend WithEvents USER_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_DISCOUNT_PERCENT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_MODULE_ACCESS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_REPORT_ACCESS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_SIGN As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' As a check box column, its cells show a tick box rather than text.
    ''' </summary>
    Friend WithEvents USER_SYSTEM_ENTRY_STATUS As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' This is the only per-user column of the custom AlnoLia.CalendarColumn type. The schedule
    ''' number and the from/to columns are plain text columns, so their cells hold whatever text is
    ''' put in them.
    ''' </summary>
    Friend WithEvents USER_SYSTEM_ENTRY_TILL As AlnoLia.CalendarColumn
    Friend WithEvents USER_SYSTEM_ENTRY_SCHEDULE_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Entry times come as three numbered pairs, FROM_1/TO_1 through FROM_3/TO_3, so a fourth
    ''' window would need a new pair of fields.
    ''' </summary>
    Friend WithEvents USER_SYSTEM_ENTRY_FROM_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_SYSTEM_ENTRY_TO_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_SYSTEM_ENTRY_FROM_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_SYSTEM_ENTRY_TO_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_SYSTEM_ENTRY_FROM_3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_SYSTEM_ENTRY_TO_3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_NOTE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USER_COMPUTER_ACCESS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditSale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelMemberName As System.Windows.Forms.Label
    ''' <summary>
    ''' Handles clauses bind to these exact field names, so renaming a button field breaks its
    ''' handlers.
    ''' </summary>
    Friend WithEvents ButtonAdmin As System.Windows.Forms.Button
    Friend WithEvents ButtonNormalUser As System.Windows.Forms.Button
    Friend WithEvents ButtonAdvanceUser As System.Windows.Forms.Button
    Friend WithEvents ButtonClearAll As System.Windows.Forms.Button
    Friend WithEvents LabelNumberofAdmin As System.Windows.Forms.Label
    Friend WithEvents LabelNumberofNormalUser As System.Windows.Forms.Label
    Friend WithEvents LabelNumberofAdvanaceUser As System.Windows.Forms.Label
    Friend WithEvents LabelTotalUser As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes this a private field; it stays Nothing until code assigns a
    ''' DataSet, so reading it first throws a NullReferenceException.
    ''' </summary>
    Dim userDS As DataSet ' declare dataset for searching
End Class
