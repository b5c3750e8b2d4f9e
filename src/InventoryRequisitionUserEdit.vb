Public Class InventoryRequisitionUserEdit

End Class
