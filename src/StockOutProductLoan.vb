Public Class StockOutProductLoan

End Class
