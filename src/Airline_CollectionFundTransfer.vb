Public Class Airline_CollectionFundTransfer

End Class
