' Declares one part of a designer-generated Windows Forms form: the controls and grid columns it
' shows, plus a few state fields. There is no logic here, only field declarations that other parts
' of the same partial class read and assign. The Imports apply only to this file and bring in SQL
' Server client, printing, Crystal Reports and mail types. The DesignerGenerated attribute tells
' the Windows Forms designer that it owns this class's layout, so control fields added or renamed
' by hand can be overwritten when the form is edited in the designer.
Imports System.Data.Sql
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_TestSetup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared Friend WithEvents, so any code in the same assembly can reach it,
    ''' and methods of this class can attach to its events with a Handles clause. If WithEvents is
    ''' dropped, every Handles clause naming that field stops compiling.
    ''' </summary>
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTestTitle As System.Windows.Forms.TextBox
    Friend WithEvents Description As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTestType As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNormalRange As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DataGridView1 and DataGridView2 are separate grids, each with its own set of column objects
    ''' declared below. Keep each column field tied to the grid it was created for, because a column
    ''' object can belong to only one grid at a time.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTestFee As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTestName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These thirteen generically numbered text columns, like the three and five that follow, only
    ''' declare column objects and add no state of their own.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Seven day-named checkboxes sit next to seven day-named MaxLimit text boxes further down.
    ''' Nothing in these declarations links a checkbox to its text box, so that pairing exists only
    ''' through the names.
    ''' </summary>
    Friend WithEvents CheckBoxSunday As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFriday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThursday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMonday As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMaxTestPerDay As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The Tuesday box is named TextBoxTuesMaxLimit, not TuesdayMaxLimit. Search for that exact
    ''' name when tracing the weekday limits.
    ''' </summary>
    Friend WithEvents TextBoxSaturdayMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFridayMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxThursdayMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWednesdayMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTuesMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMondayMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSundayMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxTestMaxValueChild As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' These named grid columns mirror test fields. Most are text columns, so their cell values are
    ''' shown and edited as text.
    ''' </summary>
    Friend WithEvents Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_TITLE_DISPLAY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_NAME_SEQUENCE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_UNIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NormalRange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AvailableDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxTestPerDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestReports As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_SUNDAY_MAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_MONDAY_MAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_TUESDAY_MAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_WEDNESDAY_MAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_THURSDAY_MAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_FRIDAY_MAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_SATURDAY_MAX As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TEST_MACHINE_1_EN, SingleTo2Digit and ShowComma are the only checkbox columns in the list.
    ''' Their cells hold check states rather than text, so code that reads them must not treat the
    ''' value as a string.
    ''' </summary>
    Friend WithEvents TEST_MACHINE_1_EN As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TestDisplayOrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestDepartments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestResultRoundTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_FINDINGS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_MIN_VALUE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_MAX_VALUE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_MIN_VALUE_FEMALE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_MAX_VALUE_FEMALE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_MIN_VALUE_CHILD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_MAX_VALUE_CHILD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultMultiplyBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SingleTo2Digit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReportFormatFileName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberofSpace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShowComma As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Methodology As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic. This DataSet reference stays Nothing until
    ''' some code assigns it, so reading it first throws a NullReferenceException.
    ''' </summary>
    Dim CompanyDS As DataSet
    ''' <summary>
    ''' This starts as Nothing rather than an empty string. String comparisons with = treat the two
    ''' alike, but calling a member such as Length on it throws until it is assigned.
    ''' </summary>
    Dim SearchValue As String
    ''' <summary>
    ''' This is a public mutable field, not a property, so any code holding the form can change it
    ''' with no check. It starts at 0.
    ''' </summary>
    Public Checker As Integer
    ''' <summary>
    ''' Because cbo is not declared WithEvents, no Handles clause can target it. Its events can only
    ''' be wired with AddHandler, and it stays Nothing until assigned.
    ''' </summary>
    Public cbo As ComboBox 'Number of Space

    ''' <summary>
    ''' This Integer starts at 0 when the form is constructed.
    ''' </summary>
    Private col As Integer 'Test Reports
    ''' <summary>
    ''' This starts as Nothing, so code that splits or concatenates it must allow for that case
    ''' before the first assignment.
    ''' </summary>
    Private AvaliableTestDays As String 'Get the avaliable days
    ''' <summary>
    ''' Both arrays are declared without a size and remain Nothing until assigned or ReDim'd.
    ''' Indexing them or looping over them with For Each throws a NullReferenceException until then.
    ''' </summary>
    Private ReportList() As String
    Private DepartmentList() As String

    ''' <summary>
    ''' This is a public field with no setter logic, so assigning it triggers nothing by itself. Its
    ''' default is Nothing, so code reading it has to handle the case where no value was ever passed
    ''' in.
    ''' </summary>
    Public pTestCode As String '--this property is used in Handedover from Add controls to this class. so that the Code of Test created will be displayed in the grid after saving

End Class
