''' <summary>
''' An empty class that defines no fields, methods or handlers.
''' </summary>
Public Class EmployeeNoWork

End Class
