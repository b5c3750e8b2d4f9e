Public Class CompanyParty

End Class
