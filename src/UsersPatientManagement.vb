''' <summary>
''' An empty class: it declares no fields, methods or behavior at all.
''' </summary>
Public Class UsersPatientManagement

End Class
