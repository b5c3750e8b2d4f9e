<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This class is marked DesignerGenerated, so the Windows Forms designer writes these
    ''' declarations. Renaming or retyping a control by hand must stay in step with what the
    ''' designer will write next time. This container holds the form's non-visual components and
    ''' stays Nothing until code assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level declares Private instance fields, so each open form has its own copies.
    ''' col and FormShown start at 0, so any code reading them before assigning them gets 0.
    ''' DSEmployeeSetup is made with the form, as Load clears its tables first.
    ''' </summary>
    Dim col As Integer
    Dim DSEmployeeSetup As New DataSet
    Dim FormShown As Integer
End Class
