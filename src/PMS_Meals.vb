Public Class PMS_Meals

End Class
