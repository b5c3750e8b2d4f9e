''' <summary>
''' Declares the FormLabelPrint class; its body declares no members.
''' </summary>
Public Class FormLabelPrint

End Class
