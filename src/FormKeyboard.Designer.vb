<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKeyboard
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
        Me.components = New System.ComponentModel.Container
        Me.pnlCommand = New System.Windows.Forms.Panel
        Me.lblCommand = New System.Windows.Forms.Label
        Me.cmbCommands = New System.Windows.Forms.ComboBox
        Me.bttSend = New System.Windows.Forms.Button
        Me.TextBoxKeyboard = New System.Windows.Forms.TextBox
        Me.pnlCommand.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCommand
        '
        Me.pnlCommand.Controls.Add(Me.lblCommand)
        Me.pnlCommand.Controls.Add(Me.cmbCommands)
        Me.pnlCommand.Controls.Add(Me.bttSend)
        Me.pnlCommand.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommand.Name = "pnlCommand"
        Me.pnlCommand.Size = New System.Drawing.Size(560, 34)
        Me.pnlCommand.TabIndex = 0
        '
        'lblCommand
        '
        Me.lblCommand.Location = New System.Drawing.Point(8, 10)
        Me.lblCommand.Name = "lblCommand"
        Me.lblCommand.Size = New System.Drawing.Size(70, 16)
        Me.lblCommand.TabIndex = 0
        Me.lblCommand.Text = "Command:"
        '
        'cmbCommands
        '
        Me.cmbCommands.FormattingEnabled = True
        Me.cmbCommands.Location = New System.Drawing.Point(84, 6)
        Me.cmbCommands.Name = "cmbCommands"
        Me.cmbCommands.Size = New System.Drawing.Size(360, 21)
        Me.cmbCommands.TabIndex = 1
        '
        'bttSend
        '
        Me.bttSend.UseVisualStyleBackColor = True
        Me.bttSend.Location = New System.Drawing.Point(452, 5)
        Me.bttSend.Name = "bttSend"
        Me.bttSend.Size = New System.Drawing.Size(96, 24)
        Me.bttSend.TabIndex = 2
        Me.bttSend.Text = "Send"
        '
        'TextBoxKeyboard
        '
        Me.TextBoxKeyboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxKeyboard.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.TextBoxKeyboard.Multiline = True
        Me.TextBoxKeyboard.ReadOnly = True
        Me.TextBoxKeyboard.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxKeyboard.Location = New System.Drawing.Point(0, 34)
        Me.TextBoxKeyboard.Name = "TextBoxKeyboard"
        Me.TextBoxKeyboard.Size = New System.Drawing.Size(560, 330)
        Me.TextBoxKeyboard.TabIndex = 1
        '
        'FormKeyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.bttSend
        Me.ClientSize = New System.Drawing.Size(560, 364)
        Me.Text = "Keyboard"
        Me.Controls.Add(Me.TextBoxKeyboard)
        Me.Controls.Add(Me.pnlCommand)
        Me.Name = "FormKeyboard"
        Me.pnlCommand.ResumeLayout(False)
        Me.pnlCommand.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlCommand As System.Windows.Forms.Panel
    Friend WithEvents lblCommand As System.Windows.Forms.Label
    Friend WithEvents cmbCommands As System.Windows.Forms.ComboBox
    Friend WithEvents bttSend As System.Windows.Forms.Button
    Friend WithEvents TextBoxKeyboard As System.Windows.Forms.TextBox
End Class
