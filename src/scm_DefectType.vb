''' <summary>
''' Declares the class; no fields, methods or events are defined here.
''' </summary>
Public Class scm_DefectType

End Class
