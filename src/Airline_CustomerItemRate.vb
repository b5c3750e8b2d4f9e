Public Class Airline_CustomerItemRate

End Class
