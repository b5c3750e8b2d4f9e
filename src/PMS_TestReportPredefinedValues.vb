Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Lists the predefined values (GeneratedReportPredefinedValue) of the field named by
''' LabelPredefinedField. A double-click puts one value into the caller's box; Selection Done
''' adds every ticked value, then the sign line when Add Sign is ticked.
''' </summary>
Public Class PMS_TestReportPredefinedValues
    ''' <summary>
    ''' Set only by passRichTextBox. While it is Nothing, both double-click and Selection Done
    ''' return without writing anything or closing the form.
    ''' </summary>
    Dim TargetBox As RichTextBox
    ''' <summary>
    ''' This is the mode for the first value written into TargetBox. Selection Done switches to
    ''' appending after that first value.
    ''' </summary>
    Dim AppendValue As Boolean

    ''' <summary>
    ''' Append False replaces the box's text; True adds to its end.
    ''' </summary>
    Public Sub passRichTextBox(ByVal rtb As RichTextBox, ByVal FieldNo As Integer, ByVal ReportName As String, ByVal Append As Boolean)
        TargetBox = rtb
        AppendValue = Append
        Text = "Predefined Values - " & ReportName
        ' The sign line starts as UserFullName but stays editable, and Selection Done writes
        ' whatever this box holds at that moment.
        TextBoxSign.Text = UserFullName
    End Sub

    Private Sub PMS_TestReportPredefinedValues_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' OleDb binds each ? by position, so the parameter name added below is only a label.
            SqlText = "select Code, Title, PredefinedValue from GeneratedReportPredefinedValue where PredefinedField=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@PredefinedField", LabelPredefinedField.Text)
            da.SelectCommand = cmd
            ' Fill adds rows to an existing table, so the shared table is emptied first; otherwise
            ' each showing would repeat the earlier values.
            If ds.Tables("PredefinedValues") IsNot Nothing Then ds.Tables("PredefinedValues").Clear()
            da.Fill(ds, "PredefinedValues")
            DataGridView1.Rows.Clear()
            For Each Row As DataRow In ds.Tables("PredefinedValues").Rows
                DataGridView1.Rows.Add(False, Row("Title").ToString, Row("PredefinedValue").ToString)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' This is a preview only: the current row's value always replaces RichTextBoxValue, so RTF
        ' values show with their formatting.
        PutValue(RichTextBoxValue, CStr(DataGridView1.CurrentRow.Cells("PredefinedValue").Value), False)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 OrElse TargetBox Is Nothing Then Exit Sub
        PutValue(TargetBox, CStr(DataGridView1("PredefinedValue", e.RowIndex).Value), AppendValue)
        ' One value is written and the form closes, so ticks made beforehand are not applied.
        Close()
    End Sub

    Private Sub ButtonSelectionDone_Click(sender As Object, e As EventArgs) Handles ButtonSelectionDone.Click
        If TargetBox Is Nothing Then Exit Sub
        ' Commits a checkbox cell that is still being edited, so the last tick clicked is read
        ' with its new value.
        DataGridView1.EndEdit()
        ' Example: with AppendValue False and rows 1 and 3 ticked, row 1 replaces the box's text,
        ' then row 3 is appended after it.
        Dim Append As Boolean = AppendValue
        For Each Row As DataGridViewRow In DataGridView1.Rows
            If CBool(Row.Cells("ItemSelect").Value) Then
                PutValue(TargetBox, CStr(Row.Cells("PredefinedValue").Value), Append)
                Append = True
            End If
        Next
        ' The sign is always appended on a new line, even when no row was ticked.
        If CheckBoxSign.Checked Then PutValue(TargetBox, vbCrLf & TextBoxSign.Text, True)
        Close()
    End Sub

    ''' <summary>
    ''' Values saved as RTF keep their formatting; others go in as plain text.
    ''' </summary>
    Private Sub PutValue(ByVal Box As RichTextBox, ByVal Value As String, ByVal Append As Boolean)
        ' A null cell becomes empty text so StartsWith does not throw.
        If Value Is Nothing Then Value = ""
        If Value.StartsWith("{\rtf") Then
            If Append Then
                ' An empty selection at the end makes SelectedRtf insert there instead of
                ' replacing existing text.
                Box.Select(Box.TextLength, 0)
                Box.SelectedRtf = Value
            Else
                Box.Rtf = Value
            End If
        ElseIf Append Then
            ' The line break is added only when the box already holds text, so an empty box gets
            ' no leading blank line.
            Box.AppendText(If(Box.TextLength > 0, vbCrLf, "") & Value)
        Else
            Box.Text = Value
        End If
    End Sub
End Class
