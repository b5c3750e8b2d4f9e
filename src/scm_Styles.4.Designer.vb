Partial Class scm_Styles
    Inherits System.Windows.Forms.Form

End Class
