Public Class FilterStudentBilling

End Class
