''' <summary>
''' Declares the class with an empty body, adding no fields, methods or behavior here.
''' </summary>
Public Class PMS_AmbulanceBill

End Class
