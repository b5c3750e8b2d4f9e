Public Class Airline_CollectionFundDeposit

End Class
