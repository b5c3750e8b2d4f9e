''' <summary>
''' Declares the class only; its body is empty, so it defines nothing.
''' </summary>
Public Class scm_CuttingQCTransferStore

End Class
