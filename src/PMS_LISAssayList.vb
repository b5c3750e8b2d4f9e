Public Class PMS_LISAssayList

End Class
