''' <summary>
''' Declares this public class with an empty body, so it has no members.
''' </summary>
Public Class DefaultSettingOMS

End Class
