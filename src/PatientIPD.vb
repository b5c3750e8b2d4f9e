''' <summary>
''' Declares the PatientIPD class, which has no members or code of its own.
''' </summary>
Public Class PatientIPD

End Class
