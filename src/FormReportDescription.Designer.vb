<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReportDescription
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
        Me.lblStore = New System.Windows.Forms.Label
        Me.txtStore = New System.Windows.Forms.TextBox
        Me.lblStoreLocation = New System.Windows.Forms.Label
        Me.txtStoreLocation = New System.Windows.Forms.TextBox
        Me.lblAntenasModel = New System.Windows.Forms.Label
        Me.txtAntenasModel = New System.Windows.Forms.TextBox
        Me.lblAntenasDistance = New System.Windows.Forms.Label
        Me.txtAntenasDistance = New System.Windows.Forms.TextBox
        Me.lblTag = New System.Windows.Forms.Label
        Me.txtTag = New System.Windows.Forms.TextBox
        Me.lblTechnicianName = New System.Windows.Forms.Label
        Me.txtTechnicianName = New System.Windows.Forms.TextBox
        Me.lblPhone = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.lblProblemDescription = New System.Windows.Forms.Label
        Me.txtProblemDescription = New System.Windows.Forms.TextBox
        Me.bttOK = New System.Windows.Forms.Button
        Me.bttCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblStore
        '
        Me.lblStore.Location = New System.Drawing.Point(12, 15)
        Me.lblStore.Name = "lblStore"
        Me.lblStore.Size = New System.Drawing.Size(120, 20)
        Me.lblStore.Text = "Store"
        '
        'txtStore
        '
        Me.txtStore.Location = New System.Drawing.Point(140, 12)
        Me.txtStore.Name = "txtStore"
        Me.txtStore.Size = New System.Drawing.Size(300, 20)
        Me.txtStore.TabIndex = 0
        '
        'lblStoreLocation
        '
        Me.lblStoreLocation.Location = New System.Drawing.Point(12, 43)
        Me.lblStoreLocation.Name = "lblStoreLocation"
        Me.lblStoreLocation.Size = New System.Drawing.Size(120, 20)
        Me.lblStoreLocation.Text = "Location"
        '
        'txtStoreLocation
        '
        Me.txtStoreLocation.Location = New System.Drawing.Point(140, 40)
        Me.txtStoreLocation.Name = "txtStoreLocation"
        Me.txtStoreLocation.Size = New System.Drawing.Size(300, 20)
        Me.txtStoreLocation.TabIndex = 1
        '
        'lblAntenasModel
        '
        Me.lblAntenasModel.Location = New System.Drawing.Point(12, 71)
        Me.lblAntenasModel.Name = "lblAntenasModel"
        Me.lblAntenasModel.Size = New System.Drawing.Size(120, 20)
        Me.lblAntenasModel.Text = "Antennas model"
        '
        'txtAntenasModel
        '
        Me.txtAntenasModel.Location = New System.Drawing.Point(140, 68)
        Me.txtAntenasModel.Name = "txtAntenasModel"
        Me.txtAntenasModel.Size = New System.Drawing.Size(300, 20)
        Me.txtAntenasModel.TabIndex = 2
        '
        'lblAntenasDistance
        '
        Me.lblAntenasDistance.Location = New System.Drawing.Point(12, 99)
        Me.lblAntenasDistance.Name = "lblAntenasDistance"
        Me.lblAntenasDistance.Size = New System.Drawing.Size(120, 20)
        Me.lblAntenasDistance.Text = "Antennas distance"
        '
        'txtAntenasDistance
        '
        Me.txtAntenasDistance.Location = New System.Drawing.Point(140, 96)
        Me.txtAntenasDistance.Name = "txtAntenasDistance"
        Me.txtAntenasDistance.Size = New System.Drawing.Size(300, 20)
        Me.txtAntenasDistance.TabIndex = 3
        '
        'lblTag
        '
        Me.lblTag.Location = New System.Drawing.Point(12, 127)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(120, 20)
        Me.lblTag.Text = "Tag"
        '
        'txtTag
        '
        Me.txtTag.Location = New System.Drawing.Point(140, 124)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(300, 20)
        Me.txtTag.TabIndex = 4
        '
        'lblTechnicianName
        '
        Me.lblTechnicianName.Location = New System.Drawing.Point(12, 155)
        Me.lblTechnicianName.Name = "lblTechnicianName"
        Me.lblTechnicianName.Size = New System.Drawing.Size(120, 20)
        Me.lblTechnicianName.Text = "Technician"
        '
        'txtTechnicianName
        '
        Me.txtTechnicianName.Location = New System.Drawing.Point(140, 152)
        Me.txtTechnicianName.Name = "txtTechnicianName"
        Me.txtTechnicianName.Size = New System.Drawing.Size(300, 20)
        Me.txtTechnicianName.TabIndex = 5
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(12, 183)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(120, 20)
        Me.lblPhone.Text = "Phone"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(140, 180)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(300, 20)
        Me.txtPhone.TabIndex = 6
        '
        'lblProblemDescription
        '
        Me.lblProblemDescription.Location = New System.Drawing.Point(12, 211)
        Me.lblProblemDescription.Name = "lblProblemDescription"
        Me.lblProblemDescription.Size = New System.Drawing.Size(120, 20)
        Me.lblProblemDescription.Text = "Problem"
        '
        'txtProblemDescription
        '
        Me.txtProblemDescription.Location = New System.Drawing.Point(140, 208)
        Me.txtProblemDescription.Name = "txtProblemDescription"
        Me.txtProblemDescription.Size = New System.Drawing.Size(300, 20)
        Me.txtProblemDescription.TabIndex = 7
        '
        'bttOK
        '
        Me.bttOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bttOK.Location = New System.Drawing.Point(260, 244)
        Me.bttOK.Name = "bttOK"
        Me.bttOK.Size = New System.Drawing.Size(90, 25)
        Me.bttOK.TabIndex = 8
        Me.bttOK.Text = "OK"
        '
        'bttCancel
        '
        Me.bttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttCancel.Location = New System.Drawing.Point(350, 244)
        Me.bttCancel.Name = "bttCancel"
        Me.bttCancel.Size = New System.Drawing.Size(90, 25)
        Me.bttCancel.TabIndex = 9
        Me.bttCancel.Text = "Cancel"
        '
        'FormReportDescription
        '
        Me.AcceptButton = Me.bttOK
        Me.CancelButton = Me.bttCancel
        Me.ClientSize = New System.Drawing.Size(454, 281)
        Me.Controls.Add(Me.lblStore)
        Me.Controls.Add(Me.txtStore)
        Me.Controls.Add(Me.lblStoreLocation)
        Me.Controls.Add(Me.txtStoreLocation)
        Me.Controls.Add(Me.lblAntenasModel)
        Me.Controls.Add(Me.txtAntenasModel)
        Me.Controls.Add(Me.lblAntenasDistance)
        Me.Controls.Add(Me.txtAntenasDistance)
        Me.Controls.Add(Me.lblTag)
        Me.Controls.Add(Me.txtTag)
        Me.Controls.Add(Me.lblTechnicianName)
        Me.Controls.Add(Me.txtTechnicianName)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblProblemDescription)
        Me.Controls.Add(Me.txtProblemDescription)
        Me.Controls.Add(Me.bttOK)
        Me.Controls.Add(Me.bttCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReportDescription"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report description"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStore As System.Windows.Forms.Label
    Friend WithEvents txtStore As System.Windows.Forms.TextBox
    Friend WithEvents lblStoreLocation As System.Windows.Forms.Label
    Friend WithEvents txtStoreLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblAntenasModel As System.Windows.Forms.Label
    Friend WithEvents txtAntenasModel As System.Windows.Forms.TextBox
    Friend WithEvents lblAntenasDistance As System.Windows.Forms.Label
    Friend WithEvents txtAntenasDistance As System.Windows.Forms.TextBox
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents txtTag As System.Windows.Forms.TextBox
    Friend WithEvents lblTechnicianName As System.Windows.Forms.Label
    Friend WithEvents txtTechnicianName As System.Windows.Forms.TextBox
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblProblemDescription As System.Windows.Forms.Label
    Friend WithEvents txtProblemDescription As System.Windows.Forms.TextBox
    Friend WithEvents bttOK As System.Windows.Forms.Button
    Friend WithEvents bttCancel As System.Windows.Forms.Button
End Class
