Public Class PMS_DoctorConsultancyFees

End Class
