Public Class StudentBillContract

End Class
