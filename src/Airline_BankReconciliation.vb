Public Class Airline_BankReconciliation

End Class
