Public Class InventoryServeBy

End Class
