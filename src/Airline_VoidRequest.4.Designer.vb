Partial Class Airline_VoidRequest
    Inherits System.Windows.Forms.Form

End Class
