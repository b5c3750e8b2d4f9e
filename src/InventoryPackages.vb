Public Class InventoryPackages

End Class
