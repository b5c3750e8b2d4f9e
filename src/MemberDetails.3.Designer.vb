Partial Class MemberDetails
    Inherits System.Windows.Forms.Form

End Class
