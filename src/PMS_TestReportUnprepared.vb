''' <summary>
''' An empty class that declares no members of its own.
''' </summary>
Public Class PMS_TestReportUnprepared

End Class
