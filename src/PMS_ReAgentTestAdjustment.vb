''' <summary>
''' Declares the PMS_ReAgentTestAdjustment class; the body shown here has no members.
''' </summary>
Public Class PMS_ReAgentTestAdjustment

End Class
