Public Class InventoryRequisitionUser

End Class
