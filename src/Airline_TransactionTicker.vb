''' <summary>
''' Declares a public class; this declaration itself adds no members.
''' </summary>
Public Class Airline_TransactionTicker

End Class
