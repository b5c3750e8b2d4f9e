Public Class CompanyDepartments

End Class
