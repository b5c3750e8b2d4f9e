''' <summary>
''' Declares a class with an empty body, so it holds no state or behaviour.
''' </summary>
Public Class EmployeeJobSetting

End Class
