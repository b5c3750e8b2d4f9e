Public Class StockOutProductLoanReturn

End Class
