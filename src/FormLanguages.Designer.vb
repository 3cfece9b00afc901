<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLanguages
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
        Me.DataGridLanguages = New System.Windows.Forms.DataGridView
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.cmbLanguages = New System.Windows.Forms.ComboBox
        Me.bttAddLanguage = New System.Windows.Forms.Button
        Me.bttDeleteLanguage = New System.Windows.Forms.Button
        Me.bttSaveLanguages = New System.Windows.Forms.Button
        CType(Me.DataGridLanguages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridLanguages
        '
        Me.DataGridLanguages.AllowUserToAddRows = False
        Me.DataGridLanguages.AllowUserToDeleteRows = False
        Me.DataGridLanguages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridLanguages.Name = "DataGridLanguages"
        Me.DataGridLanguages.TabIndex = 0
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.lblLanguage)
        Me.pnlButtons.Controls.Add(Me.cmbLanguages)
        Me.pnlButtons.Controls.Add(Me.bttAddLanguage)
        Me.pnlButtons.Controls.Add(Me.bttDeleteLanguage)
        Me.pnlButtons.Controls.Add(Me.bttSaveLanguages)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(600, 36)
        Me.pnlButtons.TabIndex = 1
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(8, 11)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Text = "Language"
        '
        'cmbLanguages
        '
        Me.cmbLanguages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguages.Location = New System.Drawing.Point(80, 7)
        Me.cmbLanguages.Name = "cmbLanguages"
        Me.cmbLanguages.Size = New System.Drawing.Size(150, 21)
        Me.cmbLanguages.TabIndex = 0
        '
        'bttAddLanguage
        '
        Me.bttAddLanguage.Location = New System.Drawing.Point(250, 6)
        Me.bttAddLanguage.Name = "bttAddLanguage"
        Me.bttAddLanguage.Size = New System.Drawing.Size(100, 23)
        Me.bttAddLanguage.TabIndex = 1
        Me.bttAddLanguage.Text = "Add language"
        '
        'bttDeleteLanguage
        '
        Me.bttDeleteLanguage.Location = New System.Drawing.Point(356, 6)
        Me.bttDeleteLanguage.Name = "bttDeleteLanguage"
        Me.bttDeleteLanguage.Size = New System.Drawing.Size(100, 23)
        Me.bttDeleteLanguage.TabIndex = 2
        Me.bttDeleteLanguage.Text = "Delete language"
        '
        'bttSaveLanguages
        '
        Me.bttSaveLanguages.Location = New System.Drawing.Point(462, 6)
        Me.bttSaveLanguages.Name = "bttSaveLanguages"
        Me.bttSaveLanguages.Size = New System.Drawing.Size(100, 23)
        Me.bttSaveLanguages.TabIndex = 3
        Me.bttSaveLanguages.Text = "Save"
        '
        'FormLanguages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 450)
        Me.Controls.Add(Me.DataGridLanguages)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "FormLanguages"
        Me.Text = "Languages"
        CType(Me.DataGridLanguages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridLanguages As System.Windows.Forms.DataGridView
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cmbLanguages As System.Windows.Forms.ComboBox
    Friend WithEvents bttAddLanguage As System.Windows.Forms.Button
    Friend WithEvents bttDeleteLanguage As System.Windows.Forms.Button
    Friend WithEvents bttSaveLanguages As System.Windows.Forms.Button
End Class
