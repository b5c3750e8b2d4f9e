' Empties the Tables collections of two form fields once the form has closed.
Imports System.Math
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_RFForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FormClosed fires only after closing can no longer be cancelled, so tables are dropped only
    ''' on a real close.
    ''' </summary>
    Private Sub RFForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ds.Tables.Clear()
        dsRF.Tables.Clear()
    End Sub

End Class
