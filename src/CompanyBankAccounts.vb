Public Class CompanyBankAccounts

End Class
