''' <summary>
''' Connection settings window. It shows stconfig and the saved port names, and on OK writes the
''' chosen link type, IP and port back to stconfig and saves them. LinkButtons maps each radio
''' button to its icommunication_type number in both directions.
''' </summary>
Public Class FormSettings

    ' Link types in stconfig.icommunication_type order: 0 serial port, 1 modem, 2 TCP client, 3 TCP server.
    Private Function LinkButtons() As RadioButton()
        Return New RadioButton() {rbSerial, rbModem, rbTCPClient, rbTCPServer}
    End Function

    Private Sub FormSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbComm.Items.Clear()
        cmbComm.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        cmbCommModem.Items.Clear()
        cmbCommModem.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        ShowSettings()
    End Sub

    ' Puts stconfig and the saved port names on the window.
    Public Sub ShowSettings()
        ' This assumes icommunication_type is 0..3. Any other value throws
        ' IndexOutOfRangeException.
        LinkButtons()(stconfig.icommunication_type).Checked = True
        cmbComm.Text = My.Settings.ComPort
        cmbCommModem.Text = My.Settings.ComPortModem
        txtNumTelefono.Text = My.Settings.PhoneNumber
        txtIP.Text = stconfig.sip
        txtIP_PORT.Text = stconfig.sport_ip
    End Sub

    Private Sub bttOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttOk.Click
        ' FindIndex gives the position of the first checked button, or -1 if none is checked.
        stconfig.icommunication_type = Array.FindIndex(LinkButtons(), Function(rb As RadioButton) rb.Checked)
        stconfig.sip = txtIP.Text
        stconfig.sport_ip = txtIP_PORT.Text
        SaveSettings()
    End Sub

    Private Sub bttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttCancel.Click
        ' Cancel discards edits by reloading the window from stconfig and My.Settings.
        ShowSettings()
    End Sub

End Class
