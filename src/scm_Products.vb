''' <summary>
''' Declares the public class scm_Products, whose body here is empty.
''' </summary>
Public Class scm_Products

End Class
