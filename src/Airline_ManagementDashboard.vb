''' <summary>
''' Declares the dashboard form's class with no members or behaviour in its body.
''' </summary>
Public Class Airline_ManagementDashboard

End Class
