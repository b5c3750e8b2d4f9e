Public Class PMS_Anaesthetist

End Class
