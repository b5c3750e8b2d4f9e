''' <summary>
''' Declares the class; this declaration adds no members or behavior.
''' </summary>
Public Class scm_CuttingCollectionTransferQC

End Class
