<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Me.MenuStripMain = New System.Windows.Forms.MenuStrip
        Me.MenuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDisconnect = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuKeyboard = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLanguages = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip
        Me.StatusLabelCom = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabelComText = New System.Windows.Forms.ToolStripStatusLabel
        Me.ProgressBarMain = New System.Windows.Forms.ToolStripProgressBar
        Me.MenuStripMain.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuTools})
        Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMain.Name = "MenuStripMain"
        Me.MenuStripMain.Size = New System.Drawing.Size(792, 24)
        Me.MenuStripMain.TabIndex = 0
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuConnect, Me.MenuDisconnect, Me.MenuExit})
        Me.MenuFile.Name = "MenuFile"
        Me.MenuFile.Text = "File"
        '
        'MenuConnect
        '
        Me.MenuConnect.Name = "MenuConnect"
        Me.MenuConnect.Text = "Connect"
        '
        'MenuDisconnect
        '
        Me.MenuDisconnect.Enabled = False
        Me.MenuDisconnect.Name = "MenuDisconnect"
        Me.MenuDisconnect.Text = "Disconnect"
        '
        'MenuExit
        '
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Text = "Exit"
        '
        'MenuTools
        '
        Me.MenuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSettings, Me.MenuKeyboard, Me.MenuLanguages})
        Me.MenuTools.Name = "MenuTools"
        Me.MenuTools.Text = "Tools"
        '
        'MenuSettings
        '
        Me.MenuSettings.Name = "MenuSettings"
        Me.MenuSettings.Text = "Settings"
        '
        'MenuKeyboard
        '
        Me.MenuKeyboard.Enabled = False
        Me.MenuKeyboard.Name = "MenuKeyboard"
        Me.MenuKeyboard.Text = "Keyboard"
        '
        'MenuLanguages
        '
        Me.MenuLanguages.Name = "MenuLanguages"
        Me.MenuLanguages.Text = "Languages"
        '
        'StatusStripMain
        '
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelCom, Me.StatusLabelComText, Me.ProgressBarMain})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 544)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(792, 22)
        Me.StatusStripMain.TabIndex = 1
        '
        'StatusLabelCom
        '
        Me.StatusLabelCom.Name = "StatusLabelCom"
        Me.StatusLabelCom.Size = New System.Drawing.Size(16, 17)
        '
        'StatusLabelComText
        '
        Me.StatusLabelComText.Name = "StatusLabelComText"
        Me.StatusLabelComText.Size = New System.Drawing.Size(500, 17)
        Me.StatusLabelComText.Spring = True
        Me.StatusLabelComText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBarMain
        '
        Me.ProgressBarMain.Maximum = 100
        Me.ProgressBarMain.Name = "ProgressBarMain"
        Me.ProgressBarMain.Size = New System.Drawing.Size(150, 16)
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.MenuStripMain)
        Me.MainMenuStrip = Me.MenuStripMain
        Me.Name = "FormMain"
        Me.Text = "Tuning"
        Me.MenuStripMain.ResumeLayout(False)
        Me.MenuStripMain.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStripMain As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuKeyboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLanguages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStripMain As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelCom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabelComText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBarMain As System.Windows.Forms.ToolStripProgressBar
End Class
