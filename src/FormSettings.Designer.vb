<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpLink = New System.Windows.Forms.GroupBox
        Me.rbSerial = New System.Windows.Forms.RadioButton
        Me.rbModem = New System.Windows.Forms.RadioButton
        Me.rbTCPClient = New System.Windows.Forms.RadioButton
        Me.rbTCPServer = New System.Windows.Forms.RadioButton
        Me.lblComm = New System.Windows.Forms.Label
        Me.cmbComm = New System.Windows.Forms.ComboBox
        Me.lblCommModem = New System.Windows.Forms.Label
        Me.cmbCommModem = New System.Windows.Forms.ComboBox
        Me.lblNumTelefono = New System.Windows.Forms.Label
        Me.txtNumTelefono = New System.Windows.Forms.TextBox
        Me.lblIP = New System.Windows.Forms.Label
        Me.txtIP = New System.Windows.Forms.TextBox
        Me.lblIP_PORT = New System.Windows.Forms.Label
        Me.txtIP_PORT = New System.Windows.Forms.TextBox
        Me.bttOk = New System.Windows.Forms.Button
        Me.bttCancel = New System.Windows.Forms.Button
        Me.grpLink.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLink
        '
        Me.grpLink.Location = New System.Drawing.Point(12, 12)
        Me.grpLink.Size = New System.Drawing.Size(360, 120)
        Me.grpLink.Text = "Link"
        Me.grpLink.Name = "grpLink"
        '
        'rbSerial
        '
        Me.rbSerial.Location = New System.Drawing.Point(12, 20)
        Me.rbSerial.Size = New System.Drawing.Size(160, 20)
        Me.rbSerial.Text = "Serial port"
        Me.rbSerial.Name = "rbSerial"
        Me.grpLink.Controls.Add(Me.rbSerial)
        '
        'rbModem
        '
        Me.rbModem.Location = New System.Drawing.Point(12, 44)
        Me.rbModem.Size = New System.Drawing.Size(160, 20)
        Me.rbModem.Text = "Modem"
        Me.rbModem.Name = "rbModem"
        Me.grpLink.Controls.Add(Me.rbModem)
        '
        'rbTCPClient
        '
        Me.rbTCPClient.Location = New System.Drawing.Point(12, 68)
        Me.rbTCPClient.Size = New System.Drawing.Size(160, 20)
        Me.rbTCPClient.Text = "TCP/IP client"
        Me.rbTCPClient.Name = "rbTCPClient"
        Me.grpLink.Controls.Add(Me.rbTCPClient)
        '
        'rbTCPServer
        '
        Me.rbTCPServer.Location = New System.Drawing.Point(12, 92)
        Me.rbTCPServer.Size = New System.Drawing.Size(160, 20)
        Me.rbTCPServer.Text = "TCP/IP server"
        Me.rbTCPServer.Name = "rbTCPServer"
        Me.grpLink.Controls.Add(Me.rbTCPServer)
        '
        'lblComm
        '
        Me.lblComm.Location = New System.Drawing.Point(12, 146)
        Me.lblComm.Size = New System.Drawing.Size(120, 20)
        Me.lblComm.Text = "Serial port"
        Me.lblComm.Name = "lblComm"
        '
        'cmbComm
        '
        Me.cmbComm.Location = New System.Drawing.Point(140, 143)
        Me.cmbComm.Size = New System.Drawing.Size(120, 21)
        Me.cmbComm.Name = "cmbComm"
        '
        'lblCommModem
        '
        Me.lblCommModem.Location = New System.Drawing.Point(12, 174)
        Me.lblCommModem.Size = New System.Drawing.Size(120, 20)
        Me.lblCommModem.Text = "Modem port"
        Me.lblCommModem.Name = "lblCommModem"
        '
        'cmbCommModem
        '
        Me.cmbCommModem.Location = New System.Drawing.Point(140, 171)
        Me.cmbCommModem.Size = New System.Drawing.Size(120, 21)
        Me.cmbCommModem.Name = "cmbCommModem"
        '
        'lblNumTelefono
        '
        Me.lblNumTelefono.Location = New System.Drawing.Point(12, 202)
        Me.lblNumTelefono.Size = New System.Drawing.Size(120, 20)
        Me.lblNumTelefono.Text = "Phone number"
        Me.lblNumTelefono.Name = "lblNumTelefono"
        '
        'txtNumTelefono
        '
        Me.txtNumTelefono.Location = New System.Drawing.Point(140, 199)
        Me.txtNumTelefono.Size = New System.Drawing.Size(120, 20)
        Me.txtNumTelefono.Name = "txtNumTelefono"
        '
        'lblIP
        '
        Me.lblIP.Location = New System.Drawing.Point(12, 230)
        Me.lblIP.Size = New System.Drawing.Size(120, 20)
        Me.lblIP.Text = "IP"
        Me.lblIP.Name = "lblIP"
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(140, 227)
        Me.txtIP.Size = New System.Drawing.Size(120, 20)
        Me.txtIP.Name = "txtIP"
        '
        'lblIP_PORT
        '
        Me.lblIP_PORT.Location = New System.Drawing.Point(12, 258)
        Me.lblIP_PORT.Size = New System.Drawing.Size(120, 20)
        Me.lblIP_PORT.Text = "Port"
        Me.lblIP_PORT.Name = "lblIP_PORT"
        '
        'txtIP_PORT
        '
        Me.txtIP_PORT.Location = New System.Drawing.Point(140, 255)
        Me.txtIP_PORT.Size = New System.Drawing.Size(120, 20)
        Me.txtIP_PORT.Name = "txtIP_PORT"
        '
        'bttOk
        '
        Me.bttOk.Location = New System.Drawing.Point(216, 292)
        Me.bttOk.Size = New System.Drawing.Size(75, 23)
        Me.bttOk.Text = "OK"
        Me.bttOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bttOk.Name = "bttOk"
        '
        'bttCancel
        '
        Me.bttCancel.Location = New System.Drawing.Point(297, 292)
        Me.bttCancel.Size = New System.Drawing.Size(75, 23)
        Me.bttCancel.Text = "Cancel"
        Me.bttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttCancel.Name = "bttCancel"
        '
        'FormSettings
        '
        Me.AcceptButton = Me.bttOk
        Me.CancelButton = Me.bttCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 327)
        Me.Controls.Add(Me.bttCancel)
        Me.Controls.Add(Me.bttOk)
        Me.Controls.Add(Me.txtIP_PORT)
        Me.Controls.Add(Me.lblIP_PORT)
        Me.Controls.Add(Me.txtIP)
        Me.Controls.Add(Me.lblIP)
        Me.Controls.Add(Me.txtNumTelefono)
        Me.Controls.Add(Me.lblNumTelefono)
        Me.Controls.Add(Me.cmbCommModem)
        Me.Controls.Add(Me.lblCommModem)
        Me.Controls.Add(Me.cmbComm)
        Me.Controls.Add(Me.lblComm)
        Me.Controls.Add(Me.grpLink)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormSettings"
        Me.Text = "Settings"
        Me.grpLink.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpLink As System.Windows.Forms.GroupBox
    Friend WithEvents rbSerial As System.Windows.Forms.RadioButton
    Friend WithEvents rbModem As System.Windows.Forms.RadioButton
    Friend WithEvents rbTCPClient As System.Windows.Forms.RadioButton
    Friend WithEvents rbTCPServer As System.Windows.Forms.RadioButton
    Friend WithEvents lblComm As System.Windows.Forms.Label
    Friend WithEvents cmbComm As System.Windows.Forms.ComboBox
    Friend WithEvents lblCommModem As System.Windows.Forms.Label
    Friend WithEvents cmbCommModem As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumTelefono As System.Windows.Forms.Label
    Friend WithEvents txtNumTelefono As System.Windows.Forms.TextBox
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents lblIP_PORT As System.Windows.Forms.Label
    Friend WithEvents txtIP_PORT As System.Windows.Forms.TextBox
    Friend WithEvents bttOk As System.Windows.Forms.Button
    Friend WithEvents bttCancel As System.Windows.Forms.Button
End Class
