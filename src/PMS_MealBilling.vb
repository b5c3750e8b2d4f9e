Public Class PMS_MealBilling

End Class
