''' <summary>
''' Declares the class with an empty body that holds no members.
''' </summary>
Public Class scm_CuttingWorksheet

End Class
