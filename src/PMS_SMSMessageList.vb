Public Class PMS_SMSMessageList

End Class
