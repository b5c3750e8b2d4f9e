''' <summary>
''' Declares this class; this declaration itself holds no fields, methods or events.
''' </summary>
Public Class PMS_TestReportGenerateWordSupport

End Class
