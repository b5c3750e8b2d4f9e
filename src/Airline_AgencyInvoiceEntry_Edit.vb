Public Class Airline_AgencyInvoiceEntry_Edit

End Class
