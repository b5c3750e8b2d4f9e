' On disposal, empties the tables of this form's sales dataset and of
' RegisterMicrosoftVisualStudio.ds.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_MailParcel
  Inherits System.Windows.Forms.Form


  Private Sub Sales_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    dsSales.Tables.Clear()
    ' Code still using RegisterMicrosoftVisualStudio.ds finds it with no tables once this form is
    ' disposed.
    RegisterMicrosoftVisualStudio.ds.Tables.Clear()
  End Sub
End Class
