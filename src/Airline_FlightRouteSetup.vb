Public Class Airline_FlightRouteSetup

End Class
