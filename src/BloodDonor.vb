' Declares the controls and a few private working fields for a Windows Forms window that records
' blood donors, as one part of a partial class. Each control is a Friend WithEvents field, so a
' handler written with a Handles clause on it is attached whenever the field is assigned and moved
' to the new control if it is reassigned. The controls cover donor identity, location, age,
' marital status, health-card dates, a date range and two grids. The imports bring SQL Server
' client, printing, interop and Crystal Reports types into scope without full qualification.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BloodDonor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A PictureBox for the donor ID barcode, separate from the donor photo and default-image boxes
    ''' declared further down.
    ''' </summary>
    Friend WithEvents PictureBoxDonorIDBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDonorId As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDonorName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCardValidity As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBloodGroup As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonDonorDonationRecords As System.Windows.Forms.Button
    ''' <summary>
    ''' Age is entered through three combo boxes for day, month and year, so any code that builds or
    ''' shows an age has to read or set all three together.
    ''' </summary>
    Friend WithEvents ComboBoxDonorAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents LabelClear As System.Windows.Forms.Label
    ''' <summary>
    ''' The health-card issue and expiry pickers are two independent controls, so any ordering
    ''' between the two dates has to be checked by code that reads them.
    ''' </summary>
    Friend WithEvents DateTimePickerHealthCardExpireDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerHealtechCardIssueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHealthCardAllowed As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDonorAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDonorAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBoxDefaultImage As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDonor As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAutoCode As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each grid column is its own named field, so code can reach a column by its field rather than
    ''' by a numeric index that shifts if columns are reordered.
    ''' </summary>
    Friend WithEvents DonorID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorAddressLine1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorZipCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorSubDistrict As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorCountry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorAge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorSex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorPhone1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorPhone2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorReligion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorOtherAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorEducation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorOccupation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonorAddressLine2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HealthCardIssueDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HealthCardExpireDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxMaritalStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' This picker and DateTimePickerTo below are declared as the start and end of a date range.
    ''' </summary>
    Friend WithEvents DateTimePickerFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' Collection date and donation target columns sit apart from the donor detail columns and
    ''' follow the From and To pickers.
    ''' </summary>
    Friend WithEvents CollectionDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonateTo As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private to the form. The three Integer fields start at 0 and the Byte
    ''' array starts as Nothing until it is assigned, so code that reads it before then must allow
    ''' for Nothing.
    ''' </summary>
    Dim currrow As Integer
    Dim bytImage As Byte()
    Dim col As Integer
    Dim Checker As Integer

    ''' <summary>
    ''' A plain TextBox reference rather than WithEvents, so Handles clauses cannot bind to it, and
    ''' it stays Nothing until code assigns a control.
    ''' </summary>
    Private localTextBox As TextBox
End Class
