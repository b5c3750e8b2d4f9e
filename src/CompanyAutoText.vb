Public Class CompanyAutoText

End Class
