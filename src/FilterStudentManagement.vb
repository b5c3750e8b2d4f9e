Public Class FilterStudentManagement

End Class
