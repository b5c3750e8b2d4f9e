' Fills the death record form from a track number and turns its two grids into delimited text.
' Each change of the track number clears the form, and from eight characters on the form loads the
' patient ID plus the ward, bed, cabin and unit from the first matching Registration row. The
' query reuses the class's shared command, adapter and dataset fields, so its table is emptied
' before each fill.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PatientDeathRecord
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Runs first so a changed or shortened number never leaves the previous patient's details
        ' showing.
        ClearAll()
        If Len(TextBoxTrackNumber.Text) < 8 Then
            TextBoxPatientId.Text = ""
            Exit Sub
        End If
        TextBoxAdmissionRegNo.Text = TextBoxTrackNumber.Text
        ' Quotes are doubled because GetSingleData receives raw SQL text.
        TextBoxPatientId.Text = GetSingleData("Registration", "PatientID", "Select PatientID From Registration Where TrackNumber='" & TextBoxTrackNumber.Text.Replace("'", "''") & "'")
        ' The coalesce calls turn null Ward, Bed and Cabin into empty strings so they can go
        ' straight into the text boxes. Unit comes from the first matching AccommodationAllocation
        ' row, and is empty for a track never admitted.
        SqlText = "Select top 1 TrackDate, coalesce(PatientTrackAge,'300000') as PatientTrackAge,coalesce(Ward,'') as Ward, coalesce(Bed,'') as Bed, coalesce(Cabin,'') as Cabin, (select top 1 Unit from AccommodationAllocation aa Where aa.TrackNumber=Registration.TrackNumber) as Unit from Registration where TrackNumber=?"
        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb binds the ? placeholder by position, so the parameter name is only a label.
        cmd.Parameters.AddWithValue("TrackNumber", TextBoxTrackNumber.Text)
        da.SelectCommand = cmd

        ' Fill appends rows, so without this Rows(0) could hold an earlier track's data.
        If ds.Tables("PatientTrackRecrod") IsNot Nothing Then
            ds.Tables("PatientTrackRecrod").Clear()
        End If

        da.Fill(ds, "PatientTrackRecrod")

        If ds.Tables("PatientTrackRecrod").Rows.Count > 0 Then
            With ds.Tables("PatientTrackRecrod").Rows(0)
                TextBoxWard.Text = .Item("Ward")
                TextBoxBed.Text = .Item("Bed")
                TextBoxCabin.Text = .Item("Cabin")
                ' Unit is not coalesced in the query, so appending "" turns a null Unit into an
                ' empty string.
                ComboBoxUnit.Text = .Item("Unit") & ""
            End With
        End If
    End Sub

    Private Sub ClearAll()
        TextBoxPatientId.Text = ""
        TextBoxPatientName.Text = ""
        TextBoxPatientAddress.Text = ""
        ComboBoxDistrict.Text = ""
        ComboBoxPatientAgeYear.Text = "30"
        ComboBoxPatientAgeMonth.Text = "00"
        ComboBoxPatientAgeDay.Text = "00"
        ComboBoxSex.Text = ""
        TextBoxMobile.Text = ""
        TextBoxWard.Text = ""
        TextBoxBed.Text = ""
        TextBoxCabin.Text = ""
        ComboBoxUnit.Text = ""
        ComboBoxIsAutopsyResultInCertification.Text = ""
        RichTextBoxExternalCauseDescription.Text = ""
        RichTextBoxRemarks.Text = ""
        DataGridViewDeathCauseAndTimeInterval.Rows.Clear()
        DataGridViewSignificantCondition.Rows.Clear()
    End Sub
    Private Function GetSignificantCondition() As String
        Dim Str As String = ""
        For N As Integer = 0 To DataGridViewSignificantCondition.Rows.Count - 1
            ' Semicolons are stripped from cells so the ';' between condition and interval stays
            ' unambiguous.
            Str = Str & "# " & DataGridViewSignificantCondition.Item("SignificantCondition", N).Value.ToString.Replace(";", "") & ";" & DataGridViewSignificantCondition.Item("ConditionTimeInterval", N).Value.ToString.Replace(";", "")
        Next
        ' Mid from position 3 drops the leading "# ". For example, rows (Sepsis, 2 days) and
        ' (Shock, 1 hr) give "Sepsis;2 days# Shock;1 hr", and an empty grid gives "".
        Return Mid(Str, 3).Trim
    End Function
    Private Function GetDeathCauseAndTimeInterval() As String
        Dim Str As String = ""
        For N As Integer = 0 To DataGridViewDeathCauseAndTimeInterval.Rows.Count - 1
            Str = Str & "# " & DataGridViewDeathCauseAndTimeInterval.Item("DeathCause", N).Value.ToString.Replace(";", "") & ";" & DataGridViewDeathCauseAndTimeInterval.Item("TimeInterval", N).Value.ToString.Replace(";", "")
        Next
        ' Same format as GetSignificantCondition, with cause and interval pairs.
        Return Mid(Str, 3).Trim
    End Function

End Class
