''' <summary>
''' Declares the PMS_ReagentUse class; the body shown here has no members.
''' </summary>
Public Class PMS_ReagentUse

End Class
