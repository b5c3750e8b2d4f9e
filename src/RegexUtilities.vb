Imports System.Text.RegularExpressions

''' <summary>Checks e-mail addresses before mail is sent to them.</summary>
Public Class RegexUtilities
    ''' <summary>True for one address of the form name@domain.tld, with no spaces.</summary>
    Public Function IsValidEmail(ByVal strIn As String) As Boolean
        If String.IsNullOrEmpty(strIn) Then Return False
        Return Regex.IsMatch(strIn, "^[^@\s]+@[^@\s]+\.[^@\s.]+$")
    End Function
End Class
