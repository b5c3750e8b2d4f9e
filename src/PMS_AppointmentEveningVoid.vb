''' <summary>
''' Declares a class whose body here adds no members or behaviour.
''' </summary>
Public Class PMS_AppointmentEveningVoid

End Class
