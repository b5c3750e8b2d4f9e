Public Class PMS_Departments

End Class
