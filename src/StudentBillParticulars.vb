Public Class StudentBillParticulars

End Class
