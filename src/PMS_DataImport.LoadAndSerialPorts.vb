Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ' The pending results each parser adds (values in this order) and SaveLISImportedData writes;
    ' the lists of machines, departments and port settings; the file settings (LoadDataFromDatabase).
    Private Sub PMS_DataImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Sets up the data-import form, stores its file settings, shows file data, filters and
        ' picks grid rows, and receives analyser blocks on the serial ports. The Load handler
        ' prepares dtLISResult, the lookup lists and default port settings, then calls
        ' LoadDataFromDatabase. Each serial DataReceived handler passes its port, its
        ' end-of-transmission characters and its parser to ReceiveSerialData. That method collects
        ' chunks in the shared BufferData until one ends the transmission. Closing and disposing
        ' the form shut both serial and TCP reception.
        Try
            ' Columns are added only when the table has none, so loading the form again does not
            ' duplicate them.
            If dtLISResult.Columns.Count = 0 Then
                For Each Column As String In {"PatientID", "TrackNumber", "TestCode", "TestName", "Result", "LISTestCode", "RackPosition", "TestTime", "Result2", "TestType"}
                    dtLISResult.Columns.Add(Column)
                Next
            End If
            SqlText = "select distinct MachineName from LISAssayList where coalesce(MachineName,'')<>'' order by MachineName"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            If ds.Tables("LISMachine") IsNot Nothing Then ds.Tables("LISMachine").Clear()
            da.Fill(ds, "LISMachine")
            PopulateCombo(ComboBoxTestFileMachineName, ds, "LISMachine", "MachineName")
            SqlText = "select distinct TEST_DEPARTMENTS from TestSetup where coalesce(TEST_DEPARTMENTS,'')<>'' order by TEST_DEPARTMENTS"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            If ds.Tables("LISDepartment") IsNot Nothing Then ds.Tables("LISDepartment").Clear()
            da.Fill(ds, "LISDepartment")
            PopulateCombo(ComboBoxDepartment, ds, "LISDepartment", "TEST_DEPARTMENTS")
            ' Port names are read once here, so a port attached later is not listed until the form
            ' is loaded again.
            ComboBoxPortList.Items.AddRange(SerialPort.GetPortNames())
            ComboBoxBaudRate.Items.AddRange({"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
            ComboBoxParity.Items.AddRange({"None", "Odd", "Even"})
            ComboBoxStopBits.Items.AddRange({"One", "OnePointFive", "Two"})
            ComboBoxDataBits.Items.AddRange({"7", "8"})
            ComboBoxOrderType.Items.AddRange({"N", "A", "Q"})
            ComboBoxFormat.Items.AddRange({"", "ABX"})
            ComboBoxTestFileTestName.Items.Add("CBC")
            ComboBoxLISIPAddress.Items.Add(IP)
            ' Serial defaults are 9600 baud, no parity, one stop bit and 8 data bits.
            ComboBoxBaudRate.Text = "9600" : ComboBoxParity.Text = "None" : ComboBoxStopBits.Text = "One" : ComboBoxDataBits.Text = "8"
            ComboBoxLISIPAddress.Text = IP
            TextBoxSleepTime.Text = SleepTime
            RadioButtonSerial.Checked = True
            ' LoadDataFromDatabase runs last, and an exception it throws lands in the catch below.
            LoadDataFromDatabase()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ' Keeps the file settings the form loads (DataImport rows 1 Access, 2 text, 3 Abbott, 4 Excel).
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' In each inner array, index 0 is FileNo and indexes 1 to 10 follow the SET list of the
        ' update in order. For example, the Access row sends its user, password, table, search
        ' field and extension, and DataRowNo "1".
        Dim Settings()() As String = {New String() {"1", TextBoxAccessFile.Text, TextBoxAccessFileUserName.Text, TextBoxAccessFilePassword.Text, ComboBoxAccessFileTableName.Text, TextBoxAccessFileSearchField.Text, TextBoxAccessFileSearchExt.Text, "", "", "", "1"},
                                      New String() {"2", TextBoxTextFile.Text, "", "", "", "", "", "", "", "", "1"},
                                      New String() {"3", TextBoxImageFile.Text, "", "", "", "", "", "", "", "", "1"},
                                      New String() {"4", TextBoxExcelFile.Text, "", "", ComboBoxExcelSheetNo.Text, "", "", ComboBoxExcelTrackColumnNo.Text, ComboBoxExcelTestColumnNo.Text, ComboBoxExcelResultColumnNo.Text, ComboBoxExcelDataRowNo.Text}}
        Try
            cmd = New OleDbCommand("update DataImport set FileName=?, UserName=?, Password=?, TableName=?, SearchField=?, SearchExt=?, TrackColumnNo=?, TestNameColumnNo=?, ResultColumnNo=?, DataRowNo=? where FileNo=?", Conn)
            Conn.Open()
            For Each Row As String() In Settings
                cmd.Parameters.Clear()
                ' Parameters 1 to 10 are added before FileNo because OleDb binds the ? markers by
                ' position, and FileNo's marker is last, in the WHERE clause.
                For f As Integer = 1 To 10
                    cmd.Parameters.AddWithValue("@F" & f, Row(f))
                Next
                cmd.Parameters.AddWithValue("@FileNo", Row(0))
                ' A FileNo with no matching row updates nothing and raises no error.
                cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Closing here keeps the connection from being left open after a failed update.
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ' Reads the chosen source into DataGridView1 (Access, Excel, Cell Dyn CBC text) or hands the
    ' file's messages to the machine's parser, as AutoImportData does.
    Private Sub ButtonShowData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowData.Click
        Try
            ' The checks run in order, so a text file from a Cell Dyn Rubi CBC source goes to
            ' GetTextData. Any other text file falls through to the raw-text branch.
            If RadioButtonMicrosoftAccessFile.Checked Then
                GetAccessData(TextBoxAccessFileUserName.Text, TextBoxAccessFilePassword.Text, ComboBoxAccessFileTableName.Text)
            ElseIf RadioButtonExcelFile.Checked Then
                GetExcelData(TextBoxExcelFile.Text, ComboBoxExcelSheetNo.Text, ComboBoxExcelTrackColumnNo.Text, ComboBoxExcelTestColumnNo.Text, ComboBoxExcelResultColumnNo.Text, ComboBoxExcelDataRowNo.Text)
            ElseIf RadioButtonTextFile.Checked And ComboBoxTestFileTestName.Text = "CBC" And MachineName.Split("#")(0) = "Cell Dyn Rubi" Then
                GetTextData()
            ElseIf RadioButtonTextFile.Checked Then
                ' The whole file text is placed in TextBoxResponseMessage without being parsed
                ' here.
                TextBoxResponseMessage.Text = File.ReadAllText(TextBoxTextFile.Text)
            ElseIf RadioButtonAbbottFile.Checked Then
                TextBoxResponseMessage.Text = File.ReadAllText(TextBoxImageFile.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ' The row's track is the one whose tests are ordered (ButtonTrackTests, ButtonSendTestOrder).
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A negative RowIndex means the header row was clicked.
        If e.RowIndex < 0 Then Exit Sub
        ' Concatenating with "" turns a Nothing cell value into an empty string.
        TextBoxTrackForTestOrder.Text = "" & DataGridView1("Field3", e.RowIndex).Value
    End Sub

    ' Shows the rows whose track or test holds the text typed.
    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' The uncommitted new row is skipped because it cannot be made invisible.
            If Row.IsNewRow Then Continue For
            ' Matching ignores case and searches track and test joined by a space. For example,
            ' "hb" shows a row with track "HB12" or test "HbA1c"; an empty box shows every row.
            Row.Visible = TextBoxSearchValue.Text = "" OrElse ("" & Row.Cells("Field3").Value & " " & Row.Cells("Field6").Value).IndexOf(TextBoxSearchValue.Text, StringComparison.OrdinalIgnoreCase) >= 0
        Next
    End Sub

    Private Sub PMS_DataImport_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped first so it cannot fire while the ports are being closed.
        Timer1.Enabled = False
        CloseSerialPorts()
        CloseTCPPorts()
    End Sub

    Private Sub PMS_DataImport_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        CloseSerialPorts()
        CloseTCPPorts()
        ' The monitor form is disposed together with this form.
        LISMonitorForm.Dispose()
    End Sub

#Region "Serial ports"
    ' A block from an analyser: acknowledged, kept in BufferData and, once the block that ends
    ' the transmission (one of EndSignals) has come, handed whole to the machine's parser.
    Private Sub ReceiveSerialData(ByVal Port As SerialPort, ByVal EndSignals As String, ByVal Analyze As Action(Of String))
        Try
            ' SleepTime milliseconds pass before reading, so more of the block has arrived when
            ' ReadExisting takes it.
            Thread.Sleep(SleepTime)
            ' Trim removes spaces only, so control characters such as ETX and EOT stay and can be
            ' tested below.
            Dim str As String = Trim(Port.ReadExisting())
            If CheckBoxWriteLog.Checked Then File.AppendAllText("C:\Windows\Temp\SydaNixLISLog" & MachineName.Split("#")(0) & ".txt", str)
            ' Every chunk is answered with whatever HandleSerialMessage1 returns before it is
            ' buffered, not only complete transmissions.
            Port.Write(HandleSerialMessage1(str))
            UpdateText(TextBoxLISRespond, "Send: ACK", False)
            ' BufferData is one field shared by every port handler and by CheckBoxLIS, which
            ' empties it when reception starts.
            BufferData = BufferData & str
            ' Only the last character of the current chunk is tested. With EndSignals Chr(3) &
            ' Chr(4), a chunk ending in ETX or EOT releases the buffer; an empty chunk releases
            ' nothing.
            If Len(str) > 0 AndAlso EndSignals.Contains(Strings.Right(str, 1)) Then
                Dim Message As String = BufferData
                ' The buffer is emptied before the parser runs, so the next chunk starts a new
                ' message even if parsing fails.
                BufferData = ""
                Analyze(Message.Trim)
            End If
        Catch ex As Exception
            ' Errors are written to TextBoxLISData and the port stays open for the next chunk.
            UpdateText(TextBoxLISData, "SerialPort: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    Private Sub SerialPortArchitect_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortArchitect.DataReceived
        ' Chr(4) is EOT, so the parser receives the buffer only when a chunk ends with EOT.
        ReceiveSerialData(SerialPortArchitect, Chr(4), AddressOf AnalyzeBufferDataArchitect)
    End Sub

    Private Sub SerialPortImmulite2000_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortImmulite2000.DataReceived
        ReceiveSerialData(SerialPortImmulite2000, Chr(4), AddressOf AnalyzeBufferDataImmulite2000)
    End Sub

    Private Sub SerialPortFUS2000Urine_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortFUS2000Urine.DataReceived
        ReceiveSerialData(SerialPortFUS2000Urine, Chr(4), AddressOf AnalyzeBufferDataFUS2000Urine)
    End Sub

    Private Sub SerialPortCellDynRuby_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortCellDynRuby.DataReceived
        ReceiveSerialData(SerialPortCellDynRuby, Chr(4), AddressOf AnalyzeBufferDataCellDynRuby)
    End Sub

    Private Sub SerialPortBioradD10_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortBioradD10.DataReceived
        ReceiveSerialData(SerialPortBioradD10, Chr(4), AddressOf AnalyzeBufferDataBioradD10)
    End Sub

    Private Sub SerialPortBioradVariant_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortBioradVariant.DataReceived
        ReceiveSerialData(SerialPortBioradVariant, Chr(4), AddressOf AnalyzeBufferDataBioradvariant)
    End Sub

    Private Sub SerialPortIndiko_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortIndiko.DataReceived
        ReceiveSerialData(SerialPortIndiko, Chr(4), AddressOf AnalyzeBufferDataIndiko)
    End Sub

    Private Sub SerialPortSysmex_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortSysmex.DataReceived
        ReceiveSerialData(SerialPortSysmex, Chr(4), AddressOf AnalyzeBufferDataSysmex)
    End Sub

    Private Sub SerialPortVIDAS_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortVIDAS.DataReceived
        ReceiveSerialData(SerialPortVIDAS, Chr(4), AddressOf AnalyzeBufferDataVIDAS)
    End Sub

    Private Sub SerialPortCobas_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortCobas.DataReceived
        ReceiveSerialData(SerialPortCobas, Chr(4), AddressOf AnalyzeBufferDataCobas)
    End Sub

    Private Sub SerialPortDELFIA_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortDELFIA.DataReceived
        ReceiveSerialData(SerialPortDELFIA, Chr(4), AddressOf AnalyzeBufferDataDELFIA)
    End Sub

    Private Sub SerialPortLauraXL_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortLauraXL.DataReceived
        ReceiveSerialData(SerialPortLauraXL, Chr(4), AddressOf AnalyzeBufferDataLauraXL)
    End Sub

    Private Sub SerialPortMAGLUMI_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortMAGLUMI.DataReceived
        ReceiveSerialData(SerialPortMAGLUMI, Chr(4), AddressOf AnalyzeBufferDataMAGLUMI)
    End Sub

    Private Sub SerialPortVITALAB_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortVITALAB.DataReceived
        ReceiveSerialData(SerialPortVITALAB, Chr(4), AddressOf AnalyzeBufferDataVITALAB)
    End Sub

    ' These analysers end each message with ETX and are answered message by message.
    Private Sub SerialPortSiemensDimension_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortSiemensDimension.DataReceived
        ' Either ETX or EOT as the last character of a chunk sends the buffer to the parser.
        ReceiveSerialData(SerialPortSiemensDimension, Chr(3) & Chr(4), AddressOf AnalyzeBufferDataSiemensDimension)
    End Sub

    Private Sub SerialPortRoller_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortRoller.DataReceived
        ReceiveSerialData(SerialPortRoller, Chr(3) & Chr(4), AddressOf AnalyzeBufferDataRoller)
    End Sub

    Private Sub SerialPortCelltacChemi_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortCelltacChemi.DataReceived
        ReceiveSerialData(SerialPortCelltacChemi, Chr(3) & Chr(4), AddressOf AnalyzeBufferDataCelltacChemi)
    End Sub

    Private Sub SerialPortADAMSA1cHA_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortADAMSA1cHA.DataReceived
        ReceiveSerialData(SerialPortADAMSA1cHA, Chr(3) & Chr(4), AddressOf AnalyzeBufferDataADAMSA1cHA)
    End Sub

    Private Sub SerialPortCUBE30TOUCH_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPortCUBE30TOUCH.DataReceived
        ReceiveSerialData(SerialPortCUBE30TOUCH, Chr(3) & Chr(4), AddressOf AnalyzeBufferDataCube30Touch)
    End Sub
#End Region
End Class
