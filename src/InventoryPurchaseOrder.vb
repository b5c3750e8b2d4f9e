Public Class InventoryPurchaseOrder

End Class
