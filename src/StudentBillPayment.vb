Public Class StudentBillPayment

End Class
