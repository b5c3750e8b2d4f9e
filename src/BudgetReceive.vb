''' <summary>
''' Declares the type with an empty body, so it holds no state and runs no code of its own.
''' </summary>
Public Class BudgetReceive

End Class
