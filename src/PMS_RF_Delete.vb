''' <summary>
''' Declares the PMS_RF_Delete class; the body shown here holds no members or logic.
''' </summary>
Public Class PMS_RF_Delete

End Class
