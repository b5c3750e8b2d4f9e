' Turns Urised analyser counts into the range text reported for EPI, WBC and RBC, and polls a
' chosen text or Excel file to import results automatically. Checking CheckBoxAutoImport enables
' Timer1. Each tick then reads and empties the text file into the response box, or reads the
' configured Excel sheet, saves the imported data and deletes the workbook. The file also reads a
' test timestamp from a pipe-delimited LIS record and stores the chosen data format in
' LISDataFormat. It looks up the tests on a sample's track through a stored procedure in a search
' form, using form-wide fields such as SampleID, TrackNumber and SqlText.
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the band that holds TestMachineResult and returns that band's text for the given Test.
    ''' For example, 2.5 falls in 2.01 to 3 and gives "3-5" for EPI, "2-4" for WBC and "2-3" for
    ''' RBC. A Test other than these three names, a negative value, or a value between two bands
    ''' such as 0.405 or 1.005 matches no branch, so the result is an empty string.
    ''' </summary>
    Private Function Urised_EPI_WBC_RBC(ByVal Test As String, ByVal TestMachineResult As Double)
        Dim TestMachineResultUrised As String = ""
        If TestMachineResult = 0 Then '0 = 0-2 = 0-1 = Nil
            If Test = "EPI" Then TestMachineResultUrised = "0-2"
            If Test = "WBC" Then TestMachineResultUrised = "0-1"
            If Test = "RBC" Then TestMachineResultUrised = "Nil"
        ElseIf TestMachineResult >= 0.01 And TestMachineResult <= 0.4 Then '0.01 to 0.4 = 1-2 = 0-2 = Nil
            If Test = "EPI" Then TestMachineResultUrised = "1-2"
            If Test = "WBC" Then TestMachineResultUrised = "0-2"
            If Test = "RBC" Then TestMachineResultUrised = "Nil"
        ElseIf TestMachineResult >= 0.41 And TestMachineResult <= 1 Then '0.41 to 1 = 1-3 = 1-2 = 0-1
            If Test = "EPI" Then TestMachineResultUrised = "1-3"
            If Test = "WBC" Then TestMachineResultUrised = "1-2"
            If Test = "RBC" Then TestMachineResultUrised = "0-1"
        ElseIf TestMachineResult >= 1.01 And TestMachineResult <= 2 Then '1.01 to 2 = 2-4 = 1-3 = 1-2
            If Test = "EPI" Then TestMachineResultUrised = "2-4"
            If Test = "WBC" Then TestMachineResultUrised = "1-3"
            If Test = "RBC" Then TestMachineResultUrised = "1-2"
        ElseIf TestMachineResult >= 2.01 And TestMachineResult <= 3 Then '2.01 to 3 = 3-5 = 2-4 = 2-3
            If Test = "EPI" Then TestMachineResultUrised = "3-5"
            If Test = "WBC" Then TestMachineResultUrised = "2-4"
            If Test = "RBC" Then TestMachineResultUrised = "2-3"
        ElseIf TestMachineResult >= 3.01 And TestMachineResult <= 4 Then '3.01 to 4 = 4-6 = 3-5 = 3-4
            If Test = "EPI" Then TestMachineResultUrised = "4-6"
            If Test = "WBC" Then TestMachineResultUrised = "3-5"
            If Test = "RBC" Then TestMachineResultUrised = "3-4"
        ElseIf TestMachineResult >= 4.01 And TestMachineResult <= 5 Then '4.01 to 5 = 5-7 = 4-6 = 4-5
            If Test = "EPI" Then TestMachineResultUrised = "5-7"
            If Test = "WBC" Then TestMachineResultUrised = "4-6"
            If Test = "RBC" Then TestMachineResultUrised = "4-5"
        ElseIf TestMachineResult >= 5.01 And TestMachineResult <= 8 Then '5.01 to 8 = 7-10 = 6-8 = 5-8
            If Test = "EPI" Then TestMachineResultUrised = "7-10"
            If Test = "WBC" Then TestMachineResultUrised = "6-8"
            If Test = "RBC" Then TestMachineResultUrised = "5-8"
        ElseIf TestMachineResult >= 8.01 And TestMachineResult <= 10 Then '8.01 to 10 = 10-15 = 10-13 = 8-10
            If Test = "EPI" Then TestMachineResultUrised = "10-15"
            If Test = "WBC" Then TestMachineResultUrised = "10-13"
            If Test = "RBC" Then TestMachineResultUrised = "8-10"
        ElseIf TestMachineResult >= 10.01 And TestMachineResult <= 15 Then ' 10.01 to 15 = 15-20, 13-16, 10-15
            If Test = "EPI" Then TestMachineResultUrised = "15-20"
            If Test = "WBC" Then TestMachineResultUrised = "13-16"
            If Test = "RBC" Then TestMachineResultUrised = "10-15"
        ElseIf TestMachineResult >= 15.01 And TestMachineResult <= 20 Then '15.01 to 20 = 20-25, 18-22, 18-20
            If Test = "EPI" Then TestMachineResultUrised = "20-25"
            If Test = "WBC" Then TestMachineResultUrised = "18-22"
            If Test = "RBC" Then TestMachineResultUrised = "18-20"
        ElseIf TestMachineResult >= 20.01 And TestMachineResult <= 25 Then '20.01 to 25 = PLENTY, 24-27, 22-25
            If Test = "EPI" Then TestMachineResultUrised = "Plenty"
            If Test = "WBC" Then TestMachineResultUrised = "24-27"
            If Test = "RBC" Then TestMachineResultUrised = "22-25"
        ElseIf TestMachineResult >= 25.01 And TestMachineResult <= 30 Then '25.01 to 30 = PLENTY, 30-35, 27-30
            If Test = "EPI" Then TestMachineResultUrised = "Plenty"
            If Test = "WBC" Then TestMachineResultUrised = "30-35"
            If Test = "RBC" Then TestMachineResultUrised = "27-30"
        ElseIf TestMachineResult >= 30.01 And TestMachineResult <= 40 Then '30.01 to 40 = PLENTY, 35-40, 30-40
            If Test = "EPI" Then TestMachineResultUrised = "Plenty"
            If Test = "WBC" Then TestMachineResultUrised = "35-40"
            If Test = "RBC" Then TestMachineResultUrised = "30-40"
        ElseIf TestMachineResult >= 40.01 And TestMachineResult <= 50 Then '40.01 to 50 = PLENTY, 40-50, 40-50
            If Test = "EPI" Then TestMachineResultUrised = "Plenty"
            If Test = "WBC" Then TestMachineResultUrised = "40-50"
            If Test = "RBC" Then TestMachineResultUrised = "40-50"
        ElseIf TestMachineResult >= 50.01 And TestMachineResult <= 60 Then '50.01 to 60 = PLENTY, 50-60, 50-60
            If Test = "EPI" Then TestMachineResultUrised = "Plenty"
            If Test = "WBC" Then TestMachineResultUrised = "50-60"
            If Test = "RBC" Then TestMachineResultUrised = "50-60"
        ElseIf TestMachineResult >= 60.01 And TestMachineResult <= 70 Then '60.01 to 70 = PLENTY, 60-70, 60-70
            If Test = "EPI" Then TestMachineResultUrised = "Plenty"
            If Test = "WBC" Then TestMachineResultUrised = "60-70"
            If Test = "RBC" Then TestMachineResultUrised = "60-70"
        ElseIf TestMachineResult > 70 Then '70 above to 1000 = PLENTY, PLENTY, PLENTY
            If Test = "EPI" Then TestMachineResultUrised = "Plenty"
            If Test = "WBC" Then TestMachineResultUrised = "Plenty"
            If Test = "RBC" Then TestMachineResultUrised = "Plenty"
        End If
        Return TestMachineResultUrised
    End Function

    Private Sub CheckBoxAutoImport_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoImport.CheckedChanged
        Timer1.Enabled = CheckBoxAutoImport.Checked
        ' Checking takes 245 pixels off the first grid and unchecking adds them back, so its width
        ' returns to the start only when checks and unchecks alternate; the second grid is then
        ' set to the same width.
        DataGridView1.Width = IIf(CheckBoxAutoImport.Checked, DataGridView1.Width - 245, DataGridView1.Width + 245)
        DataGridView2.Width = DataGridView1.Width
    End Sub
    ''' <summary>
    ''' The radio buttons choose which source is read, and nothing happens on a tick when the chosen
    ''' path does not exist.
    ''' </summary>
    Private Sub AutoImportData()
        If RadioButtonTextFile.Checked Then
            If System.IO.File.Exists(TextBoxTextFile.Text) Then
                ' Emptying the file after reading it keeps the next timer tick from importing the
                ' same messages again. The file is held exclusively from the read to the emptying.
                Using fs As New System.IO.FileStream(TextBoxTextFile.Text, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.None)
                    TextBoxResponseMessage.Text = New System.IO.StreamReader(fs).ReadToEnd
                    fs.SetLength(0)
                End Using
            End If
        ElseIf RadioButtonExcelFile.Checked Then
            If System.IO.File.Exists(TextBoxExcelFile.Text) Then
                ' Sheet, column and first data row are passed as the combo box texts, exactly as
                ' they stand.
                GetExcelData(TextBoxExcelFile.Text, ComboBoxExcelSheetNo.Text, ComboBoxExcelTrackColumnNo.Text, ComboBoxExcelTestColumnNo.Text, ComboBoxExcelResultColumnNo.Text, ComboBoxExcelDataRowNo.Text)
                SaveTextFileImportedData()
                ' Deleting the workbook after saving means later ticks find no file and do not
                ' import the same rows twice; a new file placed at the same path is picked up on a
                ' following tick.
                System.IO.File.Delete(TextBoxExcelFile.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Timer1 is enabled only while CheckBoxAutoImport is checked, so import runs once per timer
    ''' interval during that time.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        AutoImportData()
    End Sub
    ''' <summary>
    ''' Returns the timestamp from the field at index Pos of a pipe-delimited record, or the current
    ''' time when no usable stamp is found.
    ''' </summary>
    Function getLISMachineTestTime(ByVal str As String, ByVal Pos As String) As Date
        Try
            Dim LISTestTime As String = ""
            Dim TestTime As Date = Now()
            ' Pos arrives as a string and is converted to the array index; any Chr(3) characters
            ' in the field are removed before it is read.
            LISTestTime = str.Split("|")(Pos).Replace(Chr(3), "")
            LISTestTime = Mid(LISTestTime, 1, 14).Trim
            ' Only a stamp of exactly 14 characters, laid out year, month, day, hour, minute,
            ' second, is parsed; a shorter field keeps the current time.
            If Len(LISTestTime) = 14 Then
                TestTime = Date.ParseExact(LISTestTime, "yyyyMMddHHmmss", Nothing)
            End If
            Return TestTime
        Catch ex As Exception
            ' An index past the last field or a stamp that is not a valid date lands here and also
            ' yields the current time.
            Return Now()
        End Try
    End Function

    Private Sub ComboBoxFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFormat.SelectedIndexChanged
        ' Stores the selected format text in the form-wide LISDataFormat field, replacing the
        ' earlier choice.
        LISDataFormat = ComboBoxFormat.Text
    End Sub

    Private Sub ButtonTrackTests_Click(sender As Object, e As EventArgs) Handles ButtonTrackTests.Click
        Try
            Dim fgs As New FormGeneralSearch
            Dim FromDate As Date = Now.Date
            Dim ToDate As Date = Now.Date
            ' The first two characters become SampleID and the next eight become TrackNumber, so
            ' "AB12345678" gives "AB" and "12345678". Characters after the tenth are ignored, and
            ' shorter input gives shorter or empty parts.
            SampleID = Mid(TextBoxTrackForTestOrder.Text, 1, 2)
            TrackNumber = Mid(TextBoxTrackForTestOrder.Text, 3, 8)
            AssayType = "SERUM"
            CheckTestInDBResult = CheckBoxCheckTestInDBResult.Checked
            ' Single quotes in TrackNumber and SampleID are doubled so they stay inside their SQL
            ' string literals; the Boolean is written as "True" or "False". The dates above take
            ' no part in the query.
            SqlText = "exec spTestListOnServiceTrackLISWithPatient @TrackNumber='" & TrackNumber.Replace("'", "''") & "', @MachineName='" & MachineName & "', @ExcludeExistingDBTest='" & CheckTestInDBResult & "', @SampleID='" & SampleID.Replace("'", "''") & "', @AssayType='" & AssayType & "'"
            fgs.Text = "Sample ID: " & TextBoxTrackForTestOrder.Text
            ' The search form is set to seven columns before the query text is handed to it
            ' through PassQuery.
            fgs.ComboBoxNoofColumns.Text = 7
            fgs.PassQuery(SqlText)
        Catch ex As Exception
            ' Any failure in building or passing the query is shown in a message box captioned
            ' with belnelor, and the search form is not shown.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Delegate Sub UpdateTextDelegate(ByVal TB As TextBox, ByVal txt As String, ByVal opt As Boolean)
End Class
