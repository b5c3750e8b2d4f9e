Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Finds registrations by patient name, phone or track number. The title picks the table
''' ("Registration Evening" or the day registrations); a double-click writes the value of the given
''' result column (0 PatientID, 1 TrackNumber) into the caller's text box.
''' </summary>
Public Class SearchForm
    ''' <summary>
    ''' Receives the double-clicked value; when it is left Nothing, a double-click only closes the
    ''' form.
    ''' </summary>
    Dim TargetBox As TextBox
    ''' <summary>
    ''' Indexes the grid's columns in SELECT order, so 0 and 1 depend on PatientID and TrackNumber
    ''' staying first.
    ''' </summary>
    Dim ValueColumn As Integer
    ''' <summary>
    ''' Only passTextbox changes this, and never back, so the evening table stays chosen for the
    ''' form's life.
    ''' </summary>
    Dim RegistrationTable As String = "Registration"

    Public Sub passTextbox(ByVal tb As TextBox, ByVal Column As Integer, ByVal Title As String)
        TargetBox = tb
        ValueColumn = Column
        Text = "Search - " & Title
        If Title = "Registration Evening" Then RegistrationTable = "RegistrationEvening"
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Try
            ' The table name comes from one of two fixed strings, since OLE DB parameters cannot
            ' name a table.
            SqlText = "select top 200 r.PatientID, r.TrackNumber, r.TrackDate, p.PatientName, p.PatientPhone2 from " & RegistrationTable & " r inner join Patient p on r.PatientID=p.PatientId where p.PatientName like ? or p.PatientPhone2 like ? or r.TrackNumber like ? order by r.TrackDate desc"
            cmd = New OleDbCommand(SqlText, Conn)
            ' Placeholders are positional, so these three must follow the WHERE order; typing 017
            ' matches %017% anywhere in each field.
            cmd.Parameters.AddWithValue("@PatientName", "%" & TextBoxSearchValue.Text & "%")
            cmd.Parameters.AddWithValue("@PatientPhone", "%" & TextBoxSearchValue.Text & "%")
            cmd.Parameters.AddWithValue("@TrackNumber", "%" & TextBoxSearchValue.Text & "%")
            da.SelectCommand = cmd
            ' Fill appends, so old results are cleared first.
            If ds.Tables("SearchRegistration") IsNot Nothing Then ds.Tables("SearchRegistration").Clear()
            da.Fill(ds, "SearchRegistration")
            DataGridView1.DataSource = ds.Tables("SearchRegistration")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxSearchValue_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxSearchValue.KeyDown
        ' Enter runs the same search as the button.
        If e.KeyCode = Keys.Enter Then ButtonSearch.PerformClick()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A header double-click gives RowIndex -1.
        If e.RowIndex < 0 OrElse ValueColumn >= DataGridView1.Columns.Count Then Exit Sub
        If TargetBox IsNot Nothing Then TargetBox.Text = DataGridView1(ValueColumn, e.RowIndex).Value.ToString
        Close()
    End Sub
End Class
