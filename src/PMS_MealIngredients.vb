Public Class PMS_MealIngredients

End Class
