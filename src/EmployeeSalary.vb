Public Class EmployeeSalary

End Class
