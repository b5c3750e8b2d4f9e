''' <summary>
''' Declares the class with no members and no behavior of its own.
''' </summary>
Public Class Hotel_Rooms

End Class
