''' <summary>
''' Declares the class AlnoLiaReports; no members are declared in this file.
''' </summary>
Public Class AlnoLiaReports

End Class
