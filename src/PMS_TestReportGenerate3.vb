<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' False from construction onward, and it only changes when code assigns it.
    ''' </summary>
    Dim isReportGenerated As Boolean

End Class
