''' <summary>
''' An empty class declaration with no state and no methods.
''' </summary>
Public Class EmployeeLoanGiven

End Class
