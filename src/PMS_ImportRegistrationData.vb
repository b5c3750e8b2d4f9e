Public Class PMS_ImportRegistrationData

End Class
