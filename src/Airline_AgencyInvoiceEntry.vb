Public Class Airline_AgencyInvoiceEntry

End Class
