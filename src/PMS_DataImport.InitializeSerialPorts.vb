' Opens the serial port of the analyser chosen on the form, using the port name, baud rate,
' parity, stop bits and data bits picked in the form's controls. InitializeSerialPorts first calls
' CloseSerialPorts and stores the selected machine name on RegisterMicrosoftVisualStudio. It then
' takes the text before the first '#' and walks an ElseIf chain until one label matches; that
' branch configures and opens its own dedicated SerialPort field. Some branches also set RTS and
' DTR, either from check boxes or fixed on. On success the LIS text box, window title and
' LISMonitor are updated; any exception, including an unmatched label, is reported in a message
' box and CheckBoxLIS is cleared.
Imports DataAccessLayer.i00DataSet
Imports System.Data.SqlClient
Imports blf = DataAccessLayer.BusinessLogicLayer.BLFunctions
Imports bll = DataAccessLayer.BusinessLogicLayer
Imports ERP_Transaction

Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports bv = AlnoLia.BillingValidation
Imports System.ServiceProcess
Imports System.IO.Ports
Imports ClassLibraryMicrosoftVisualStudio
Imports HL7Messaging


Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

#Region "Serial Ports"
    ''' <summary>
    ''' Only one device port is opened per call: the label before '#' in ComboBoxTestFileMachineName
    ''' picks exactly one branch, and every other port is left as CloseSerialPorts left it.
    ''' </summary>
    Private Sub InitializeSerialPorts()
        ' Every step sits inside one Try, so a failure anywhere (closing, parsing a combo box,
        ' opening the port or an unmatched label) skips the success updates at the end and goes to
        ' the Catch.
        Try
            ' SerialPort refuses a new PortName while it is open (InvalidOperationException), so
            ' ports must be closed before the branch below reassigns the name; this also lets a
            ' changed baud rate or port take effect on re-initialisation.
            CloseSerialPorts() 'Close all serial ports before Initialing

            ' The full text, including anything after '#', is stored before dispatch, so
            ' RegisterMicrosoftVisualStudio keeps this name even if the method later fails; the
            ' connected message below also shows the full text.
            RegisterMicrosoftVisualStudio.MachineName = ComboBoxTestFileMachineName.Text
            ' Split("#"c)(0) gives the part before the first '#', e.g. "ARCHITECT#2" gives
            ' "ARCHITECT"; text with no '#' is used whole, and empty text gives "" and ends in the
            ' Else. Each ElseIf repeats the split and compares against a fixed label, which must
            ' match the combo text exactly as written.
            If RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "ARCHITECT" Then 'SET Port Settings for ARCHITECT
                ' The same five-step pattern repeats in every branch: port name, baud rate,
                ' parity, stop bits and data bits, all read from the form, are assigned before
                ' Open so the port opens with them.
                SerialPortArchitect.PortName = ComboBoxPortList.Text
                ' CInt throws InvalidCastException on non-numeric text such as "" or "abc"; the
                ' Catch reports it and the port is left unopened. "9600" becomes 9600.
                SerialPortArchitect.BaudRate = CInt(ComboBoxBaudRate.Text)
                ' Parity and stop bits come from getParity and getStopBits rather than the combo
                ' text directly, so all branches share one conversion.
                SerialPortArchitect.Parity = getParity()
                SerialPortArchitect.StopBits = getStopBits()
                ' SerialPort accepts only 5 to 8 data bits; any other number throws
                ' ArgumentOutOfRangeException here, before Open is reached.
                SerialPortArchitect.DataBits = CInt(ComboBoxDataBits.Text)

                ' Open on an already open SerialPort throws InvalidOperationException, so the
                ' IsOpen test guards the case where the port was not closed by the earlier step.
                If SerialPortArchitect.IsOpen = False Then
                    ' Open fails with UnauthorizedAccessException if another program holds the
                    ' port, or IOException if the name is invalid or missing; both fall to the
                    ' Catch.
                    SerialPortArchitect.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "LIAISON XL" Then 'SET Port Settings for LIAISON XL
                ' Same configure-then-open sequence as the ARCHITECT branch, applied to the
                ' LIAISON XL port object.
                SerialPortLIAISONXL.PortName = ComboBoxPortList.Text
                SerialPortLIAISONXL.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortLIAISONXL.Parity = getParity()
                SerialPortLIAISONXL.StopBits = getStopBits()
                SerialPortLIAISONXL.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortLIAISONXL.IsOpen = False Then
                    SerialPortLIAISONXL.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Premier" Then 'SET Port Settings for Premier
                ' Premier has its own SerialPort field; only the object differs from the branches
                ' above.
                SerialPortPremier.PortName = ComboBoxPortList.Text
                SerialPortPremier.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortPremier.Parity = getParity()
                SerialPortPremier.StopBits = getStopBits()
                SerialPortPremier.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortPremier.IsOpen = False Then
                    SerialPortPremier.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "ACCESS 2" Then 'SET Port Settings for ACCESS 2
                ' ACCESS 2 branch; the label includes the space, so "ACCESS2" would not match and
                ' would reach the Else.
                SerialPortAccess2.PortName = ComboBoxPortList.Text
                SerialPortAccess2.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortAccess2.Parity = getParity()
                SerialPortAccess2.StopBits = getStopBits()
                SerialPortAccess2.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortAccess2.IsOpen = False Then
                    SerialPortAccess2.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "FUS-URINE" Then 'SET Port Settings for FUS-URINE
                ' FUS-URINE uses SerialPortFUS2000Urine, a separate object from the FUS-2000
                ' branch further down, so the two labels never share a port instance.
                SerialPortFUS2000Urine.PortName = ComboBoxPortList.Text
                SerialPortFUS2000Urine.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortFUS2000Urine.Parity = getParity()
                SerialPortFUS2000Urine.StopBits = getStopBits()
                SerialPortFUS2000Urine.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortFUS2000Urine.IsOpen = False Then
                    SerialPortFUS2000Urine.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "ROLLER" Then 'SET Port Settings for ROLLER
                ' ROLLER branch: same five settings, then open if not already open.
                SerialPortRoller.PortName = ComboBoxPortList.Text
                SerialPortRoller.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortRoller.Parity = getParity()
                SerialPortRoller.StopBits = getStopBits()
                SerialPortRoller.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortRoller.IsOpen = False Then
                    SerialPortRoller.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "VITALAB" Then 'SET Port Settings for VITALAB
                ' VITALAB branch follows the common pattern; RTS and DTR are not touched here.
                SerialPortVITALAB.PortName = ComboBoxPortList.Text
                SerialPortVITALAB.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortVITALAB.Parity = getParity()
                SerialPortVITALAB.StopBits = getStopBits()
                SerialPortVITALAB.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortVITALAB.IsOpen = False Then
                    SerialPortVITALAB.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "DELFIA" Then 'SET Port Settings for DELFIA
                ' DELFIA branch follows the common pattern with its own port field.
                SerialPortDELFIA.PortName = ComboBoxPortList.Text
                SerialPortDELFIA.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortDELFIA.Parity = getParity()
                SerialPortDELFIA.StopBits = getStopBits()
                SerialPortDELFIA.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortDELFIA.IsOpen = False Then
                    SerialPortDELFIA.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "ELITE" Then 'SET Port Settings for ELITE
                ' ELITE branch follows the common pattern with its own port field.
                SerialPortELITE.PortName = ComboBoxPortList.Text
                SerialPortELITE.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortELITE.Parity = getParity()
                SerialPortELITE.StopBits = getStopBits()
                SerialPortELITE.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortELITE.IsOpen = False Then
                    SerialPortELITE.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Erba" Then 'SET Port Settings for ERBA
                ' The label compared is "Erba" as written, not the upper-case form in the trailing
                ' comment.
                SerialPortErba.PortName = ComboBoxPortList.Text
                SerialPortErba.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortErba.Parity = getParity()
                SerialPortErba.StopBits = getStopBits()
                SerialPortErba.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortErba.IsOpen = False Then
                    SerialPortErba.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Pentra" Then 'SET Port Settings for Pentra
                ' Pentra branch follows the common pattern with its own port field.
                SerialPortPentra.PortName = ComboBoxPortList.Text
                SerialPortPentra.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortPentra.Parity = getParity()
                SerialPortPentra.StopBits = getStopBits()
                SerialPortPentra.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortPentra.IsOpen = False Then
                    SerialPortPentra.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "URISED" Or RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "URISED (ul)" Or RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "URISED Mini" Then 'SET Port Settings for URISED
                ' This is the only branch matched by several labels: "URISED", "URISED (ul)" and
                ' "URISED Mini" all configure and open the same SerialPortURISED object.
                SerialPortURISED.PortName = ComboBoxPortList.Text
                SerialPortURISED.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortURISED.Parity = getParity()
                SerialPortURISED.StopBits = getStopBits()
                SerialPortURISED.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortURISED.IsOpen = False Then
                    SerialPortURISED.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "FUS-2000" Then 'SET Port Settings for FUS-2000
                ' FUS-2000 uses SerialPortFUS2000, distinct from the FUS-URINE port above.
                SerialPortFUS2000.PortName = ComboBoxPortList.Text
                SerialPortFUS2000.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortFUS2000.Parity = getParity()
                SerialPortFUS2000.StopBits = getStopBits()
                SerialPortFUS2000.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortFUS2000.IsOpen = False Then
                    SerialPortFUS2000.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Cell Dyn Rubi" Then 'SET Port Settings for Cell Dyn Ruby
                ' The match string is "Cell Dyn Rubi" as it stands, while the field is named
                ' SerialPortCellDynRuby; the combo text must carry the former.
                SerialPortCellDynRuby.PortName = ComboBoxPortList.Text
                SerialPortCellDynRuby.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortCellDynRuby.Parity = getParity()
                SerialPortCellDynRuby.StopBits = getStopBits()
                SerialPortCellDynRuby.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortCellDynRuby.IsOpen = False Then
                    SerialPortCellDynRuby.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "IMMULITE 2000" Then 'SET Port Settings for Immulite
                ' IMMULITE 2000 branch; the label contains a space and must match exactly.
                SerialPortImmulite2000.PortName = ComboBoxPortList.Text
                SerialPortImmulite2000.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortImmulite2000.Parity = getParity()
                SerialPortImmulite2000.StopBits = getStopBits()
                SerialPortImmulite2000.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortImmulite2000.IsOpen = False Then
                    SerialPortImmulite2000.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "SIEMENS DIMENSION" Then 'SET Port Settings for Dimension
                ' SIEMENS DIMENSION branch follows the common pattern with its own port field.
                SerialPortSiemensDimension.PortName = ComboBoxPortList.Text
                SerialPortSiemensDimension.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortSiemensDimension.Parity = getParity()
                SerialPortSiemensDimension.StopBits = getStopBits()
                SerialPortSiemensDimension.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortSiemensDimension.IsOpen = False Then
                    SerialPortSiemensDimension.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "ADAMS A1c HA" Then 'SET Port Settings for ADAMS A1c HA
                ' ADAMS A1c HA branch; the label's mixed case must match the combo text as
                ' written.
                SerialPortADAMSA1cHA.PortName = ComboBoxPortList.Text
                SerialPortADAMSA1cHA.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortADAMSA1cHA.Parity = getParity()
                SerialPortADAMSA1cHA.StopBits = getStopBits()
                SerialPortADAMSA1cHA.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortADAMSA1cHA.IsOpen = False Then
                    SerialPortADAMSA1cHA.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Sysmex" Then 'SET Port Settings for Sysmex
                ' Sysmex is one of the branches that also sets handshake lines.
                SerialPortSysmex.PortName = ComboBoxPortList.Text
                SerialPortSysmex.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortSysmex.Parity = getParity()
                SerialPortSysmex.StopBits = getStopBits()
                SerialPortSysmex.DataBits = CInt(ComboBoxDataBits.Text)
                ' RTS and DTR follow CheckBoxRTS and CheckBoxDTR; they are set before Open so the
                ' lines are raised or dropped as the port opens. Branches without these lines
                ' leave RtsEnable and DtrEnable untouched here.
                SerialPortSysmex.RtsEnable = CheckBoxRTS.Checked
                SerialPortSysmex.DtrEnable = CheckBoxDTR.Checked


                If SerialPortSysmex.IsOpen = False Then
                    SerialPortSysmex.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Helena" Then 'SET Port Settings for Helena
                ' Helena branch: common settings plus user-chosen RTS and DTR.
                SerialPortHelena.PortName = ComboBoxPortList.Text
                SerialPortHelena.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortHelena.Parity = getParity()
                SerialPortHelena.StopBits = getStopBits()
                SerialPortHelena.DataBits = CInt(ComboBoxDataBits.Text)
                ' Helena also takes RTS and DTR from the check boxes, so the same check boxes
                ' drive Sysmex, Helena, Cobas, STA Comact and VITEK.
                SerialPortHelena.RtsEnable = CheckBoxRTS.Checked
                SerialPortHelena.DtrEnable = CheckBoxDTR.Checked

                If SerialPortHelena.IsOpen = False Then
                    SerialPortHelena.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Biorad D10" Then 'SET Port Settings for D10
                ' Biorad D10 branch: common settings plus handshake lines.
                SerialPortBioradD10.PortName = ComboBoxPortList.Text
                SerialPortBioradD10.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortBioradD10.Parity = getParity()
                SerialPortBioradD10.StopBits = getStopBits()
                SerialPortBioradD10.DataBits = CInt(ComboBoxDataBits.Text)
                ' Unlike the check-box branches, RTS and DTR are forced on for D10 whatever
                ' CheckBoxRTS and CheckBoxDTR show.
                SerialPortBioradD10.RtsEnable = True
                SerialPortBioradD10.DtrEnable = True

                If SerialPortBioradD10.IsOpen = False Then
                    SerialPortBioradD10.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Biorad Variant" Then 'SET Port Settings for VARIANT
                ' Biorad Variant branch: common settings plus handshake lines.
                SerialPortBioradVariant.PortName = ComboBoxPortList.Text
                SerialPortBioradVariant.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortBioradVariant.Parity = getParity()
                SerialPortBioradVariant.StopBits = getStopBits()
                SerialPortBioradVariant.DataBits = CInt(ComboBoxDataBits.Text)
                ' As with D10, DTR is always enabled for the Variant; the check boxes have no
                ' effect on this port.
                SerialPortBioradVariant.RtsEnable = True
                SerialPortBioradVariant.DtrEnable = True


                If SerialPortBioradVariant.IsOpen = False Then
                    SerialPortBioradVariant.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Celltac Chemi" Then 'SET Port Settings for CELLTAC_CHEMI
                ' Celltac Chemi branch follows the common pattern; RTS and DTR are not set.
                SerialPortCelltacChemi.PortName = ComboBoxPortList.Text
                SerialPortCelltacChemi.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortCelltacChemi.Parity = getParity()
                SerialPortCelltacChemi.StopBits = getStopBits()
                SerialPortCelltacChemi.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortCelltacChemi.IsOpen = False Then
                    SerialPortCelltacChemi.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "VIDAS" Then 'SET Port Settings for VIDAS
                ' VIDAS branch follows the common pattern with its own port field.
                SerialPortVIDAS.PortName = ComboBoxPortList.Text
                SerialPortVIDAS.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortVIDAS.Parity = getParity()
                SerialPortVIDAS.StopBits = getStopBits()
                SerialPortVIDAS.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortVIDAS.IsOpen = False Then
                    SerialPortVIDAS.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "MAGLUMI" Then 'SET Port Settings for MAGLUMI
                ' MAGLUMI branch follows the common pattern with its own port field.
                SerialPortMAGLUMI.PortName = ComboBoxPortList.Text
                SerialPortMAGLUMI.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortMAGLUMI.Parity = getParity()
                SerialPortMAGLUMI.StopBits = getStopBits()
                SerialPortMAGLUMI.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortMAGLUMI.IsOpen = False Then
                    SerialPortMAGLUMI.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Cobas" Then 'SET Port Settings for Cobas
                ' Cobas branch: common settings plus user-chosen handshake lines.
                SerialPortCobas.PortName = ComboBoxPortList.Text
                SerialPortCobas.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortCobas.Parity = getParity()
                SerialPortCobas.StopBits = getStopBits()
                SerialPortCobas.DataBits = CInt(ComboBoxDataBits.Text)
                ' DTR for Cobas mirrors CheckBoxDTR, set together with RTS before Open.
                SerialPortCobas.RtsEnable = CheckBoxRTS.Checked
                SerialPortCobas.DtrEnable = CheckBoxDTR.Checked

                If SerialPortCobas.IsOpen = False Then
                    SerialPortCobas.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "MYTHIC" Then 'SET Port Settings for MYTHIC
                ' MYTHIC branch follows the common pattern with its own port field.
                SerialPortMYTHIC.PortName = ComboBoxPortList.Text
                SerialPortMYTHIC.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortMYTHIC.Parity = getParity()
                SerialPortMYTHIC.StopBits = getStopBits()
                SerialPortMYTHIC.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortMYTHIC.IsOpen = False Then
                    SerialPortMYTHIC.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "Laura XL" Then 'SET Port Settings for Laura XL
                ' Laura XL branch follows the common pattern with its own port field.
                SerialPortLauraXL.PortName = ComboBoxPortList.Text
                SerialPortLauraXL.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortLauraXL.Parity = getParity()
                SerialPortLauraXL.StopBits = getStopBits()
                SerialPortLauraXL.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortLauraXL.IsOpen = False Then
                    SerialPortLauraXL.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "CUBE30TOUCH" Then 'SET Port Settings for CUBE30TOUCH
                ' CUBE30TOUCH branch follows the common pattern with its own port field.
                SerialPortCUBE30TOUCH.PortName = ComboBoxPortList.Text
                SerialPortCUBE30TOUCH.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortCUBE30TOUCH.Parity = getParity()
                SerialPortCUBE30TOUCH.StopBits = getStopBits()
                SerialPortCUBE30TOUCH.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortCUBE30TOUCH.IsOpen = False Then
                    SerialPortCUBE30TOUCH.Open()
                End If


            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "INDIKO" Then 'SET Port Settings for INDIKO
                ' The label is "INDIKO" in upper case while the field is SerialPortIndiko.
                SerialPortIndiko.PortName = ComboBoxPortList.Text
                SerialPortIndiko.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortIndiko.Parity = getParity()
                SerialPortIndiko.StopBits = getStopBits()
                SerialPortIndiko.DataBits = CInt(ComboBoxDataBits.Text)

                If SerialPortIndiko.IsOpen = False Then
                    SerialPortIndiko.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "STA Comact" Then 'SET Port Settings for STACompact
                ' The label compared is "STA Comact" as written; the port field is
                ' SerialPortSTACompact. RTS and DTR come from the check boxes.
                SerialPortSTACompact.PortName = ComboBoxPortList.Text
                SerialPortSTACompact.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortSTACompact.Parity = getParity()
                SerialPortSTACompact.StopBits = getStopBits()
                SerialPortSTACompact.DataBits = CInt(ComboBoxDataBits.Text)
                ' RTS is assigned before Open so the line state is in place when the device first
                ' sees the port.
                SerialPortSTACompact.RtsEnable = CheckBoxRTS.Checked
                SerialPortSTACompact.DtrEnable = CheckBoxDTR.Checked

                If SerialPortSTACompact.IsOpen = False Then
                    SerialPortSTACompact.Open()
                End If

            ElseIf RegisterMicrosoftVisualStudio.MachineName.Split("#"c)(0) = "VITEK" Then 'SET Port Settings for VITEK
                ' VITEK branch: common settings plus user-chosen handshake lines.
                SerialPortVitek.PortName = ComboBoxPortList.Text
                SerialPortVitek.BaudRate = CInt(ComboBoxBaudRate.Text)
                SerialPortVitek.Parity = getParity()
                SerialPortVitek.StopBits = getStopBits()
                SerialPortVitek.DataBits = CInt(ComboBoxDataBits.Text)
                ' DTR for VITEK mirrors CheckBoxDTR, like the other check-box branches.
                SerialPortVitek.RtsEnable = CheckBoxRTS.Checked
                SerialPortVitek.DtrEnable = CheckBoxDTR.Checked

                If SerialPortVitek.IsOpen = False Then
                    SerialPortVitek.Open()
                End If

            Else
                ' An unmatched label opens nothing; throwing sends control to the Catch, so the
                ' user sees this message and CheckBoxLIS is cleared instead of a false "Connected"
                ' line.
                Throw New ArgumentException("No serial port settings for machine '" & RegisterMicrosoftVisualStudio.MachineName & "'.")
            End If

            ' Replaces rather than appends the LIS text, so earlier traffic shown there is
            ' cleared; the full machine name, including any '#' suffix, is shown, e.g.
            ' "ARCHITECT#2 Connected....".
            TextBoxLISData.Text = RegisterMicrosoftVisualStudio.MachineName + " Connected...." + ControlChars.NewLine
            ' The title becomes port plus protocol, e.g. "COM3:HL7" when CheckBoxHL7 is ticked or
            ' "COM3:ASTM" otherwise.
            Me.Text = ComboBoxPortList.Text & ":" & IIf(CheckBoxHL7.Checked = True, "HL7", "ASTM")
            ' LISMonitor is given the title just built, so it receives the same port and protocol
            ' text the user sees.
            LISMonitor(Me.Text)
        Catch ex As Exception
            ' ex.Message is shown as is, so the user sees the framework's text for cast or port
            ' errors, or the machine-name message from the Else.
            MessageBox.Show(ex.Message, "Initialize Serial Port")
            ' Clearing CheckBoxLIS marks the connection as off after any failure; settings already
            ' assigned to the selected port object before the error stay on it.
            CheckBoxLIS.Checked = False
        End Try
    End Sub

#End Region

End Class
