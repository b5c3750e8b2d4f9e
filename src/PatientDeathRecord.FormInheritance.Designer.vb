Partial Class PatientDeathRecord
    Inherits System.Windows.Forms.Form

End Class
