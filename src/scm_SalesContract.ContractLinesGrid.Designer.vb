Partial Class scm_SalesContract
    Inherits System.Windows.Forms.Form

    Private WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
