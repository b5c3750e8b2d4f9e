''' <summary>
''' An empty class declaration: no fields, properties or methods are defined.
''' </summary>
Public Class EmployeeProductionBonusChart

End Class
