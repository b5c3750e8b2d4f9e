Public Class PMS_IPDCharges

End Class
