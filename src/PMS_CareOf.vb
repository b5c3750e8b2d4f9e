Public Class PMS_CareOf

End Class
