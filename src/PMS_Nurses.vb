Public Class PMS_Nurses

End Class
