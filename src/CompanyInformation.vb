Public Class CompanyInformation

End Class
