Public Class StudentInformation

End Class
