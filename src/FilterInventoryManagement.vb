Public Class FilterInventoryManagement

End Class
