<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrint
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
        Me.chkTitle = New System.Windows.Forms.CheckBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.optPrint = New System.Windows.Forms.RadioButton
        Me.optPageSetup = New System.Windows.Forms.RadioButton
        Me.optPreview = New System.Windows.Forms.RadioButton
        Me.bttOk = New System.Windows.Forms.Button
        Me.bttCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkTitle
        '
        Me.chkTitle.Location = New System.Drawing.Point(12, 8)
        Me.chkTitle.Name = "chkTitle"
        Me.chkTitle.Size = New System.Drawing.Size(200, 20)
        Me.chkTitle.TabIndex = 0
        Me.chkTitle.Text = "Print title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(12, 30)
        Me.txtTitle.Multiline = True
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ReadOnly = True
        Me.txtTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTitle.Size = New System.Drawing.Size(296, 80)
        Me.txtTitle.TabIndex = 1
        '
        'optPrint
        '
        Me.optPrint.Checked = True
        Me.optPrint.Location = New System.Drawing.Point(12, 118)
        Me.optPrint.Name = "optPrint"
        Me.optPrint.Size = New System.Drawing.Size(200, 20)
        Me.optPrint.TabIndex = 2
        Me.optPrint.TabStop = True
        Me.optPrint.Text = "Print the table"
        '
        'optPageSetup
        '
        Me.optPageSetup.Location = New System.Drawing.Point(12, 140)
        Me.optPageSetup.Name = "optPageSetup"
        Me.optPageSetup.Size = New System.Drawing.Size(200, 20)
        Me.optPageSetup.TabIndex = 3
        Me.optPageSetup.Text = "Page setup"
        '
        'optPreview
        '
        Me.optPreview.Location = New System.Drawing.Point(12, 162)
        Me.optPreview.Name = "optPreview"
        Me.optPreview.Size = New System.Drawing.Size(200, 20)
        Me.optPreview.TabIndex = 4
        Me.optPreview.Text = "Print preview"
        '
        'bttOk
        '
        Me.bttOk.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.bttOk.Location = New System.Drawing.Point(122, 192)
        Me.bttOk.Name = "bttOk"
        Me.bttOk.Size = New System.Drawing.Size(90, 25)
        Me.bttOk.TabIndex = 5
        Me.bttOk.Text = "OK"
        Me.bttOk.UseVisualStyleBackColor = False
        '
        'bttCancel
        '
        Me.bttCancel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.bttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttCancel.Location = New System.Drawing.Point(218, 192)
        Me.bttCancel.Name = "bttCancel"
        Me.bttCancel.Size = New System.Drawing.Size(90, 25)
        Me.bttCancel.TabIndex = 6
        Me.bttCancel.Text = "Cancel"
        Me.bttCancel.UseVisualStyleBackColor = False
        '
        'FormPrint
        '
        Me.AcceptButton = Me.bttOk
        Me.BackColor = System.Drawing.Color.Beige
        Me.CancelButton = Me.bttCancel
        Me.ClientSize = New System.Drawing.Size(320, 228)
        Me.Controls.Add(Me.chkTitle)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.optPrint)
        Me.Controls.Add(Me.optPageSetup)
        Me.Controls.Add(Me.optPreview)
        Me.Controls.Add(Me.bttOk)
        Me.Controls.Add(Me.bttCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkTitle As System.Windows.Forms.CheckBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents optPrint As System.Windows.Forms.RadioButton
    Friend WithEvents optPageSetup As System.Windows.Forms.RadioButton
    Friend WithEvents optPreview As System.Windows.Forms.RadioButton
    Friend WithEvents bttOk As System.Windows.Forms.Button
    Friend WithEvents bttCancel As System.Windows.Forms.Button
End Class
