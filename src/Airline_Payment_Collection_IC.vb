' Designer-generated partial Windows Forms window that declares one button and two text boxes,
' plus private integer and combo-box fields kept for the class's own use.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Airline_Payment_Collection_IC
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents ButtonPaymentCollectionReport As Button
    Friend WithEvents TextBoxFlightNo As TextBox
    Friend WithEvents TextBoxPNR As TextBox

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only this class's members can read or set
    ''' them.
    ''' </summary>
    Dim Checker As Integer
    Dim cbo As ComboBox
    Dim col As Integer
    Dim frmshown As Integer

End Class
