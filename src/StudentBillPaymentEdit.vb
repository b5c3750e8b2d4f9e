Public Class StudentBillPaymentEdit

End Class
