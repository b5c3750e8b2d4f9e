Public Class Airline_CollectionEntry

End Class
