' Designer-generated partial Windows Form declaring per-instance state: a component container,
' integer counters, a Boolean flag and a DataRow array.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim DatagridStyleNoRow As Integer
    ''' <summary>
    ''' Is Nothing until an array is assigned, so indexing or reading Length before then throws.
    ''' </summary>
    Private foundRows() As System.Data.DataRow
    Dim frmshown As Integer
    Dim NoRecords As Boolean
    Dim CurrentRowNo As Integer

End Class
