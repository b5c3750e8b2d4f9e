''' <summary>
''' Declares the PMS_ReAgents class; the body shown here holds no members or logic.
''' </summary>
Public Class PMS_ReAgents

End Class
