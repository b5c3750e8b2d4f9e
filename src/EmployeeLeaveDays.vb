''' <summary>
''' Declares a class whose body is empty and defines no members.
''' </summary>
Public Class EmployeeLeaveDays

End Class
