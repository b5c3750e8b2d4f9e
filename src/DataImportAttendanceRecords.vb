Public Class DataImportAttendanceRecords

End Class
