''' <summary>
''' Declares the PatientQueueToken class, with no fields, methods or event handlers here.
''' </summary>
Public Class PatientQueueToken

End Class
