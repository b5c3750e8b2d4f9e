Public Class PMS_IPDAccommodation

End Class
