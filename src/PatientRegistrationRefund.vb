''' <summary>
''' Declares the PatientRegistrationRefund class, which has no members or code of its own.
''' </summary>
Public Class PatientRegistrationRefund

End Class
