Public Class PMS_Therapists

End Class
