''' <summary>
''' Declares a class whose body is empty, holding no data or logic.
''' </summary>
Public Class EmployeeOTSetup

End Class
