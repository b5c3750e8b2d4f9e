Partial Class scm_SalesContract
    Inherits System.Windows.Forms.Form

End Class
