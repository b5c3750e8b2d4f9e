Public Class PMS_Assistants

End Class
