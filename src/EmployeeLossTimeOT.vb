''' <summary>
''' An empty class: its body declares nothing and holds no state.
''' </summary>
Public Class EmployeeLossTimeOT

End Class
