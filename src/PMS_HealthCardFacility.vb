Public Class PMS_HealthCardFacility

End Class
