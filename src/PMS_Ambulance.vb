' Declares the controls and working fields of a Windows Forms form for ambulance records. It has
' edit fields for identity, type, fee, zone, address and contact details, a maintenance date
' picker, a mobile-app checkbox and a search box inside a group box. Grid columns hold one value
' per ambulance or maintenance field. Every control is declared WithEvents, so handlers can attach
' to it through Handles clauses. Private fields keep the loaded data set, the search text and
' other working values between calls.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System

Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PMS_Ambulance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Edit boxes like this one carry a TextBox prefix, while the matching grid columns below use
    ''' the bare Ambulance names, so each field name stays unique within the class.
    ''' </summary>
    Friend WithEvents TextBoxAmbulanceOf As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The address and contact edit boxes use a txt prefix instead of TextBox.
    ''' </summary>
    Friend WithEvents TextBoxAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite its name, Web is a Label; the web address itself is typed into txtWeb above.
    ''' </summary>
    Friend WithEvents Web As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAmbulanceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAmbulanceName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAmbulanceFee As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAmbulanceNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAmbulanceZone As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime, so unlike the text boxes this field cannot be left
    ''' blank.
    ''' </summary>
    Friend WithEvents DateTimePickerAmbulanceMaintainFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' These numbered text columns sit among the maintenance columns, and as text columns they show
    ''' each cell's value as text.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceMaintainFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceMaintainBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceMaintainNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxShowInMobileApp As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Every column from AmbulanceCode through MarketingBy is a text column, so AmbulanceActive and
    ''' the fee columns also show as text; ShowInMobileApp is the one checkbox column.
    ''' </summary>
    Friend WithEvents AmbulanceCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceDisplayName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceOf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceDepartment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceAddress1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceAddress2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceZipcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceCountry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceZone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulancePhone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceMobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceAvailableDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceReferenceFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmbulanceActive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MarketingBy As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the grid counterpart of CheckBoxShowInMobileApp, the only checkbox among the edit
    ''' fields.
    ''' </summary>
    Friend WithEvents ShowInMobileApp As System.Windows.Forms.DataGridViewCheckBoxColumn

#Region "Skin"

    ''' <summary>
    ''' Starts as Nothing, so reading its tables before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Private CompanyDS As DataSet
    ''' <summary>
    ''' Defaults to Nothing until a value is assigned.
    ''' </summary>
    Private SearchValue As String

    ''' <summary>
    ''' Dim at class level makes this field Private, and as an Integer it starts at 0.
    ''' </summary>
    Dim Checker As Integer
    ''' <summary>
    ''' Starts as Nothing until a ComboBox is assigned.
    ''' </summary>
    Private cbo As ComboBox
    ''' <summary>
    ''' Integer field that starts at 0.
    ''' </summary>
    Private col As Integer
    ''' <summary>
    ''' Keep the spelling AvaliableTestDays exactly as declared wherever it is referenced.
    ''' </summary>
    Private AvaliableTestDays As String

    ''' <summary>
    ''' Also Private through Dim, and starts as Nothing, so it must be assigned before any of its
    ''' members are used.
    ''' </summary>
    Dim localTextBox As TextBox

#End Region

End Class
