Public Class Airline_Passenger

End Class
