' Declares, as fields of a designer-generated partial form class, the controls of an agency
' window: labels and text boxes for credit entries numbered 1 and 2, two buttons, and grid columns
' that each hold one field of an agency record. It also declares five private fields for a data
' set, a search string and other form state. Friend WithEvents lets any part of this partial class
' attach event handlers with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Airline_Agency
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxCredit2Amount As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCredit1Details As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCredit1Name As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCredit1Amount As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCreditLimitExpire As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' SelectAgent is the only check box column declared here, so it holds a true or false value
    ''' per row, while every other grid column holds text.
    ''' </summary>
    Friend WithEvents SelectAgent As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' The columns from Code through AgencyActive each name one field of an agency record.
    ''' AgencyActive is a text column, not a check box, so its value shows as text.
    ''' </summary>
    Friend WithEvents Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BillingType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Zone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyAddressCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyAddressCountry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyAddress1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyAddress2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyAddressZipcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IATACode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyTelephone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyMobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyVATRegNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgencyActive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonAgencyOutstanding As Button

    ''' <summary>
    ''' Dim at class level declares Private fields, visible to every part of this partial class but
    ''' not outside it.
    ''' </summary>
    Dim CompanyDS As DataSet
    Dim SearchValue As String
    Dim Checker As Integer
    ''' <summary>
    ''' Unlike the controls above, cbo is not declared WithEvents, so no Handles clause can name it,
    ''' and its events need AddHandler.
    ''' </summary>
    Dim cbo As ComboBox
    Dim col As Integer
End Class
