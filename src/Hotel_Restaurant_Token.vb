''' <summary>
''' Declares the class with no members and no behavior of its own.
''' </summary>
Public Class Hotel_Restaurant_Token

End Class
