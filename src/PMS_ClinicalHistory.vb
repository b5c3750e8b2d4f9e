''' <summary>
''' Declares the class; its body holds no fields, methods or behaviour.
''' </summary>
Public Class PMS_ClinicalHistory

End Class
