''' <summary>
''' Declares the PMS_ReAgentReceive class; the body shown here holds no members.
''' </summary>
Public Class PMS_ReAgentReceive

End Class
