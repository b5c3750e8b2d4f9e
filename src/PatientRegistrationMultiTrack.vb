''' <summary>
''' Declares the PatientRegistrationMultiTrack class, which has no members or code of its own.
''' </summary>
Public Class PatientRegistrationMultiTrack

End Class
