''' <summary>
''' Declares the PatientOperationAgreement class, which has no members or code of its own.
''' </summary>
Public Class PatientOperationAgreement

End Class
