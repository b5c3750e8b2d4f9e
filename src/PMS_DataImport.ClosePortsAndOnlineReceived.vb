' Manages the form's links to lab instruments: it closes its serial ports, starts and stops one
' TCP listener, and sends the text that listener receives to a handler for the configured
' instrument. InitializeTCPPorts builds an HL7 listener when the HL7 box is ticked, otherwise an
' ASTM listener, or a second ASTM variant when the machine name starts with "Erba". Each
' listener's event is wired to the OnlineReceived overload whose sender type matches. Every
' receive handler appends the incoming chunk to the shared BufferData and passes the trimmed whole
' buffer to a handler chosen by the part of MachineName before the first "#". CloseTCPPorts stops
' and releases whichever listener is set.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports ClassLibraryMicrosoftVisualStudio
Imports HL7Messaging

Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes each instrument serial port that is currently open and leaves the closed ones alone,
    ''' so it works for any mix of ports that were opened. Nothing here catches exceptions, so a
    ''' Close that throws ends the sweep and later ports in the list stay open.
    ''' </summary>
    Private Sub CloseSerialPorts()
        If Me.SerialPortArchitect.IsOpen Then
            Me.SerialPortArchitect.Close()
        End If
        If Me.SerialPortLIAISONXL.IsOpen Then
            Me.SerialPortLIAISONXL.Close()
        End If
        If Me.SerialPortPremier.IsOpen Then
            Me.SerialPortPremier.Close()
        End If
        If Me.SerialPortAccess2.IsOpen Then
            Me.SerialPortAccess2.Close()
        End If
        If Me.SerialPortFUS2000Urine.IsOpen Then
            Me.SerialPortFUS2000Urine.Close()
        End If
        If Me.SerialPortRoller.IsOpen Then
            Me.SerialPortRoller.Close()
        End If
        If Me.SerialPortVITALAB.IsOpen Then
            Me.SerialPortVITALAB.Close()
        End If
        If Me.SerialPortELITE.IsOpen Then
            Me.SerialPortELITE.Close()
        End If
        If Me.SerialPortCellDynRuby.IsOpen Then
            Me.SerialPortCellDynRuby.Close()
        End If
        If Me.SerialPortImmulite2000.IsOpen Then
            Me.SerialPortImmulite2000.Close()
        End If
        If Me.SerialPortSiemensDimension.IsOpen Then
            Me.SerialPortSiemensDimension.Close()
        End If
        If Me.SerialPortSysmex.IsOpen Then
            Me.SerialPortSysmex.Close()
        End If
        If Me.SerialPortHelena.IsOpen Then
            Me.SerialPortHelena.Close()
        End If
        If Me.SerialPortADAMSA1cHA.IsOpen Then
            Me.SerialPortADAMSA1cHA.Close()
        End If
        If Me.SerialPortBioradD10.IsOpen Then
            Me.SerialPortBioradD10.Close()
        End If
        If Me.SerialPortBioradVariant.IsOpen Then
            Me.SerialPortBioradVariant.Close()
        End If
        If Me.SerialPortCelltacChemi.IsOpen Then
            Me.SerialPortCelltacChemi.Close()
        End If
        If Me.SerialPortVIDAS.IsOpen Then
            Me.SerialPortVIDAS.Close()
        End If
        If Me.SerialPortMAGLUMI.IsOpen Then
            Me.SerialPortMAGLUMI.Close()
        End If
        If Me.SerialPortCobas.IsOpen Then
            Me.SerialPortCobas.Close()
        End If
        If Me.SerialPortMYTHIC.IsOpen Then
            Me.SerialPortMYTHIC.Close()
        End If
        If Me.SerialPortPentra.IsOpen Then
            Me.SerialPortPentra.Close()
        End If
        If Me.SerialPortURISED.IsOpen Then
            Me.SerialPortURISED.Close()
        End If
        If Me.SerialPortFUS2000.IsOpen Then
            Me.SerialPortFUS2000.Close()
        End If
        If Me.SerialPortDELFIA.IsOpen Then
            Me.SerialPortDELFIA.Close()
        End If
        If Me.SerialPortErba.IsOpen Then
            Me.SerialPortErba.Close()
        End If
        If Me.SerialPortLauraXL.IsOpen Then
            Me.SerialPortLauraXL.Close()
        End If
        If Me.SerialPortCUBE30TOUCH.IsOpen Then
            Me.SerialPortCUBE30TOUCH.Close()
        End If
        If Me.SerialPortIndiko.IsOpen Then
            Me.SerialPortIndiko.Close()
        End If
        If Me.SerialPortSTACompact.IsOpen Then
            Me.SerialPortSTACompact.Close()
        End If
        If Me.SerialPortVitek.IsOpen Then
            Me.SerialPortVitek.Close()
        End If
    End Sub
    Private Sub InitializeTCPPorts()

        Try
            ' Both values go into the shared settings before any listener is created. Port text
            ' that is not a whole number, such as "50a0", makes CType throw, so control jumps to
            ' the Catch without creating a listener.
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.IP = CType(Me.ComboBoxLISIPAddress.Text, String)
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.port = CType(Me.TextBoxLISPort.Text, Integer)

            ' The HL7 box takes priority: when it is ticked, an HL7 listener is created whatever
            ' the machine name is.
            If Me.CheckBoxHL7.Checked Then
                HL7server = New HL7Control
                ' AddressOf OnlineReceived picks the overload whose sender is HL7Control to match
                ' this event. The same name at the ASTM branch picks the ASTMControl overload.
                AddHandler HL7server.MessageReceived, AddressOf OnlineReceived
                HL7server.IsListening = True
                ' The title becomes "IP:port:HL7", built from the listener's own address and port.
                ' This same string is passed to LISMonitor below.
                Me.Text = HL7server.ServerIP.ToString() & ":" & HL7server.ServerPort.ToString() & ":HL7"
                Me.TextBoxLISData.Text = "HL7 TCP Connected...." & Chr(13) & Chr(10)
            Else
                ' Only the text before the first "#" is compared, so "Erba#2" matches. "Erba CBC"
                ' does not match, because the whole prefix must equal "Erba".
                If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Erba" Then
                    ASTMServer1 = New ASTMControl1()
                    AddHandler ASTMServer1.MessageReceived1, AddressOf OnlineReceived1
                    ASTMServer1.IsListining = True
                    Me.Text = ASTMServer1.ServerIP.ToString() & ":" & ASTMServer1.ServerPort.ToString() & ":ASTM1"
                    Me.TextBoxLISData.Text = "ASTM1 TCP Connected...." & Chr(13) & Chr(10)
                Else
                    ASTMServer = New ASTMControl()
                    AddHandler ASTMServer.MessageReceived, AddressOf OnlineReceived
                    ASTMServer.IsListining = True
                    Me.Text = ASTMServer.ServerIP.ToString() & ":" & ASTMServer.ServerPort.ToString() & ":ASTM"
                    Me.TextBoxLISData.Text = "ASTM TCP Connected...." & Chr(13) & Chr(10)
                End If
            End If

            ' This line is reached only if the listener was built and wired without throwing, and
            ' it receives the title that was just set.
            LISMonitor(Me.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Initialize TCP Port")
            ' On any failure the LIS option is left unticked, and the error text is shown in a
            ' message box.
            Me.CheckBoxLIS.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Runs one shared Try over all three listeners. An exception while stopping one of them shows
    ''' a box, and any listener after it in the order HL7, ASTM, ASTM1 is not stopped.
    ''' </summary>
    Public Sub CloseTCPPorts()
        Try
            If Not IsNothing(Me.HL7server) Then
                HL7server.IsListening = False
                HL7server.Server.Stop()
                ' Clearing the field makes a second call skip this block. InitializeTCPPorts
                ' always creates a new instance instead of reusing an old one.
                HL7server = Nothing
            End If

            If Not IsNothing(Me.ASTMServer) Then
                ASTMServer.IsListining = False
                ASTMServer.Server.Stop()
                ASTMServer = Nothing
                ' The closing notice goes in front of the existing log text, so the newest line
                ' appears at the top. Stopping the HL7 listener writes no notice.
                Me.TextBoxLISData.Text = "ASTM TCP Closed." & Chr(13) & Chr(10) & Me.TextBoxLISData.Text

            End If

            If Not IsNothing(Me.ASTMServer1) Then
                ASTMServer1.IsListining = False
                ASTMServer1.Server.Stop()
                ASTMServer1 = Nothing
                Me.TextBoxLISData.Text = "ASTM1 TCP Closed." & Chr(13) & Chr(10) & Me.TextBoxLISData.Text
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Close TCP Port")
        End Try
    End Sub

    ''' <summary>
    ''' Turns the parity box text into the number the form uses. These match the values of
    ''' System.IO.Ports.Parity: None 0, Odd 1, Even 2. Empty or unknown text falls back to 0.
    ''' </summary>
    Private Function getParity() As Integer
        If ComboBoxParity.Text = "None" Then
            Return 0
        ElseIf ComboBoxParity.Text = "Odd" Then
            Return 1
        ElseIf ComboBoxParity.Text = "Even" Then
            Return 2
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Turns the stop-bits box text into the value of System.IO.Ports.StopBits: One 1, Two 2,
    ''' OnePointFive 3. Any other text gives 0, which is StopBits.None.
    ''' </summary>
    Private Function getStopBits() As Byte
        If ComboBoxStopBits.Text = "One" Then
            Return 1
        ElseIf ComboBoxStopBits.Text = "OnePointFive" Then
            Return 3
        ElseIf ComboBoxStopBits.Text = "Two" Then
            Return 2
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Handles HL7 data. Each call logs the raw chunk, adds it to BufferData, and gives the trimmed
    ''' full buffer to one handler per instrument. This method never clears BufferData, so every
    ''' call passes the whole accumulated text, not just the new chunk.
    ''' </summary>
    Private Sub OnlineReceived(sender As HL7Control, Data As String)
        Try
            ' Pending error text from the shared settings is shown once and then cleared, so a
            ' later message does not show it again.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave <> "" Then
                UpdateText(Me.TextBoxLISData, "HL7 Control Error: " & ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave & Chr(13) & Chr(10), True)
                ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave = ""
            End If
            BufferData = BufferData + Data
            If Me.CheckBoxWriteLog.Checked = True Then
                ' Only the raw chunk is logged, not the buffer. For MachineName "Hemaray#1" the
                ' file is SydaNixLISHL7_Hemaray_Log.txt, and AppendAllText creates it if it is
                ' missing.
                File.AppendAllText("C:\Windows\Temp\SydaNixLISHL7_" + ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) + "_Log.txt", Data)
            End If
            ' Each branch uses the name before the first "#", for example "CobasPro#1" gives
            ' "CobasPro", and compares the whole string. Any name not listed, including an empty
            ' one, goes to the generic HandleHL7Data.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Chemray" Then
                Me.HandleHL7Data_Chemray(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Hemaray" Then
                Me.HandleHL7Data_Hemaray(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "ALINITY" Then
                Me.HandleHL7Data_Alinity(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "MINDRAY" Then
                Me.HandleHL7Data_MINDRAY(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "SCIKEY" Then
                Me.HandleHL7Data_SCIKEY(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "AUTOLUMO" Then
                Me.HandleHL7Data_Autolumo(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Erba CBC" Then
                Me.HandleHL7Data_Erba_CBC(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Vision" Then
                Me.HandleHL7Data_Vision(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "diarad" Then
                Me.HandleHL7Data_Diarad(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "CobasPro" Then
                Me.HandleHL7Data_CobasPro(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "URIT US-500" Then
                Me.HandleHL7Data_URITUS500(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "FUS-1000" Then
                Me.HandleHL7Data_FUS1000(BufferData.Trim())
            Else
                Me.HandleHL7Data(BufferData.Trim())
            End If

        Catch ex As System.Exception
            ' Any exception from logging or from a handler is shown in the data box, and the
            ' method returns normally. The chunk has already been added to BufferData if the error
            ' happened after that step.
            UpdateText(Me.TextBoxLISData, "Error: " & ex.Message & Chr(13) & Chr(10), True)
        End Try
    End Sub
    ''' <summary>
    ''' Handles ASTM data from the listener used for every ASTM instrument except Erba. It records
    ''' the raw chunk, then buffers it and sends it on like the HL7 handler does.
    ''' </summary>
    Public Sub OnlineReceived(sender As ASTMControl, Data As String)
        Try
            ' The raw chunk, not the buffer, is stored in the shared SqlText. This happens first,
            ' so it is set even if logging fails later.
            ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.SqlText = Data

            If Me.CheckBoxWriteLog.Checked = True Then
                ' This name has no underscores. "Sysmex#1" logs to SydaNixLISASTMSysmexLog.txt.
                File.AppendAllText("C:\Windows\Temp\SydaNixLISASTM" + ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) + "Log.txt", Data)
            End If
            ' In this handler the file is logged before pending error text is shown, the opposite
            ' order from the HL7 handler.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave <> "" Then
                UpdateText(Me.TextBoxLISData, ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave & Chr(13) & Chr(10), True)
                ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave = ""
            End If


            BufferData = BufferData + Data
            ' "MINDRAY" and "ALINITY" also appear in the HL7 dispatch. Which handler runs depends
            ' only on the HL7 box that InitializeTCPPorts read.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Sysmex" Then
                Me.Handle_TCPIP_ASTM_Sysmex_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "MAGLUMI" Then
                Me.Handle_TCPIP_ASTM_Maglumi_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "MINDRAY" Then
                Me.Handle_TCPIP_ASTM_Mindray_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Erba" Then
                Me.Handle_TCPIP_ASTM_Erba_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "ALINITY" Then
                Me.Handle_TCPIP_ASTM_ALINITY_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Selectra" Then
                Me.Handle_TCPIP_ASTM_Selectra_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Premier" Then
                Me.Handle_TCPIP_ASTM_Premier_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "STARRSED_RS" Then
                Me.Handle_TCPIP_ASTM_STARRSEDRS_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "VITROS" Then
                Me.Handle_TCPIP_ASTM_VITROS_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "LIAISON XL" Then
                Me.Handle_TCPIP_ASTM_LIAISONXL_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "INDIKO" Then
                Me.Handle_TCPIP_ASTM_INDIKO_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "MACCURA" Then
                Me.Handle_TCPIP_ASTM_MACCURA_Data(BufferData.Trim())
            ElseIf ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Laura XL" Then
                Me.Handle_TCPIP_ASTM_LauraXL_Data(BufferData.Trim())
            Else
                ' Any machine name not listed above, including "Erba" when it arrives through this
                ' listener, goes to the Advia handler.
                Me.Handle_TCPIP_ASTM_Advia_Data(BufferData.Trim())

            End If

        Catch ex As System.Exception
            UpdateText(Me.TextBoxLISData, "Online Receive Error: " & ex.Message & Chr(13) & Chr(10), True)
        End Try
    End Sub
    ''' <summary>
    ''' Handles data from the listener built only for machine names starting with "Erba". It logs
    ''' each chunk under an ASTM1 file name and writes the chunk's last control character to the
    ''' response box.
    ''' </summary>
    Public Sub OnlineReceived1(sender As ASTMControl1, Data As String)
        Try
            If Me.CheckBoxWriteLog.Checked = True Then
                File.AppendAllText("C:\Windows\Temp\SydaNixLISASTM1" + ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) + "Log.txt", Data)
            End If
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave <> "" Then
                UpdateText(Me.TextBoxLISData, "ASTM Control Error: " & ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave & Chr(13) & Chr(10), True)
                ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MessageSave = ""
            End If
            ' The code of the chunk's last character is stored as text and turned back into a
            ' number for the Select. For a chunk ending in Chr(5) the value is "5", which logs
            ' "Recv: ENQ". An empty chunk makes AscW fail, so the Catch runs and the chunk is
            ' never buffered.
            Me.SerialSignal = CStr(AscW(Microsoft.VisualBasic.Strings.Right(Data, 1)))
            Select Case Val(Me.SerialSignal)
                Case 2
                    UpdateText(Me.TextBoxLISRespond, "Recv: STX " & Now & Chr(13) & Chr(10), True)
                Case 3
                    UpdateText(Me.TextBoxLISRespond, "Recv: ETX " & Now & Chr(13) & Chr(10), True)
                Case 4
                    UpdateText(Me.TextBoxLISRespond, "Recv: EOT " & Now & Chr(13) & Chr(10), True)
                Case 5
                    UpdateText(Me.TextBoxLISRespond, "Recv: ENQ " & Now & Chr(13) & Chr(10), True)
                Case 6
                    UpdateText(Me.TextBoxLISRespond, "Recv: ACK " & Now & Chr(13) & Chr(10), True)
                ' Chr(10), a line feed, is matched on purpose so that it writes nothing.
                Case 10
                Case 15
                    UpdateText(Me.TextBoxLISRespond, "Recv: SI " & Now & Chr(13) & Chr(10), True)
                Case 21
                    UpdateText(Me.TextBoxLISRespond, "Recv: NAK " & Now & Chr(13) & Chr(10), True)
                Case Else
                    ' Other codes are written as the number followed straight by the time with no
                    ' space between them. For example, a chunk ending in Chr(13) logs "Recv: 13"
                    ' and then the time.
                    UpdateText(Me.TextBoxLISRespond, "Recv: " & Me.SerialSignal & Now & Chr(13) & Chr(10), True)
            End Select
            BufferData = BufferData + Data
            ' Only "Erba" is sent on to a handler. With any other name the chunk is just added to
            ' BufferData.
            If ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Erba" Then
                Me.Handle_TCPIP_ASTM_Erba_Data(BufferData.Trim())

            End If

        Catch ex As System.Exception
            ' Errors are shown in the data box, not the response box, so they appear in a
            ' different place from the control-character log.
            UpdateText(Me.TextBoxLISData, "Error: " & ex.Message & Chr(13) & Chr(10), True)
        End Try
    End Sub

End Class
