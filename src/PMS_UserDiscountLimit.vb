Public Class PMS_UserDiscountLimit

End Class
