Public Class StudentAcademicRegistration

End Class
