''' <summary>
''' Declares the PatientProgress class, which has no members or code of its own.
''' </summary>
Public Class PatientProgress

End Class
