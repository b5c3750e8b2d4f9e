Public Class CompanyBranches

End Class
