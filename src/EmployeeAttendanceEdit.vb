Public Class EmployeeAttendanceEdit

End Class
