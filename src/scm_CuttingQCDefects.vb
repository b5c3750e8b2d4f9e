''' <summary>
''' Declares the class with an empty body, adding no fields, methods or events.
''' </summary>
Public Class scm_CuttingQCDefects

End Class
