Public Class StockInProductLoan

End Class
