''' <summary>
''' An empty class with no members, fields or methods.
''' </summary>
Public Class scm_QC_Type

End Class
