''' <summary>
''' Declares a class that contains no fields, methods or event handlers.
''' </summary>
Public Class EmployeeLoanReturn

End Class
