Public Class InventorySMSMessagesList

End Class
