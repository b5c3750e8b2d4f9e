Public Class Hotel_Property_Charges

End Class
