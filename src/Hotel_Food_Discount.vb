''' <summary>
''' Declares Hotel_Food_Discount as a public class; its body holds no fields, methods or events.
''' </summary>
Public Class Hotel_Food_Discount

End Class
