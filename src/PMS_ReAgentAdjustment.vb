''' <summary>
''' Declares the PMS_ReAgentAdjustment class; the body shown here has no members.
''' </summary>
Public Class PMS_ReAgentAdjustment

End Class
