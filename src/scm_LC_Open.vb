''' <summary>
''' Declares a public class with no members, state or behaviour.
''' </summary>
Public Class scm_LC_Open

End Class
