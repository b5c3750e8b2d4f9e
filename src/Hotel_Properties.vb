Public Class Hotel_Properties

End Class
