''' <summary>
''' Declares an empty class that holds no fields, methods or handlers.
''' </summary>
Public Class EmployeeItemDistribution

End Class
