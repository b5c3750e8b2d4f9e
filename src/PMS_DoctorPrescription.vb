''' <summary>
''' Declares the public class; this declaration adds no fields, methods or event handlers.
''' </summary>
Public Class PMS_DoctorPrescription

End Class
