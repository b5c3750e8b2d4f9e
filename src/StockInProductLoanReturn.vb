Public Class StockInProductLoanReturn

End Class
