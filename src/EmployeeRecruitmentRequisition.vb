''' <summary>
''' An empty class that declares no members and keeps no state.
''' </summary>
Public Class EmployeeRecruitmentRequisition

End Class
