''' <summary>
''' Declares Hotel_Foods as a public class; its body holds no fields, methods or events.
''' </summary>
Public Class Hotel_Foods

End Class
