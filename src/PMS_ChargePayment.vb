''' <summary>
''' Declares the class. Its body holds no fields, properties or methods.
''' </summary>
Public Class PMS_ChargePayment

End Class
