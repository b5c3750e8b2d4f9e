Public Class PMS_ServicePackage

End Class
