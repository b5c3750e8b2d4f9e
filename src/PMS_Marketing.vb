Public Class PMS_Marketing

End Class
