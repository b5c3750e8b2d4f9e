''' <summary>
''' Declares the form class with no members, events or handlers of its own.
''' </summary>
Public Class FormAirlineSMS

End Class
