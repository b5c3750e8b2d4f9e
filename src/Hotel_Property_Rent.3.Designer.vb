Partial Class Hotel_Property_Rent
    Inherits System.Windows.Forms.Form

End Class
