' Marks registrations as temporarily suspended or unsuspended in bulk, using track numbers entered
' one per line in two text boxes. Each button handler splits its box's text and keeps the
' non-blank trimmed values. It then builds an UPDATE on the Registration table with one positional
' ? placeholder per value and sends the values as OleDb parameters in the same order. Statements
' run through the command, adapter, dataset and connection shared on
' RegisterMicrosoftVisualStudio, so each handler overwrites that shared state. The TextChanged
' handlers keep two labels showing how many values the next click would send.
Imports ClassLibraryMicrosoftVisualStudio

Public Class PMS_TemporarySuspendedTracks
    ''' <summary>
    ''' Sets TemporarySuspended=1 for every listed track number, sending the update in batches
    ''' rather than as one statement.
    ''' </summary>
    Private Sub ButtonSuspend_Click(sender As Object, e As EventArgs) Handles ButtonSuspend.Click
        Dim TracksList As String = ""
        Dim TrackValues As New List(Of String)

        Dim Tracks As String()
        Try
            Tracks = TextBoxSupendTracks.Text.Split(vbNewLine)
            TracksList = ""
            Dim k As Integer
            k = 0
            For i As Integer = 0 To Tracks.Length - 1
                If Tracks(i).Trim <> "" Then
                    ' Each value appends ", ?". The leading comma is dropped later by Mid(..., 2),
                    ' so ", ?, ?" becomes " ?, ?" inside IN ( ).
                    TracksList = TracksList & ", ?"
                    ' The LF and any surrounding spaces or tabs are removed before the value is sent
                    ' to the database.
                    TrackValues.Add(Tracks(i).Trim)
                End If
                k = k + 1
                If k = 1001 Then
                    RegisterMicrosoftVisualStudio.ds.Tables.Clear()
                    TracksList = TracksList.Replace(vbLf, "")
                    RegisterMicrosoftVisualStudio.SqlText = "Update Registration set TemporarySuspended=1 Where TrackNumber in (" & Mid(TracksList, 2) & ");"
                    RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                    ' OleDb matches ? placeholders by position, not by name, so TrackValues must
                    ' stay in the same order as the placeholders appended above.
                    For Each TrackValue As String In TrackValues
                        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("?", TrackValue)
                    Next
                    RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
                    ' Fill is used here only to execute the UPDATE. The dataset's tables are
                    ' cleared before the next statement is built.
                    RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "SuspendedDone")
                    ' Both the placeholder text and the value list are reset together, so the next
                    ' batch starts empty and the counts stay equal.
                    TracksList = ""
                    TrackValues.Clear()
                    k = 0
                End If
            Next i

            RegisterMicrosoftVisualStudio.ds.Tables.Clear()
            TracksList = TracksList.Replace(vbLf, "")


            ' Runs the remaining batch only if at least one non-blank value was collected after
            ' the last flush. With an empty box, nothing is sent.
            If TracksList <> "" Then
                RegisterMicrosoftVisualStudio.SqlText = "Update Registration set TemporarySuspended=1 Where TrackNumber in (" & Mid(TracksList, 2) & ");"
                RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                For Each TrackValue As String In TrackValues
                    RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("?", TrackValue)
                Next
                RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
                RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "SuspendedDone")
            End If

            ' Reached only when every batch succeeded. A failure jumps to Catch, and this handler
            ' does not undo batches that were already executed.
            MessageBox.Show("Suspended", RegisterMicrosoftVisualStudio.belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ButtonSuspend_Click but sets TemporarySuspended=0 and fills UnsuspendedDone. Any
    ''' change to the batching or parameter logic must be made in both handlers.
    ''' </summary>
    Private Sub ButtonUnsupend_Click(sender As Object, e As EventArgs) Handles ButtonUnsupend.Click
        Dim TracksList As String = ""
        Dim TrackValues As New List(Of String)

        Dim Tracks As String()
        Try
            Tracks = TextBoxUnsuspendTracks.Text.Split(vbNewLine)
            TracksList = ""
            Dim k As Integer
            k = 0
            For i As Integer = 0 To Tracks.Length - 1
                If Tracks(i).Trim <> "" Then
                    TracksList = TracksList & ", ?"
                    TrackValues.Add(Tracks(i).Trim)
                End If
                k = k + 1
                If k = 1001 Then
                    RegisterMicrosoftVisualStudio.ds.Tables.Clear()
                    TracksList = TracksList.Replace(vbLf, "")
                    RegisterMicrosoftVisualStudio.SqlText = "Update Registration set TemporarySuspended=0 Where TrackNumber in (" & Mid(TracksList, 2) & ");"
                    RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                    For Each TrackValue As String In TrackValues
                        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("?", TrackValue)
                    Next
                    RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
                    RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "UnsuspendedDone")
                    TracksList = ""
                    TrackValues.Clear()
                    k = 0
                End If
            Next i

            RegisterMicrosoftVisualStudio.ds.Tables.Clear()
            TracksList = TracksList.Replace(vbLf, "")


            If TracksList <> "" Then
                RegisterMicrosoftVisualStudio.SqlText = "Update Registration set TemporarySuspended=0 Where TrackNumber in (" & Mid(TracksList, 2) & ");"
                RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
                For Each TrackValue As String In TrackValues
                    RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("?", TrackValue)
                Next
                RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
                RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "UnsuspendedDone")
            End If

            MessageBox.Show("Unsuspended Done", RegisterMicrosoftVisualStudio.belnelor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try

    End Sub

    Private Sub ButtonClearSuspend_Click(sender As Object, e As EventArgs) Handles ButtonClearSuspend.Click
        ' Assigning the text raises TextChanged, which resets the count label to 0.
        TextBoxSupendTracks.Text = ""
    End Sub

    Private Sub ButtonClearUnsuspended_Click(sender As Object, e As EventArgs) Handles ButtonClearUnsuspended.Click
        TextBoxUnsuspendTracks.Text = ""
    End Sub

    Private Sub TextBoxSupendTracks_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSupendTracks.TextChanged
        ' This counts the non-blank lines, which are the track numbers sent to the database.
        LabelTotalSuspand.Text = Array.FindAll(TextBoxSupendTracks.Text.Split(vbNewLine), Function(t) t.Trim <> "").Length
    End Sub

    Private Sub TextBoxUnsuspendTracks_TextChanged(sender As Object, e As EventArgs) Handles TextBoxUnsuspendTracks.TextChanged
        ' Uses the same split and blank test as ButtonUnsupend_Click, so the label matches the
        ' number of values that click would send.
        LabelTotalUnsuspand.Text = Array.FindAll(TextBoxUnsuspendTracks.Text.Split(vbNewLine), Function(t) t.Trim <> "").Length
    End Sub
End Class
