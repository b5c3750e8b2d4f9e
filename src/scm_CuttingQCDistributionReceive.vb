''' <summary>
''' Declares the class with nothing inside it: no fields, methods or handlers.
''' </summary>
Public Class scm_CuttingQCDistributionReceive

End Class
