Public Class Airline_Items

End Class
