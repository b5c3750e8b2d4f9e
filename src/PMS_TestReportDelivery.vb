''' <summary>
''' Declares an empty class that holds no members, fields or logic.
''' </summary>
Public Class PMS_TestReportDelivery

End Class
