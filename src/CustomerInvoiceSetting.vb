Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CustomerInvoiceSetting
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to this combo box's events;
    ''' attach handlers with AddHandler.
    ''' </summary>
    Private cbo As ComboBox

End Class
