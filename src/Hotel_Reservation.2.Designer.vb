Partial Class Hotel_Reservation
    Inherits System.Windows.Forms.Form

End Class
