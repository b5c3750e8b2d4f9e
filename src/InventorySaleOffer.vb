Public Class InventorySaleOffer

End Class
