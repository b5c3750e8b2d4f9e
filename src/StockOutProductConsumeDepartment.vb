''' <summary>
''' The opening menu fills ComboBoxDepartment with the departments open to the user.
''' </summary>
Public Class StockOutProductConsumeDepartment

End Class
