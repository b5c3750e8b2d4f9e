' Designer-generated partial Windows Forms form holding a component container and an integer
' field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DefaultSettingPMS
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Dim formshown As Integer
End Class
