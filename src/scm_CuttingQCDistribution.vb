''' <summary>
''' Declares the class; this declaration contributes no members, state or behaviour.
''' </summary>
Public Class scm_CuttingQCDistribution

End Class
