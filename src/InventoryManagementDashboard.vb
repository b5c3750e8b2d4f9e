''' <summary>
''' Declares the class with no members and no behavior of its own.
''' </summary>
Public Class InventoryManagementDashboard

End Class
