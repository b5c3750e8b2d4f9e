''' <summary>
''' Projector display that other forms drive through UpdateTextBoxValue, which sends a value to a
''' text box, the footer label or the two patient grids by control name. Patient lists arrive as
''' CRLF-separated "serial#name#number" lines that are shared out alternately between the two grids,
''' with digits shown in Bangla. Timer1 keeps date and time current; Timer2, started once the form
''' is shown and laid out, scrolls the footer leftward, and both stop on close.
''' </summary>
Public Class FormProjectorPatientQueue
    ' Public method to update the display values from other forms
    Public Sub UpdateTextBoxValue(ByVal value As String, ByVal name As String)
        ' Names are matched exactly and case-sensitively; an unknown name changes nothing.
        If name = "TextBoxDisplay1" Then TextBoxDisplay1.Text = value
        If name = "TextBoxDisplay2" Then TextBoxDisplay2.Text = value
        If name = "DisplayFooter" Then LabelFooter.Text = value
        If name = "PatientNameList" Then
            ShowGridPatient(value)
        End If
        If name = "DisplayDetails" Then TextBoxDisplayDetails.Text = value

    End Sub
    ''' <summary>
    ''' Each non-empty line needs at least three #-separated fields. Even indexes go to
    ''' DataGridView2 and odd ones to DataGridView1, and empty lines still count, so "1#A#30" then
    ''' "2#B#41" put "১" with "A (৩০)" in grid 2 and B in grid 1.
    ''' </summary>
    Private Sub ShowGridPatient(ByVal PatientList As Object)
        ' Clearing first makes every call replace the whole list rather than append to it.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        Dim i As Integer = 0
        Dim Blist1 As String = PatientList.ToString
        Dim splitB As String() = Blist1.Split(New String() {vbCrLf}, StringSplitOptions.None)
        For j As Integer = 0 To splitB.Length - 1
            If (i Mod 2 <> 0) And (splitB(j) <> "") Then

                DataGridView1.Rows.Add()
                DataGridView1.Item("SL1", DataGridView1.Rows.Count - 1).Value = getNumberFromEnglishToBangla(splitB(j).Split("#")(0))
                DataGridView1.Item("Name1", DataGridView1.Rows.Count - 1).Value = splitB(j).Split("#")(1) & " (" & getNumberFromEnglishToBangla(splitB(j).Split("#")(2)) & ")"
            End If

            If (i Mod 2 = 0) And (splitB(j) <> "") Then

                DataGridView2.Rows.Add()
                DataGridView2.Item("SL2", DataGridView2.Rows.Count - 1).Value = getNumberFromEnglishToBangla(splitB(j).Split("#")(0))
                DataGridView2.Item("Name2", DataGridView2.Rows.Count - 1).Value = splitB(j).Split("#")(1) & " (" & getNumberFromEnglishToBangla(splitB(j).Split("#")(2)) & ")"
            End If
            i = i + 1
        Next
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        LabelDate.Text = Now.ToString("dd/MM/yyyy")
        ' "hh" with "tt" gives 12-hour time with an AM/PM marker.
        LabelTime.Text = Now.ToString("hh:mm tt")
    End Sub

    Private Sub FormProjectorPatientQueue_Load(sender As Object, e As EventArgs) Handles Me.Load
        LabelDate.Text = Now.ToString("dd/MM/yyyy")
        LabelTime.Text = Now.ToString("hh:mm tt")
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub FormProjectorPatientQueue_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' For a 1000-pixel form, grid 1 is 490 wide, and grid 2 is 488 wide starting at x=500.
        DataGridView1.Width = Me.Width / 2 - 10
        DataGridView2.Width = Me.Width / 2 - 12
        DataGridView2.Location = New Point(Me.Width / 2, DataGridView2.Location.Y)
        ' The footer starts flush with the right edge before scrolling begins.
        LabelFooter.Left = Me.Width - LabelFooter.Width
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        LabelFooter.Left -= 5
        ' Once the label has fully left the left edge, it re-enters from the right edge.
        If LabelFooter.Left + LabelFooter.Width < 0 Then
            LabelFooter.Left = Me.Width
        End If
    End Sub

    Private Sub FormProjectorPatientQueue_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Timer1.Enabled = False
        Timer2.Enabled = False
    End Sub

    ''' <summary>
    ''' Writes the digits 0-9 of a text as Bangla digits; other characters stay as they are.
    ''' </summary>
    Private Function getNumberFromEnglishToBangla(ByVal EnglishNumber As String) As String
        Dim Bangla As New System.Text.StringBuilder
        For Each c As Char In EnglishNumber
            ' Digits are offset from U+09E6, the Bengali digit zero, so '7' becomes U+09ED.
            Bangla.Append(If(c >= "0"c AndAlso c <= "9"c, ChrW(&H9E6 + AscW(c) - AscW("0"c)), c))
        Next
        Return Bangla.ToString
    End Function
End Class
