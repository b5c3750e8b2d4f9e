''' <summary>
''' The opening menu puts the module code (I, P, H, ST, HR, A, S or B) in TextBoxModule.
''' </summary>
Public Class AlnoLiaLiabilitiesVoid

End Class
