''' <summary>
''' Declares a public class that has no members, fields or behavior here.
''' </summary>
Public Class scm_SupplierPayment

End Class
