<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_Styles
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A class-level Dim is Private. Each open instance of this form keeps its own copy of these
    ''' fields.
    ''' </summary>
    Dim SearchValue As String

    ''' <summary>
    ''' Numeric fields start at 0. Code that reads col before setting it gets column 0.
    ''' </summary>
    Dim col As Integer
    ''' <summary>
    ''' frmShown starts at 0 for every new instance of the form.
    ''' </summary>
    Dim frmShown As Integer


    ''' <summary>
    ''' foundRows holds Nothing until an array is assigned. Reading its Length before that throws
    ''' NullReferenceException.
    ''' </summary>
    Dim foundRows() As System.Data.DataRow
End Class
