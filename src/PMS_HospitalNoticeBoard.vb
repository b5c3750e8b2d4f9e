''' <summary>
''' Declares this class with an empty body, adding no members or behaviour.
''' </summary>
Public Class PMS_HospitalNoticeBoard

End Class
