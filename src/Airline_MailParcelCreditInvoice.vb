Public Class Airline_MailParcelCreditInvoice

End Class
