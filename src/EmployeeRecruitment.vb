''' <summary>
''' Declares a class with nothing in its body and no behaviour.
''' </summary>
Public Class EmployeeRecruitment

End Class
