Public Class InventoryRequisitionBranch

End Class
