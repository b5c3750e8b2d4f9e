''' <summary>
''' Declares the type with an empty body: no fields, methods or events are defined in it.
''' </summary>
Public Class BudgetBillReceive

End Class
