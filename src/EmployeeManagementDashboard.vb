''' <summary>
''' Declares a class with no members, so it runs no code.
''' </summary>
Public Class EmployeeManagementDashboard

End Class
