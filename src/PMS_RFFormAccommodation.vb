''' <summary>
''' Declares the PMS_RFFormAccommodation class; the body shown here holds no members.
''' </summary>
Public Class PMS_RFFormAccommodation

End Class
