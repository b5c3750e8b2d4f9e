''' <summary>
''' Declares the class AlnoLiaRecords; no members are declared in this file.
''' </summary>
Public Class AlnoLiaRecords

End Class
