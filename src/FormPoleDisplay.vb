Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Customer pole display on a serial port (the first port found unless another is chosen). The
''' window shows the same text; clearing sends a form feed, which blanks the display.
''' </summary>
Public Class FormPoleDisplay

    ''' <summary>
    ''' Lists the ports only once and picks the first one if none is chosen. It opens the port only
    ''' if it is closed, then sends the greeting and shows the window. With no ports, only the label
    ''' gets the text. If opening fails, the greeting and Show are skipped and a message appears.
    ''' </summary>
    Public Sub OpenPoleDisplay()
        Try
            If ComboBoxPortName.Items.Count = 0 Then ComboBoxPortName.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
            If ComboBoxPortName.Text = "" AndAlso ComboBoxPortName.Items.Count > 0 Then ComboBoxPortName.SelectedIndex = 0
            If ComboBoxPortName.Text <> "" AndAlso Not SerialPortPole.IsOpen Then
                SerialPortPole.PortName = ComboBoxPortName.Text
                SerialPortPole.Open()
            End If
            ShowOnPole("Welcome")
            Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Public Sub ClosePoleDisplay()
        Try
            If SerialPortPole.IsOpen Then
                ' The blanking character is written while the port is still open; after Close,
                ' nothing more reaches the display.
                SerialPortPole.Write(Chr(12))
                SerialPortPole.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
        ' Hides the window rather than closing it, so a later OpenPoleDisplay reuses the same form
        ' and port choice.
        Hide()
    End Sub

    Private Sub ShowOnPole(ByVal DisplayText As String)
        LabelDisplay.Text = DisplayText
        ' The label shows the full text, but the display gets a clearing form feed and then at
        ' most 40 characters; a 50-character text sends only its first 40.
        If SerialPortPole.IsOpen Then SerialPortPole.Write(Chr(12) & Strings.Left(DisplayText, 40))
    End Sub

    Private Sub ComboBoxPortName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBoxPortName.SelectionChangeCommitted
        ' The port is closed first because PortName cannot change while it is open, and
        ' OpenPoleDisplay opens only a closed port.
        If SerialPortPole.IsOpen Then SerialPortPole.Close()
        OpenPoleDisplay()
    End Sub

    Private Sub FormPoleDisplay_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the port without blanking the display.
        If SerialPortPole.IsOpen Then SerialPortPole.Close()
    End Sub
End Class
