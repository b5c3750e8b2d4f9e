''' <summary>
''' Declares the PatientObservation class, which holds no fields, methods or event handlers.
''' </summary>
Public Class PatientObservation

End Class
