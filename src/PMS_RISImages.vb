Public Class PMS_RISImages

End Class
