Public Class StudentMarks

End Class
