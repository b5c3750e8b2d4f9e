' Declares the designer half of a Windows Forms form, with per-instance fields for a search
' string, two integers and a rich-text print control.
Imports System.Data.SqlClient
Imports System.Windows.Markup
Imports AlnoLia.ExtendedRichTextBox
Imports System.Drawing.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_Items
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim SearchValue As String

    Dim col As Integer
    Dim checkPrint As Integer

    ''' <summary>
    ''' Declared without New, so it holds Nothing until assigned.
    ''' </summary>
    Dim eRtbReport As RichTextBoxPrintCtrl

End Class
