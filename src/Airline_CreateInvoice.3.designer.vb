Partial Class Airline_CreateInvoice
    Inherits System.Windows.Forms.Form

End Class
