' Designer-generated partial Windows Forms form declaring its component container and an integer
' field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Airline_CollectionBankDeposit
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Dim frmShown As Integer

End Class
