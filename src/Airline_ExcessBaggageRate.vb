Public Class Airline_ExcessBaggageRate

End Class
