''' <summary>
''' Declares the public class scm_PriceQuotation, whose body here is empty.
''' </summary>
Public Class scm_PriceQuotation

End Class
