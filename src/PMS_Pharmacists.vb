Public Class PMS_Pharmacists

End Class
