Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared   'import the shared reference
Imports System.Net.Mail

Partial Public Class Patient
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies only when PassTextbox set Checker to 1: on closing, the calling form's text box
    ''' receives whatever patient ID this form shows at that moment, whether it was typed, picked
    ''' from the grid or just generated by a save.
    ''' </summary>
    Private Sub NewPatient_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Checker = 1 Then


            Try
                If Not IsDBNull(TextBoxPatientId.Text) Then
                    localTextBox.Text = TextBoxPatientId.Text.ToString
                End If
                Me.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Every table in the shared dataset is dropped first, so lookup tables cached there by other
    ''' forms are filled again from the database here instead of reused.
    ''' </summary>
    Private Sub Patient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ds.Tables.Clear()
        PopulateLocalCombos()
        ComboBoxSex.SelectedIndex = 0

        ' Moves the picker thirty years back (same day and month, year minus 30); because the
        ' value changes, DateTimePickerBirthDate_ValueChanged runs and fills the age boxes, so a
        ' fresh form starts with an age of about thirty years.
        DateTimePickerBirthDate.Value = DateAdd(DateInterval.Year, -30, DateTimePickerBirthDate.Value.Date)

        ' A "Normal User" cannot choose a health card type, reset a patient's apps access, or see
        ' and enter the second phone number.
        If UserType = "Normal User" Then
            ComboBoxHealthCardType.Enabled = False
            ButtonResetAppsAccess.Visible = False
            LabelMobile.Visible = False
            TextBoxPatientPhone2.Visible = False

        End If

    End Sub
    ''' <summary>
    ''' Each lookup query unions a blank row with the table's values, so every combo offers an empty
    ''' choice; the target table is cleared before Fill so that calling this again replaces its rows
    ''' instead of appending to them.
    ''' </summary>
    Public Sub PopulateLocalCombos()

        Me.WindowState = FormWindowState.Maximized

        'populate country combo
        SqlText = "select '' as CountryName union select CountryName from Countries "
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("Countries") IsNot Nothing Then ds.Tables("Countries").Clear()
        da.Fill(ds, "Countries")
        ' Because of the union's blank row, a query that succeeds returns at least one row, so in
        ' practice the country combo is always populated.
        If ds.Tables("Countries").Rows.Count > 0 Then
            PopulateCombo(ComboBoxCountry, ds, "Countries", "CountryName")
        End If
        ComboBoxCountry.Text = ""
        ComboBoxSex.SelectedIndex = 0

        'populate district combo
        SqlText = "select '' as District union select Distinct District from BangladeshLocationsThana"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("District") IsNot Nothing Then ds.Tables("District").Clear()
        da.Fill(ds, "District")
        PopulateCombo(ComboBoxDistrict, ds, "District", "District")

        'populate care of combo
        SqlText = "select '' as CAREOF_CODE, '' as CAREOF_NAME union select CAREOF_CODE, CAREOF_NAME from CareofSetup"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("PatientCareOf") IsNot Nothing Then ds.Tables("PatientCareOf").Clear()
        da.Fill(ds, "PatientCareOf")
        PopulateCombo(ComboBoxPatientCareOf, ds, "PatientCareOf", "CAREOF_NAME")

        'populate health card type combo
        SqlText = "select '' as HealthCardType union SELECT Distinct HealthCardType FROM PatientHealthCardFacility"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("PatientHealthCardType") IsNot Nothing Then ds.Tables("PatientHealthCardType").Clear()
        da.Fill(ds, "PatientHealthCardType")
        PopulateCombo(ComboBoxHealthCardType, ds, "PatientHealthCardType", "HealthCardType")


        TextBoxPatientName.Focus()

    End Sub
    ''' <summary>
    ''' Returns True when the input must be rejected; checks run in a fixed order (name, year,
    ''' month, day, non-zero age, sex, health card) and stop at the first failure, which shows a
    ''' message and focuses that field.
    ''' </summary>
    Private Function NotValidData() As Boolean
        Dim ReturnValue As Boolean = False
        If Trim(TextBoxPatientName.Text) = "" Then
            MessageBox.Show("Provide patient name", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ReturnValue = True
            TextBoxPatientName.Focus()
        Else

            ' Dots are stripped before the numeric checks, so "5." becomes 5 and "1.5" becomes 15;
            ' the stripped text is also written back into the boxes and is what gets saved.
            ComboBoxPatientAgeYear.Text = ComboBoxPatientAgeYear.Text.Replace(".", "")
            ComboBoxPatientAgeMonth.Text = ComboBoxPatientAgeMonth.Text.Replace(".", "")
            ComboBoxPatientAgeDay.Text = ComboBoxPatientAgeDay.Text.Replace(".", "")

            If Not IsNumeric(ComboBoxPatientAgeYear.Text) Or Val(ComboBoxPatientAgeYear.Text) < 0 Then
                MessageBox.Show("Invalid Year of Age.")
                ComboBoxPatientAgeYear.Focus()
                ReturnValue = True
            ElseIf Not IsNumeric(ComboBoxPatientAgeMonth.Text) Or Val(ComboBoxPatientAgeMonth.Text) < 0 Or Val(ComboBoxPatientAgeMonth.Text) > 11 Then
                MessageBox.Show("Invalid Year of Month.")
                ComboBoxPatientAgeMonth.Focus()
                ReturnValue = True
            ElseIf Not IsNumeric(ComboBoxPatientAgeDay.Text) Or Val(ComboBoxPatientAgeDay.Text) < 0 Or Val(ComboBoxPatientAgeDay.Text) > 30 Then
                MessageBox.Show("Invalid Year of Day.")
                ComboBoxPatientAgeDay.Focus()
                ReturnValue = True
            ElseIf Val(ComboBoxPatientAgeYear.Text) + Val(ComboBoxPatientAgeMonth.Text) + Val(ComboBoxPatientAgeDay.Text) = 0 Then
                MessageBox.Show("Provide patient age grater than 0 ", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ReturnValue = True
                ComboBoxPatientAgeYear.Focus()
            ElseIf Trim(ComboBoxSex.Text) = "" Then
                MessageBox.Show("Please select patient's sex", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ReturnValue = True
                ComboBoxSex.Focus()
            ElseIf Trim(TextBoxHealthCard.Text) <> "" Then

                ' When the default setting makes patient IDs serve as health cards, the card
                ' number must be an existing PatientID; if it is not, control jumps to L0 and the
                ' limit check below is skipped.
                If CBool(GetSingleData("DefaultSettingPMS", "PatientIDAsHealthCard", "select coalesce(PatientIDAsHealthCard,'False') as PatientIDAsHealthCard from DefaultSettingPMS")) Then

                    If GetSingleData("Patient", "PatientID", "Select PatientID from Patient where PatientID='" & TextBoxHealthCard.Text.Replace("'", "''") & "'") = "" Then
                        MessageBox.Show("Invalid Card Number", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        ReturnValue = True
                        TextBoxHealthCard.Focus()
                        GoTo L0

                    End If
                End If
                ' The card number is stored in PatientAddressLine2, so this counts the patients
                ' already holding it; with ComboBoxHealthCardAllowed at 2 and two holders already,
                ' 2 <= 2 rejects, while one holder (2 <= 1 false) is accepted.
                If Val(ComboBoxHealthCardAllowed.Text) <= GetSingleData("Patient", "HealthCardQty", "select count(PatientAddressLine2) as HealthCardQty  from Patient where PatientAddressLine2='" & TextBoxHealthCard.Text.Replace("'", "''") & "'") Then

                    MessageBox.Show("This Health Card Covered The Limit.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    ReturnValue = True
                    TextBoxHealthCard.Focus()

                Else
                End If

            Else

            End If
        End If

L0:     Return ReturnValue
    End Function
    ''' <summary>
    ''' Uses its own DataSet, so results are not cached in the shared one; when the query returns no
    ''' rows the method exits before clearing, and the grid keeps its previous rows.
    ''' </summary>
    Public Sub LoadDataP(ByVal SqlText As String)
        Dim ds As New DataSet
        'Populate DGV
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        da.Fill(ds, "Patient")
        If ds.Tables("Patient").Rows.Count < 1 Then
            Exit Sub
        End If
        DataGridView1.Rows.Clear()

        With ds.Tables("Patient")
            Dim j As Integer = 0
            For i As Integer = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("PatientID", j).Value = .Rows(i).Item("PatientID")
                DataGridView1.Item("PatientName", j).Value = .Rows(i).Item("PatientName")
                DataGridView1.Item("PatientAddressLine2", j).Value = .Rows(i).Item("PatientAddressLine2")
                ' Only the last four characters of the phone show: "01712345678" appears as
                ' "*******5678", and a null phone as "*******" alone.
                DataGridView1.Item("PatientPhone2", j).Value = "*******" & Microsoft.VisualBasic.Right(.Rows(i).Item("PatientPhone2") & "", 4)
                ' Care-of is copied only when the query returns that column, so narrower queries
                ' still fill the grid.
                If .Columns.Contains("PatientCareOf") Then DataGridView1.Item("PatientCareOf", j).Value = .Rows(i).Item("PatientCareOf")
                j += 1
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Called by the opening form before showing this one; a checker of 1 makes save, grid
    ''' double-click and closing hand the patient ID back through the given text box.
    ''' </summary>
    Public Sub PassTextbox(ByRef ptxtBox As TextBox, ByVal pchecker As Integer)
        localTextBox = ptxtBox
        Checker = pchecker
    End Sub

End Class

Public Enum EntryMode
    AddNewMode = 1
End Enum
