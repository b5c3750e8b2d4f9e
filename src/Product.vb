' Partial declaration of a Windows form that adds eight DataGridView text columns, each declared
' WithEvents, and form-level fields holding integers, strings, a Date and references to a combo
' box and a grid.
Imports ClassLibraryMicrosoftVisualStudio
Imports AlnoLia.ClsPrice
Imports AlnoLia.ClsPOS


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Product
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to these columns' events.
    ''' </summary>
    Friend WithEvents PRODUCT_CATEGORY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_COLOR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_BRAND As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_MODEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_EXPIRY_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SERIAL_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SUPPLIER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductDepartment As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' As Integer fields, these start at zero until they are assigned.
    ''' </summary>
    Dim currrow As Integer
    Dim col As Integer
    Dim groupCode As String
    Dim subgroupCode As String
    Dim styleCode As String
    Dim sizeCode As String
    Dim colorCode As String
    ''' <summary>
    ''' This field starts at Date.MinValue until it is first set.
    ''' </summary>
    Dim lastClick As Date
    Dim CallFromOtherFormName As String
    ''' <summary>
    ''' Both references are Nothing until assigned, so code using them must set them first.
    ''' </summary>
    Dim cbo As ComboBox
    Dim dgv As DataGridView
    ''' <summary>
    ''' The code list a new value is added to, and the sales price being worked on.
    ''' </summary>
    Dim tblName As String
    Dim amount As Double

End Class
