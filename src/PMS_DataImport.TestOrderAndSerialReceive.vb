Imports AlnoLia.ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.IO.Ports
Imports System.Threading
Imports System.Security.Cryptography
Imports AlnoLia.ClassLibraryMicrosoftVisualStudio.RadiologyMicrosoftVisualStudio
Imports AlnoLia.ClassLibraryMicrosoftVisualStudio.RadiologyMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports AlnoLia.ClassLibraryMicrosoftVisualStudio
Imports DicomImageViewer
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    'must These code are used in Form PMS_DataImport Instead of Class
    Private Sub SaveTextFileImportedExceptionData()
        ' Collects one VALUES tuple per comma-separated entry of FieldEx16 for every grid row.
        ' Each tuple starts with ", ", and the leading comma is dropped before the statement is
        ' run.
        Dim ModelReferenceValue As String = ""
        Dim RecordFound As Integer = 0

        ' The command is created with the text SqlText holds at this point, but its CommandText is
        ' replaced below before anything executes.
        Dim Command As New OleDbCommand(SqlText, Conn)
        Dim RowData As String()

        SingleQuoteReplace(Me)
        ' Invalid data ends the method before the cursor changes or the connection is touched.
        If NotValidExceptionData() = True Then
            Exit Sub
        End If

        SqlText = "INSERT INTO DataImportData (DataFrom, EntryBy, Field1, Field2, Field3, Field4, Field5, " &
                "Field6, Field7, Field8, Field9, Field10, Field11, Field12, Field13, Field14, Field15, Field16) VALUES "

        Cursor = Cursors.WaitCursor

        ' A row whose FieldEx16 holds "A,B,C" yields three tuples that share FieldEx1 to FieldEx15
        ' and end in A, B and C. So one grid row can become several database rows.
        For R As Integer = 0 To DataGridView2.Rows.Count - 1

            RowData = DataGridView2.Item("FieldEx16", R).Value.ToString.Split(",")
            For C As Integer = 0 To UBound(RowData)
                ModelReferenceValue = ModelReferenceValue & ", ('" & MachineName & "','" &
                                                                  UserName & "','" &
                                                                  DataGridView2.Item("FieldEx1", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx2", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx3", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx4", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx5", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx6", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx7", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx8", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx9", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx10", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx11", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx12", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx13", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx14", R).Value & "','" &
                                                                  DataGridView2.Item("FieldEx15", R).Value & "','" & RowData(C) & "')"

            Next
        Next

        ' Mid from position 2 strips only the first comma of the joined tuples. With an empty
        ' grid, nothing follows VALUES.
        SqlText = SqlText & Mid(ModelReferenceValue, 2)

        Command.CommandType = CommandType.Text
        Command.CommandText = SqlText
        Try
            If Conn.State <> ConnectionState.Open Then Conn.Open()
            RecordFound = Command.ExecuteNonQuery

            ' The same command and open connection run the procedure once the insert has
            ' succeeded. OleDb binds "?" placeholders by position, so the user name is its only
            ' argument.
            Command.CommandText = "exec spUpdatePathologyDataWithImportedData ?;"
            Command.Parameters.AddWithValue("?", UserName)
            RecordFound = Command.ExecuteNonQuery

        Catch ex As Exception
            ' On failure the grid keeps its rows so the save can be retried. The cursor is reset
            ' and the connection closed before leaving.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        ' The grid is cleared only after both statements have completed.
        DataGridView2.Rows.Clear()

        Cursor = Cursors.Default
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None,
                        MessageBoxDefaultButton.Button1)

    End Sub

    Private Sub ButtonENQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonENQ.Click
        Try

            ' Character code 5 is the ASCII ENQ control code, sent by itself to ask the instrument
            ' to start a session.
            Dim senddata As New StringBuilder()
            senddata.Append(ChrW(5))
            ' Only serial mode sends anything. Each port that is open gets the same byte and
            ' closed ports are skipped, so any mix of connected instruments works. In network mode
            ' the click has no effect.
            If RadioButtonSerial.Checked Then
                If SerialPortArchitect.IsOpen Then SerialPortArchitect.Write(senddata.ToString)
                If SerialPortLIAISONXL.IsOpen Then SerialPortLIAISONXL.Write(senddata.ToString)
                If SerialPortPremier.IsOpen Then SerialPortPremier.Write(senddata.ToString)
                If SerialPortAccess2.IsOpen Then SerialPortAccess2.Write(senddata.ToString)
                If SerialPortFUS2000Urine.IsOpen Then SerialPortFUS2000Urine.Write(senddata.ToString)
                If SerialPortRoller.IsOpen Then SerialPortRoller.Write(senddata.ToString)
                If SerialPortVITALAB.IsOpen Then SerialPortVITALAB.Write(senddata.ToString)
                If SerialPortELITE.IsOpen Then SerialPortELITE.Write(senddata.ToString)
                If SerialPortCellDynRuby.IsOpen Then SerialPortCellDynRuby.Write(senddata.ToString)
                If SerialPortImmulite2000.IsOpen Then SerialPortImmulite2000.Write(senddata.ToString)
                If SerialPortSiemensDimension.IsOpen Then SerialPortSiemensDimension.Write(senddata.ToString)
                If SerialPortSysmex.IsOpen Then SerialPortSysmex.Write(senddata.ToString)
                If SerialPortBioradD10.IsOpen Then SerialPortBioradD10.Write(senddata.ToString)
                If SerialPortBioradVariant.IsOpen Then SerialPortBioradVariant.Write(senddata.ToString)
                If SerialPortCelltacChemi.IsOpen Then SerialPortCelltacChemi.Write(senddata.ToString)
                If SerialPortVIDAS.IsOpen Then SerialPortVIDAS.Write(senddata.ToString)
                If SerialPortMAGLUMI.IsOpen Then SerialPortMAGLUMI.Write(senddata.ToString)
                If SerialPortCobas.IsOpen Then SerialPortCobas.Write(senddata.ToString)
                If SerialPortMYTHIC.IsOpen Then SerialPortMYTHIC.Write(senddata.ToString)
                If SerialPortPentra.IsOpen Then SerialPortPentra.Write(senddata.ToString)
                If SerialPortURISED.IsOpen Then SerialPortURISED.Write(senddata.ToString)
                If SerialPortFUS2000.IsOpen Then SerialPortFUS2000.Write(senddata.ToString)
                If SerialPortDELFIA.IsOpen Then SerialPortDELFIA.Write(senddata.ToString)
                If SerialPortErba.IsOpen Then SerialPortErba.Write(senddata.ToString)
                If SerialPortIndiko.IsOpen Then SerialPortIndiko.Write(senddata.ToString)
                If SerialPortSTACompact.IsOpen Then SerialPortSTACompact.Write(senddata.ToString)
                If SerialPortVitek.IsOpen Then SerialPortVitek.Write(senddata.ToString)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ReadTextFile()
        Try

            If RadioButtonSerial.Checked = True Then
                ' The machine is matched on the part of MachineName before the first "#". Only
                ' these two names have a serial analyzer here.
                If MachineName.Split("#")(0) = "ARCHITECT" Then AnalyzeBufferDataArchitect(File.ReadAllText("C:\Windows\Temp\SydaNixLISLog.txt"))
                If MachineName.Split("#")(0) = "Cell Dyn Rubi" Then AnalyzeBufferDataCellDynRuby(File.ReadAllText("C:\Windows\Temp\SydaNixLISLog.txt"))
                ' The log is emptied only for the two handled names, after analysis. If the
                ' analyzer throws, the Catch is reached first and the file keeps its content.
                If MachineName.Split("#")(0) = "ARCHITECT" OrElse MachineName.Split("#")(0) = "Cell Dyn Rubi" Then File.WriteAllText("C:\Windows\Temp\SydaNixLISLog.txt", "")
            Else
                ' Network mode sends the whole HL7 log through HL7 handling and then empties it,
                ' so a second bulk import does not repeat the same messages.
                HandleHL7Data(File.ReadAllText("C:\Windows\Temp\SydaNixLISHL7Log.txt").ToString)
                File.WriteAllText("C:\Windows\Temp\SydaNixLISHL7Log.txt", "")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub SendTestOrderQuery(ByVal TrackNumber As String)
        Try

            Dim senddata As New StringBuilder()
            ' The exchange starts with ENQ, as in ButtonENQ_Click.
            senddata.Append(ChrW(5))

            ' Serial mode writes to SerialPortArchitect whatever machine is selected. Network mode
            ' picks the HL7 or ASTM server from the HL7 check box.
            If RadioButtonSerial.Checked Then
                SerialPortArchitect.Write(senddata.ToString)
            Else
                If CheckBoxHL7.Checked Then
                    HL7server.Server.Server.Send(Encoding.UTF8.GetBytes(senddata.ToString))
                Else
                    ASTMServer.Server.Server.Send(Encoding.UTF8.GetBytes(senddata.ToString))
                End If
            End If

            Dim OrderMsg As String
            ' Builds header, query and terminator records, each ending in a carriage return. The
            ' query asks for all tests for TrackNumber and carries ETX (code 3) and two fixed
            ' characters after its last field.
            OrderMsg = "H|\^&|||Belnelor|||||||P|1|20170504150035" & vbCr
            OrderMsg = OrderMsg & "Q|1|^" & TrackNumber & "||^^^ALL||||||||O" & ChrW(3) & "CC" & vbCr
            OrderMsg = OrderMsg & "L|1|F" & vbCr
            ' Both branches only show the message in the response box. Over the link, this method
            ' sends just the ENQ above.
            If RadioButtonSerial.Checked Then
                UpdateText(TextBoxResponseMessage, OrderMsg, True)
            Else
                UpdateText(TextBoxResponseMessage, OrderMsg, True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonSendTestOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSendTestOrder.Click
        SendTestOrderQuery(TextBoxTrackForTestOrder.Text)
    End Sub

    Private Sub ComboBoxTestFileMachineName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTestFileMachineName.SelectedIndexChanged
        Try
            ' MachineName and MachineIndex are form-wide state. Other handlers, such as
            ' ReadTextFile and the URISED port handler, compare the text before "#" to choose a
            ' parser.
            MachineName = ComboBoxTestFileMachineName.Text
            MachineIndex = ComboBoxTestFileMachineName.SelectedIndex

            ' Line flags and the HL7 version are reset first, so settings from the previously
            ' chosen machine do not carry over when the database row below leaves them unset.
            CheckBoxDTR.Checked = False
            CheckBoxRTS.Checked = False
            CheckBoxHL7.Checked = False
            Hl7Version = ""

            If MachineName.Split("#")(0) = "Vision" Then RadioButtonExcelFile.Checked = True
            If MachineName.Split("#")(0) = "Sysmex" Then
                CheckBoxDTR.Checked = True
                CheckBoxRTS.Checked = True
            End If

            If MachineName.Split("#")(0) = "ELISA" Then
                ' One machine type gets a fixed spreadsheet layout: sheet 0, track column 1,
                ' result column 3, test column 4, and data starting at row 2. It is also switched
                ' to spreadsheet import.
                ComboBoxExcelSheetNo.Text = 0
                ComboBoxExcelTrackColumnNo.Text = 1
                ComboBoxExcelTestColumnNo.Text = 4
                ComboBoxExcelResultColumnNo.Text = 3
                ComboBoxExcelDataRowNo.Text = 2
                TextBoxExcelFile.Text = "D:\Belnelor\Platetable.xls"
                RadioButtonExcelFile.Checked = True
            End If

            ' Every column is wrapped in COALESCE, so no value read below is DBNull, and the text
            ' and numeric comparisons can run. TOP 1 picks a single row if a machine name appears
            ' more than once.
            SqlText = "SELECT top 1 [MachineName],coalesce(HostIPAddress,'') as HostIPAddress, coalesce(HostPort,0) as HostPort, " & _
            "coalesce(Department,'') as Department, coalesce(ComPort,'') as ComPort, Coalesce(ImportImage,'False') as ImportImage, " &
            "Coalesce(IsTCP,'False') as IsTCP, Coalesce(IsHL7,'False') as IsHL7, Coalesce(Hl7Version,'') as Hl7Version, " &
             "coalesce(LISFormat,'') as LISFormat " &
             "FROM [LISAssayList] Where MachineName=?"

            da.SelectCommand = New Data.OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand.Parameters.AddWithValue("?", MachineName)
            ' Clearing the cached table before Fill stops the previous machine's row from staying
            ' at index 0 when the new query returns nothing.
            If ds.Tables("HostInfo") IsNot Nothing Then ds.Tables("HostInfo").Clear()
            da.Fill(ds, "HostInfo")
            If ds.Tables("HostInfo").Rows.Count > 0 Then
                ' An empty address or a zero port keeps what is already on screen. The remaining
                ' fields are always overwritten from the row.
                If ds.Tables("HostInfo").Rows(0).Item("HostIPAddress") <> "" Then ComboBoxLISIPAddress.Text = ds.Tables("HostInfo").Rows(0).Item("HostIPAddress")
                If ds.Tables("HostInfo").Rows(0).Item("HostPort") <> 0 Then TextBoxLISPort.Text = ds.Tables("HostInfo").Rows(0).Item("HostPort")
                ComboBoxDepartment.Text = ds.Tables("HostInfo").Rows(0).Item("Department")
                ComboBoxPortList.Text = ds.Tables("HostInfo").Rows(0).Item("ComPort")
                ' The stored 'True' or 'False' text is converted to Boolean by Visual Basic when
                ' it is assigned to Checked.
                CheckBoxImportImage.Checked = ds.Tables("HostInfo").Rows(0).Item("ImportImage")
                RadioButtonTCPIP.Checked = ds.Tables("HostInfo").Rows(0).Item("IsTCP")
                CheckBoxHL7.Checked = ds.Tables("HostInfo").Rows(0).Item("IsHL7")
                Hl7Version = ds.Tables("HostInfo").Rows(0).Item("Hl7Version")
                ComboBoxFormat.Text = ds.Tables("HostInfo").Rows(0).Item("LISFormat")
                ' LISDataFormat is read by the Pentra port handler to choose which end code
                ' finishes a message and which parser runs.
                LISDataFormat = ComboBoxFormat.Text
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonBulkImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBulkImport.Click

        ' The file for the current mode is checked here, because ReadTextFile reads and empties
        ' that same path without checking first.
        If RadioButtonSerial.Checked Then
            If File.Exists("C:\Windows\Temp\SydaNixLISLog.txt") Then
                ReadTextFile()
            Else
                MessageBox.Show("C:\Windows\Temp\SydaNixLISLog.txt File Not exists")
            End If
        Else
            If File.Exists("C:\Windows\Temp\SydaNixLISHL7Log.txt") Then
                ReadTextFile()
            Else
                MessageBox.Show("C:\Windows\Temp\SydaNixLISHL7Log.txt File Not exists")
            End If
        End If
    End Sub

    Private Sub ComboBoxOrderType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOrderType.SelectedIndexChanged
        OrderType = ComboBoxOrderType.Text
        ' An empty selection falls back to order type "N".
        If OrderType = "" Then OrderType = "N"
    End Sub

    Private Function CheckSumSeimensDimensionSerialData(ByVal OrderMsg As String) As String
        ' Adds the character codes of the whole message and keeps the last two hex digits, which
        ' is the sum modulo 256. For example, "AB" gives 65 + 66 = 131, which is hex 83. A sum
        ' under 16 yields a single digit, such as "A" for 10.
        Dim CheckSum As Decimal = 0
        For Itr As Integer = 0 To OrderMsg.Length - 1
            CheckSum = CheckSum + Asc(OrderMsg.Chars(Itr))
        Next
        Return (Microsoft.VisualBasic.Right(Hex(CheckSum), 2)) 'H to get Hex value of Decimal
    End Function

    Private Sub LISMonitor(ByVal msg As String)
        Try
            ' Nothing happens unless monitoring is switched on.
            If CheckBoxLISMonitor.Checked = False Then Exit Sub

            ' A new monitor form is created on every call and replaces the reference held in
            ' LISMonitorForm.
            LISMonitorForm = New PMS_LISMonitor
            LISMonitorForm.LabelMessage.Text = Mid(ComboBoxDepartment.Text, 1, 20) & " " & msg
            LISMonitorForm.ShowMonitor(MdiParent, Me, CheckBoxLIS)
            LISMonitorForm.Show()
            ' Ordinary users have the whole MDI parent hidden behind the monitor. The "LIS" user
            ' hides only this form.
            If UserName <> "LIS" Then
                MdiParent.Hide()
            Else
                Me.Hide()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "LIS Monitor")
        End Try
    End Sub

    Private Sub TextBoxLISData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLISData.TextChanged
        ' Every change is mirrored to the monitor form. Once the box passes 20000 characters it is
        ' emptied, which raises this event again and mirrors the empty text.
        LISMonitorForm.TextBoxLISData.Text = TextBoxLISData.Text
        If Len(TextBoxLISData.Text) > 20000 Then TextBoxLISData.Text = ""
    End Sub

    Private Sub TextBoxLISRespond_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLISRespond.TextChanged
        LISMonitorForm.TextBoxLISRespond.Text = TextBoxLISRespond.Text
        If Len(TextBoxLISRespond.Text) > 20000 Then TextBoxLISRespond.Text = ""
    End Sub

    Private Sub SerialPortELITE_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPortELITE.DataReceived
        Try
            ' ReadExisting returns whatever bytes are buffered, so one message can arrive over
            ' several events. Visual Basic's Trim removes only spaces, so control codes at the
            ' ends survive for the check below.
            Dim str As String = Trim(SerialPortELITE.ReadExisting())

            ' The reply is built and written for every chunk, even an empty one, before any
            ' buffering decision.
            Dim AckStr As String = HandleSerialMessage1(str)
            If CheckBoxWriteLog.Checked Then File.AppendAllText("C:\Windows\Temp\SydaNixLISLogEllite.txt", str)
            SerialPortELITE.Write(AckStr)
            UpdateText(TextBoxLISRespond, "Send: ACK", False)
            If Len(str) > 0 Then
                ' The code of the last character frames the message. Code 1 restarts the buffer
                ' with this chunk. Code 4 (end of transmission) parses the collected buffer, then
                ' clears it and TrackNumber. Any other code appends. For example, chunks "X<1>",
                ' "Y" and "<4>" parse "X<1>Y", and the final chunk is not added.
                SerialSignal = AscW(Microsoft.VisualBasic.Right(str, 1))
                If SerialSignal = "1" Then
                    BufferData = str
                ElseIf SerialSignal = "4" Then
                    HandleEliteMachineSerialData(BufferData.Trim())
                    BufferData = ""
                    TrackNumber = ""
                Else
                    BufferData = BufferData & str
                End If
            End If

            str = Nothing
            AckStr = Nothing
        Catch ex As Exception
            UpdateText(TextBoxLISData, "SerialPort: " & ex.Message & vbCrLf, True)
        End Try
    End Sub


    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPortErba.DataReceived
        Try
            ' Waiting SleepTime before reading lets more bytes collect, so each read returns a
            ' larger chunk. This handler is wired only to SerialPortErba.
            Threading.Thread.Sleep(SleepTime)
            Dim str As String = Trim(SerialPortErba.ReadExisting())

            Dim AckStr As String = HandleSerialMessage1(str)
            If CheckBoxWriteLog.Checked Then File.AppendAllText("C:\Windows\Temp\SydaNixLISLogErba.txt", str)
            SerialPortErba.Write(AckStr)
            UpdateText(TextBoxLISRespond, "Send: ACK", False)
            If Len(str) > 0 Then
                SerialSignal = AscW(Microsoft.VisualBasic.Right(str, 1))
                ' A chunk ending in code 2 is not added, and the buffer stays as it was. Code 4
                ' parses and clears the buffer but leaves TrackNumber as it is, unlike the ELITE
                ' handler.
                If SerialSignal = "2" Then
                    BufferData = BufferData
                ElseIf SerialSignal = "4" Then
                    AnalyzeBufferDataErba(BufferData.Trim)
                    BufferData = ""
                Else
                    BufferData = BufferData & str
                End If
            End If

            str = Nothing
            AckStr = Nothing

        Catch ex As Exception
            UpdateText(TextBoxLISData, "SerialPort: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    Private Sub SerialPortPentra_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPortPentra.DataReceived
        Try
            Dim str As String = Trim(SerialPortPentra.ReadExisting())

            Dim AckStr As String = HandleSerialMessage1(str)
            If CheckBoxWriteLog.Checked Then File.AppendAllText("C:\Windows\Temp\SydaNixLISLogPentra.txt", str)
            SerialPortPentra.Write(AckStr)
            UpdateText(TextBoxLISRespond, "Send: ACK", False)
            If Len(str) > 0 Then
                SerialSignal = AscW(Microsoft.VisualBasic.Right(str, 1))
                ' The end code depends on LISDataFormat. Code 4 finishes a message in non-ABX
                ' formats and code 3 finishes one in ABX format. A chunk ending in the other
                ' format's code falls through and is appended.
                If SerialSignal = "2" Then
                    BufferData = BufferData
                ElseIf SerialSignal = "4" And Not LISDataFormat = "ABX" Then
                    AnalyzeBufferDataPentra(BufferData.Trim)
                    BufferData = ""
                ElseIf SerialSignal = "3" And LISDataFormat = "ABX" Then
                    AnalyzeBufferDataPentraABX(BufferData.Trim)
                    BufferData = ""
                Else
                    BufferData = BufferData & str
                End If
            End If

            str = Nothing
            AckStr = Nothing

        Catch ex As Exception
            UpdateText(TextBoxLISData, "SerialPort: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    Private Sub SerialPortURISED_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPortURISED.DataReceived
        Try
            Dim str As String = Trim(SerialPortURISED.ReadExisting())

            Dim AckStr As String = HandleSerialMessage1(str)
            If CheckBoxWriteLog.Checked Then File.AppendAllText("C:\Windows\Temp\SydaNixLISLogURISED.txt", str)
            SerialPortURISED.Write(AckStr)
            UpdateText(TextBoxLISRespond, "Send: ACK", False)
            ' There is no end-code check here. Each chunk is appended, and the whole growing
            ' buffer is handed to the parser on every event.
            BufferData = BufferData & str
            ' The parser is picked from the machine name prefix set by the machine combo box.
            If MachineName.Split("#")(0) = "URISED Mini" Then
                AnalyzeBufferDataURISEDMini(BufferData)
            Else
                AnalyzeBufferDataURISED(BufferData)
            End If

            str = Nothing
            AckStr = Nothing

        Catch ex As Exception
            UpdateText(TextBoxLISData, "SerialPort: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

    Private Sub SerialPortFUS2000_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPortFUS2000.DataReceived
        Try
            Dim str As String = Trim(SerialPortFUS2000.ReadExisting())

            Dim AckStr As String = HandleSerialMessage1(str)
            If CheckBoxWriteLog.Checked Then File.AppendAllText("C:\Windows\Temp\SydaNixLISLogFUS2000.txt", str)
            SerialPortFUS2000.Write(AckStr)
            UpdateText(TextBoxLISRespond, "Send: ACK", False)
            ' As with URISED, the accumulated buffer goes to the HL7 handler after every chunk,
            ' whatever the last character is.
            BufferData = BufferData & str
            HandleFUS2000HL7SerialData(BufferData)

            str = Nothing
            AckStr = Nothing

        Catch ex As Exception
            UpdateText(TextBoxLISData, "SerialPort: " & ex.Message & vbCrLf, True)
        End Try
    End Sub

End Class
