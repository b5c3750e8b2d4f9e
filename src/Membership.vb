Public Class Membership

End Class
