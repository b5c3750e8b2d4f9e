Public Class PMS_DoctorReportFee

End Class
