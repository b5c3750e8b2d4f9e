' Declares part of a Windows Forms class, adding the designer's component container and three
' private fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmployeeData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim col As Integer
    Dim FormShown As Integer
    Dim WorkingDays As String

End Class
