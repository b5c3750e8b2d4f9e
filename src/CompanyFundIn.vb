Public Class CompanyFundIn

End Class
