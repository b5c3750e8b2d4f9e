Public Class PMS_B2BFacilitySetup

End Class
