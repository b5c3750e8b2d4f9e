''' <summary>
''' Declares the public class, whose declaration here holds no fields, methods or event handlers.
''' </summary>
Public Class PMS_ServicePreparation

End Class
