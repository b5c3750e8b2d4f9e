Public Class StudentSubjects

End Class
