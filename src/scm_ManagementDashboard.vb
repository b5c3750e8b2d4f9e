''' <summary>
''' Declares a public class with no members, so it does nothing.
''' </summary>
Public Class scm_ManagementDashboard

End Class
