Public Class MembersPayments

End Class
