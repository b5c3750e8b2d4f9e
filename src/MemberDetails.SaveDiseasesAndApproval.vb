' Saves a member's disease, allegation and police-case grid rows to the database and records
' authorization and approval on the member. Each save method builds one batch of SQL text with "?"
' placeholders, collecting the matching values through AddQueryValue in the same order, then binds
' those values as positional OleDb parameters. The disease and allegation/police saves first
' delete the member's existing rows and then insert one row per grid line, all in one command
' under one transaction. The remaining handlers move focus between fields, show or hide the death
' details, and run the authorize and approve updates after a confirmation prompt.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class MemberDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends the value to the shared list and returns a placeholder. Concatenating with "" turns
    ''' the value into a string, so Nothing becomes an empty string. The list order must match the
    ''' order in which placeholders appear in the SQL text, because OleDb binds "?" by position, not
    ''' by name.
    ''' </summary>
    Private Function AddQueryValue(values As List(Of Object), value As Object) As String
        values.Add(value & "")
        Return "?"
    End Function

    Private Sub SaveMemberDiseases()
        Dim values As New List(Of Object)
        ' The member's existing disease rows are deleted before the insert, so the grid's contents
        ' replace whatever was stored. If the grid holds no data rows, only this delete runs and
        ' the member is left with no diseases.
        SqlText = "Delete from MemberDiseases where MemberId=" & AddQueryValue(values, LabelMemberID.Text) & ";"

        Dim str As String = ""
        With DataGridViewMemberDiseases

            ' The loop stops one row short of Rows.Count, so the grid's last row is never saved.
            For RowCount As Integer = 0 To .Rows.Count - 2
                ' Each row becomes one "(?,...,?)" tuple with a leading ",  " separator. The
                ' fourteen values are added in the same order as the column list of the INSERT
                ' below.
                str &= ",  (" & AddQueryValue(values, LabelMemberID.Text) & ","                                 'MemberId
                str &= AddQueryValue(values, .Item("DiseaseName", RowCount).Value) & ","                    'DiseaseName
                str &= AddQueryValue(values, .Item("DiagnosisDate", RowCount).Value) & ","                  'DiagnosisDate
                str &= AddQueryValue(values, .Item("FamilyHistory", RowCount).Value) & ","              'FamilyHistory
                str &= AddQueryValue(values, .Item("FactorLevel", RowCount).Value) & ","              'FactorLevel
                str &= AddQueryValue(values, .Item("SeverityLevel", RowCount).Value) & ","              'SeverityLevel
                str &= AddQueryValue(values, .Item("Inhibitor", RowCount).Value) & ","              'Inhibitor
                str &= AddQueryValue(values, .Item("DeificitFactor", RowCount).Value) & ","              'DeificitFactor
                str &= AddQueryValue(values, .Item("DiseaseClass", RowCount).Value) & ","              'DiseaseClass
                str &= AddQueryValue(values, .Item("AffectedOrgans", RowCount).Value) & ","              'AffectedOrgans
                str &= AddQueryValue(values, .Item("CarrierOffspring", RowCount).Value) & ","              'CarrierOffspring
                str &= AddQueryValue(values, .Item("Treatment", RowCount).Value) & ","              'Treatment
                str &= AddQueryValue(values, .Item("Medicines", RowCount).Value) & ","              'Medicines
                str &= AddQueryValue(values, .Item("Note", RowCount).Value) & ","              'Note

                str &= AddQueryValue(values, UserName) & ")"
            Next
            ' Mid(str, 3) drops the first two characters of the leading separator. For example, ",
            ' (?,?)" becomes " (?,?)", so the VALUES list has no comma before its first tuple.
            If .Rows.Count > 1 Then
                SqlText &= " INSERT INTO [MemberDiseases]([MemberID],[DiseaseName],[DiagnosisDate],[FamilyHistory],FactorLevel,[SeverityLevel],[Inhibitor],[DeificitFactor],[DiseaseClass],[AffectedOrgans],[CarrierOffspring],[Treatment],[Medicines],[Note],[EntryBy]) VALUES " & Mid(str, 3) & ";"
            End If
        End With

        cmd = New OleDbCommand(SqlText, Conn)
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText
        ' Parameters are added in the order the values were collected, which is the order of the
        ' placeholders in SqlText.
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        Conn.Open()
        ' The delete and insert run as one ExecuteNonQuery inside a transaction, so a failed
        ' insert also undoes the delete.
        Dim tx As OleDbTransaction = Conn.BeginTransaction()
        cmd.Transaction = tx
        Try
            ' cmdresults receives the total number of rows affected by all statements in the
            ' batch.
            cmdresults = cmd.ExecuteNonQuery
            tx.Commit()
        Catch ex As Exception
            ' A failure during rollback is ignored, so the user still sees the original error
            ' message.
            Try
                tx.Rollback()
            Catch
            End Try
            MessageBox.Show(ex.Message)
            ' Exit Sub skips the Close at the end of the method, so the connection is closed here
            ' as well; Open would fail on a later save if it stayed open.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
    End Sub
    Private Sub SaveMemberAllegationAndPoliceCase()
        Dim values As New List(Of Object)
        ' Both child tables are cleared for the member in the same batch. The two MemberId values
        ' are the first two parameters, ahead of every row value.
        SqlText = "Delete from [MemberAllegation] where MemberId=" & AddQueryValue(values, LabelMemberID.Text) & ";"
        SqlText &= " Delete from MemberPoliceCase where MemberId=" & AddQueryValue(values, LabelMemberID.Text) & ";"

        Dim str As String = ""
        With DataGridViewMemberAllegations
            For RowCount As Integer = 0 To .Rows.Count - 2
                str &= ",  (" & AddQueryValue(values, LabelMemberID.Text) & ","                                  'MemberID
                ' Each row's time is shifted forward by its row index in minutes, so rows that
                ' share a time still get distinct values. For example, two rows at 10:00 are
                ' stored as 10:00 and 10:01. CStr formats the date using the current culture
                ' before it is sent.
                str &= AddQueryValue(values, CStr(DateAdd(DateInterval.Minute, RowCount, CDate(.Item("AllegationDateTime", RowCount).Value)))) & ","                       'AllegationDateTime
                str &= AddQueryValue(values, .Item("AllegationType", RowCount).Value) & ","              'AllegationType
                str &= AddQueryValue(values, .Item("AllegationBy", RowCount).Value) & ","              'AllegationBy
                str &= AddQueryValue(values, .Item("AllegationDescription", RowCount).Value) & ","              'AllegationDescription
                str &= AddQueryValue(values, UserName) & ")"
            Next
            If .Rows.Count > 1 Then
                SqlText &= " INSERT INTO [MemberAllegation]([MemberID],[AllegationDateTime],[AllegationType],[AllegationBy],[AllegationDescription],[EntryBy]) VALUES " & Mid(str, 3) & ";"
            End If
        End With

        ' Only the text buffer is reset; values keeps growing, so the police-case parameters
        ' follow the allegation ones in the same order as their statements.
        str = ""
        With DataGridViewMemberPoliceCaseRecords
            For RowCount As Integer = 0 To .Rows.Count - 2
                str &= ",  (" & AddQueryValue(values, LabelMemberID.Text) & ","                                 'MemberId
                str &= AddQueryValue(values, .Item("PoliceCaseNo", RowCount).Value) & ","                    'PoliceCaseNo
                str &= AddQueryValue(values, .Item("PoliceCaseDate", RowCount).Value) & ","                  'PoliceCaseDate
                str &= AddQueryValue(values, .Item("PoliceCaseArticleNo", RowCount).Value) & ","              'PoliceCaseArticleNo
                str &= AddQueryValue(values, .Item("PoliceCaseNoOfCriminals", RowCount).Value) & ","              'PoliceCaseNoOfCriminals
                str &= AddQueryValue(values, .Item("PoliceCaseShortDescription", RowCount).Value) & ","              'PoliceCaseShortDescription
                str &= AddQueryValue(values, .Item("PoliceCaseResult", RowCount).Value) & ","              'PoliceCaseResult
                str &= AddQueryValue(values, UserName) & ")"
            Next
            If .Rows.Count > 1 Then
                SqlText &= " INSERT INTO [MemberPoliceCase]([MemberID],[PoliceCaseNo],[PoliceCaseDate],[PoliceCaseArticleNo],[PoliceCaseNoOfCriminals],[PoliceCaseShortDescription],[PoliceCaseResult],[EntryBy]) VALUES " & Mid(str, 3) & ";"
            End If
        End With


        ' All three or four statements run as one command under one transaction, with the same
        ' rollback and close handling as the disease save.
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        Conn.Open()
        Dim tx As OleDbTransaction = Conn.BeginTransaction()
        cmd.Transaction = tx
        Try
            cmdresults = cmd.ExecuteNonQuery
            tx.Commit()
        Catch ex As Exception
            Try
                tx.Rollback()
            Catch
            End Try
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
    End Sub

    ''' <summary>
    ''' These LostFocus handlers send focus to a fixed next field whenever the user leaves the
    ''' field, whatever the tab order is.
    ''' </summary>
    Private Sub TextBoxNote_LostFocus(sender As Object, e As EventArgs) Handles TextBoxNote.LostFocus
        TextBoxNominatedByName.Focus()
    End Sub
    Private Sub TextBoxNominatedByPhone_LostFocus(sender As Object, e As EventArgs) Handles TextBoxNominatedByPhone.LostFocus
        TextBoxNomineeName.Focus()
    End Sub
    Private Sub TextBoxNomineePhone_LostFocus(sender As Object, e As EventArgs) Handles TextBoxNomineePhone.LostFocus
        TextBoxReferredByName.Focus()
    End Sub
    Private Sub TextBoxReferredByAddress_LostFocus(sender As Object, e As EventArgs) Handles TextBoxReferredByAddress.LostFocus
        DataGridViewChildren.Focus()
    End Sub
    Private Sub CheckBoxIsDead_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIsDead.CheckedChanged
        ' The death-information group is visible exactly while the box is checked.
        GroupBoxDeathInfo.Visible = CheckBoxIsDead.Checked
    End Sub

    Private Sub ButtonAuthorize_Click(sender As Object, e As EventArgs) Handles ButtonAuthorize.Click
        Try
            ' An empty Authorization By stops the save before any prompt or database call.
            If TextBoxAuthorizationBy.Text = "" Then : MessageBox.Show("Provide Authorization By", mazedatech) : Exit Sub : End If


            If MessageBox.Show("Are you sure to authorize?", mazedatech, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim values As New List(Of Object)
                ' getdate() stamps the time on the database server rather than the client. The
                ' member is matched by LoginName against the member ID label.
                SqlText = "Update Members Set IsAuthorized=1, " _
                          & "AuthorizationBy=" & AddQueryValue(values, TextBoxAuthorizationBy.Text) & "," _
                          & "AuthorizationByDetails=" & AddQueryValue(values, TextBoxAuthorizationByDetails.Text) & "," _
                          & "AuthorizationOn=getdate()," _
                          & "AuthorizationEntryBy=" & AddQueryValue(values, UserName) & " Where LoginName=" & AddQueryValue(values, LabelMemberID.Text)
                cmd = New OleDbCommand(SqlText, Conn)
                For Each value As Object In values
                    cmd.Parameters.AddWithValue("?", value)
                Next
                ' The update is executed through the adapter's Fill, which opens and closes the
                ' connection itself when it is closed.
                da.SelectCommand = cmd
                ' Any rows left in this table from an earlier fill are cleared first.
                If ds.Tables("MemberAuthorization") IsNot Nothing Then ds.Tables("MemberAuthorization").Clear()
                da.Fill(ds, "MemberAuthorization")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub
    Private Sub ButtonApprove_Click(sender As Object, e As EventArgs) Handles ButtonApprove.Click
        Try
            ' An empty Approved By stops the approval before the prompt.
            If TextBoxApprovedBy.Text = "" Then : MessageBox.Show("Provide Approved By", mazedatech) : Exit Sub : End If


            If MessageBox.Show("Are you sure to approve?", mazedatech, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim values As New List(Of Object)
                ' This mirrors the authorize update but sets the approval columns. The parameter
                ' order is ApprovedBy, ApprovedByDetails, UserName, then the member ID.
                SqlText = "Update Members Set IsApproved=1, " _
                          & "ApprovedBy=" & AddQueryValue(values, TextBoxApprovedBy.Text) & "," _
                          & "ApprovedByDetails=" & AddQueryValue(values, TextBoxApprovedByDetails.Text) & "," _
                          & "ApprovedOn=getdate()," _
                          & "ApproveEntryBy=" & AddQueryValue(values, UserName) & " Where LoginName=" & AddQueryValue(values, LabelMemberID.Text)
                cmd = New OleDbCommand(SqlText, Conn)
                For Each value As Object In values
                    cmd.Parameters.AddWithValue("?", value)
                Next
                da.SelectCommand = cmd
                If ds.Tables("MemberAuthorization") IsNot Nothing Then ds.Tables("MemberAuthorization").Clear()
                da.Fill(ds, "MemberAuthorization")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

End Class
