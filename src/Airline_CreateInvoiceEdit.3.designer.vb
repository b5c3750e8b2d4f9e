Partial Class Airline_CreateInvoiceEdit
    Inherits System.Windows.Forms.Form

End Class
