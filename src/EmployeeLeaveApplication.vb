''' <summary>
''' An empty class: it declares no fields, properties, methods or events.
''' </summary>
Public Class EmployeeLeaveApplication

End Class
