Public Class PMS_Pathologists

End Class
