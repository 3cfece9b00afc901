<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCorridor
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
        Me.ImageListCorridors = New System.Windows.Forms.ImageList(Me.components)
        Me.TreeViewCorridors = New System.Windows.Forms.TreeView
        Me.lblAutotuningTime = New System.Windows.Forms.Label
        Me.ContextMenuSystem = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuSystemPassword = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSystemCorridor = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuSystem.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageListCorridors
        '
        Me.ImageListCorridors.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListCorridors.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListCorridors.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListCorridors.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListCorridors.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'TreeViewCorridors
        '
        Me.TreeViewCorridors.CheckBoxes = True
        Me.TreeViewCorridors.ContextMenuStrip = Me.ContextMenuSystem
        Me.TreeViewCorridors.ShowNodeToolTips = True
        Me.TreeViewCorridors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewCorridors.ImageIndex = 0
        Me.TreeViewCorridors.ImageList = Me.ImageListCorridors
        Me.TreeViewCorridors.SelectedImageIndex = 0
        Me.TreeViewCorridors.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewCorridors.Name = "TreeViewCorridors"
        Me.TreeViewCorridors.Size = New System.Drawing.Size(300, 380)
        Me.TreeViewCorridors.TabIndex = 0
        '
        'lblAutotuningTime
        '
        Me.lblAutotuningTime.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAutotuningTime.Location = New System.Drawing.Point(0, 380)
        Me.lblAutotuningTime.Name = "lblAutotuningTime"
        Me.lblAutotuningTime.Size = New System.Drawing.Size(300, 20)
        Me.lblAutotuningTime.TabIndex = 1
        Me.lblAutotuningTime.Text = ""
        '
        'ContextMenuSystem
        '
        Me.ContextMenuSystem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSystemPassword, Me.MenuSystemCorridor})
        Me.ContextMenuSystem.Name = "ContextMenuSystem"
        '
        'MenuSystemPassword
        '
        Me.MenuSystemPassword.Name = "MenuSystemPassword"
        Me.MenuSystemPassword.Text = "Password..."
        '
        'MenuSystemCorridor
        '
        Me.MenuSystemCorridor.Name = "MenuSystemCorridor"
        Me.MenuSystemCorridor.Text = "Corridor and name..."
        '
        'FormCorridor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 400)
        Me.Text = "Corridors"
        Me.Controls.Add(Me.TreeViewCorridors)
        Me.Controls.Add(Me.lblAutotuningTime)
        Me.Name = "FormCorridor"
        Me.ContextMenuSystem.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageListCorridors As System.Windows.Forms.ImageList
    Friend WithEvents TreeViewCorridors As System.Windows.Forms.TreeView
    Friend WithEvents lblAutotuningTime As System.Windows.Forms.Label
    Friend WithEvents ContextMenuSystem As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuSystemPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSystemCorridor As System.Windows.Forms.ToolStripMenuItem
End Class
