Public Class CompanyBranchBankAccount

End Class
