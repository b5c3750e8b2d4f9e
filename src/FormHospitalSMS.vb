''' <summary>
''' Declares the FormHospitalSMS class; its body declares no members.
''' </summary>
Public Class FormHospitalSMS

End Class
