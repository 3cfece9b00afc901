<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormClave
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
        Me.optPasswordNormal = New System.Windows.Forms.RadioButton
        Me.optPasswordMA = New System.Windows.Forms.RadioButton
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.bttOk = New System.Windows.Forms.Button
        Me.bttCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'optPasswordNormal
        '
        Me.optPasswordNormal.Checked = True
        Me.optPasswordNormal.UseVisualStyleBackColor = True
        Me.optPasswordNormal.Location = New System.Drawing.Point(12, 12)
        Me.optPasswordNormal.Name = "optPasswordNormal"
        Me.optPasswordNormal.Size = New System.Drawing.Size(200, 20)
        Me.optPasswordNormal.TabIndex = 0
        Me.optPasswordNormal.Text = "Password"
        '
        'optPasswordMA
        '
        Me.optPasswordMA.UseVisualStyleBackColor = True
        Me.optPasswordMA.Location = New System.Drawing.Point(12, 36)
        Me.optPasswordMA.Name = "optPasswordMA"
        Me.optPasswordMA.Size = New System.Drawing.Size(200, 20)
        Me.optPasswordMA.TabIndex = 1
        Me.optPasswordMA.Text = "Maintenance password"
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(12, 68)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(90, 20)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Insert password"
        '
        'txtPassword
        '
        Me.txtPassword.MaxLength = 8
        Me.txtPassword.UseSystemPasswordChar = True
        Me.txtPassword.Location = New System.Drawing.Point(108, 66)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(130, 20)
        Me.txtPassword.TabIndex = 3
        '
        'bttOk
        '
        Me.bttOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bttOk.UseVisualStyleBackColor = True
        Me.bttOk.Location = New System.Drawing.Point(52, 100)
        Me.bttOk.Name = "bttOk"
        Me.bttOk.Size = New System.Drawing.Size(80, 26)
        Me.bttOk.TabIndex = 4
        Me.bttOk.Text = "OK"
        '
        'bttCancel
        '
        Me.bttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttCancel.UseVisualStyleBackColor = True
        Me.bttCancel.Location = New System.Drawing.Point(140, 100)
        Me.bttCancel.Name = "bttCancel"
        Me.bttCancel.Size = New System.Drawing.Size(80, 26)
        Me.bttCancel.TabIndex = 5
        Me.bttCancel.Text = "Cancel"
        '
        'FormClave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.bttOk
        Me.CancelButton = Me.bttCancel
        Me.ClientSize = New System.Drawing.Size(254, 138)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Password"
        Me.Controls.Add(Me.optPasswordNormal)
        Me.Controls.Add(Me.optPasswordMA)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.bttOk)
        Me.Controls.Add(Me.bttCancel)
        Me.Name = "FormClave"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optPasswordNormal As System.Windows.Forms.RadioButton
    Friend WithEvents optPasswordMA As System.Windows.Forms.RadioButton
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents bttOk As System.Windows.Forms.Button
    Friend WithEvents bttCancel As System.Windows.Forms.Button
End Class
