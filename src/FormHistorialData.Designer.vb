<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHistorialData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHistorialData))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor In (S/N:0145 - ID:0145)", 3, 3)
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor Out (S/N:0145 - ID:0145)", 2, 2)
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Group 1", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode56, TreeNode57})
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor In (S/N:0145 - ID:0145)", 3, 3)
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Group 2", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode59})
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor Out (S/N:0145 - ID:0145)")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Group 3", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode61})
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor In (S/N:0145 - ID:0145)", 3, 3)
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor Out (S/N:0145 - ID:0145)", 2, 2)
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Group 1", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode63, TreeNode64})
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor In (S/N:0145 - ID:0145)", 3, 3)
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Group 2", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode66})
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Corridor Out (S/N:0145 - ID:0145)")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Group 3", 4, 4, New System.Windows.Forms.TreeNode() {TreeNode68})
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(" (SN:0007 - ID:0007)", 4, 4)
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Nodo0", New System.Windows.Forms.TreeNode() {TreeNode70})
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerHour = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.tblStatus = New System.Windows.Forms.TableLayoutPanel
        Me.pnlStatus = New System.Windows.Forms.Panel
        Me.lblSeparator3 = New System.Windows.Forms.Label
        Me.bttCancel = New System.Windows.Forms.Button
        Me.lblProgressBarState = New System.Windows.Forms.Label
        Me.lblSeparator4 = New System.Windows.Forms.Label
        Me.bttPrintData = New System.Windows.Forms.Button
        Me.bttExportFile = New System.Windows.Forms.Button
        Me.lblReceivingDays = New System.Windows.Forms.Label
        Me.ProgressBarAlarm = New System.Windows.Forms.ProgressBar
        Me.tblVisualization = New System.Windows.Forms.TableLayoutPanel
        Me.pnlVisualization = New System.Windows.Forms.Panel
        Me.pnlPeriod = New System.Windows.Forms.Panel
        Me.bttNext = New System.Windows.Forms.Button
        Me.bttPrevious = New System.Windows.Forms.Button
        Me.lblSelectDay = New System.Windows.Forms.Label
        Me.cmbPeriod = New System.Windows.Forms.ComboBox
        Me.pickerListDay = New System.Windows.Forms.DateTimePicker
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.TabControlHistorialData = New System.Windows.Forms.TabControl
        Me.TabPageTable = New System.Windows.Forms.TabPage
        Me.HistorialTable = New System.Windows.Forms.DataGridView
        Me.lblFontTable = New System.Windows.Forms.Label
        Me.lblTxtSerial = New System.Windows.Forms.Label
        Me.lblPeriodTableTitle = New System.Windows.Forms.Label
        Me.TabPageChart = New System.Windows.Forms.TabPage
        Me.pnlChart = New System.Windows.Forms.Panel
        Me.HistorialChart = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.pnlZoomChart = New System.Windows.Forms.Panel
        Me.bttZoomAll = New System.Windows.Forms.Button
        Me.bttZoomMenos = New System.Windows.Forms.Button
        Me.bttZoomMas = New System.Windows.Forms.Button
        Me.lblSeparator2 = New System.Windows.Forms.Label
        Me.cmbChartType = New System.Windows.Forms.ComboBox
        Me.lblSeparator1 = New System.Windows.Forms.Label
        Me.lblChartType = New System.Windows.Forms.Label
        Me.opt3D = New System.Windows.Forms.RadioButton
        Me.opt2D = New System.Windows.Forms.RadioButton
        Me.TabPageSystems = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TreeViewSystemsTotal = New System.Windows.Forms.TreeView
        Me.lblHourDataTitle = New System.Windows.Forms.Label
        Me.TreeViewSystemsHours = New System.Windows.Forms.TreeView
        Me.DataGridTreeViewSystemsHours = New System.Windows.Forms.DataGridView
        Me.DataGridSystemsHour = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblTotalData = New System.Windows.Forms.Label
        Me.DataGridTreeViewSystemsTotal = New System.Windows.Forms.DataGridView
        Me.DataGridSystemsTotal = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tblTreeView = New System.Windows.Forms.TableLayoutPanel
        Me.pnlTreeView = New System.Windows.Forms.Panel
        Me.pnlSystemsTreeView = New System.Windows.Forms.Panel
        Me.TreeViewHistorialCorridors = New System.Windows.Forms.TreeView
        Me.TreeViewChannels = New System.Windows.Forms.TreeView
        Me.GroupBoxParameters = New System.Windows.Forms.GroupBox
        Me.GroupBoxPeopleCounter = New System.Windows.Forms.GroupBox
        Me.chkInsCorridor1 = New System.Windows.Forms.CheckBox
        Me.chkOutsCorridor1 = New System.Windows.Forms.CheckBox
        Me.chkInsCorridor2 = New System.Windows.Forms.CheckBox
        Me.chkOutsCorridor2 = New System.Windows.Forms.CheckBox
        Me.chkTotalOuts = New System.Windows.Forms.CheckBox
        Me.chkTotalIns = New System.Windows.Forms.CheckBox
        Me.GroupBoxAcustoSystems = New System.Windows.Forms.GroupBox
        Me.chkNearTag = New System.Windows.Forms.CheckBox
        Me.chkAlarms3 = New System.Windows.Forms.CheckBox
        Me.chkPowerTimes = New System.Windows.Forms.CheckBox
        Me.chkAlarms1 = New System.Windows.Forms.CheckBox
        Me.chkAlarms2 = New System.Windows.Forms.CheckBox
        Me.chkAntiHammer = New System.Windows.Forms.CheckBox
        Me.chkTotalAlarms = New System.Windows.Forms.CheckBox
        Me.chkAny = New System.Windows.Forms.CheckBox
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.GroupBoxSelectDate = New System.Windows.Forms.GroupBox
        Me.bttGetAlarmList = New System.Windows.Forms.Button
        Me.pickerListTo = New System.Windows.Forms.DateTimePicker
        Me.lblTo = New System.Windows.Forms.Label
        Me.pickerListFrom = New System.Windows.Forms.DateTimePicker
        Me.lblFrom = New System.Windows.Forms.Label
        Me.pnlMain.SuspendLayout()
        Me.tblStatus.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.tblVisualization.SuspendLayout()
        Me.pnlVisualization.SuspendLayout()
        Me.pnlPeriod.SuspendLayout()
        Me.TabControlHistorialData.SuspendLayout()
        Me.TabPageTable.SuspendLayout()
        CType(Me.HistorialTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageChart.SuspendLayout()
        Me.pnlChart.SuspendLayout()
        CType(Me.HistorialChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlZoomChart.SuspendLayout()
        Me.TabPageSystems.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGridTreeViewSystemsHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridSystemsHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridTreeViewSystemsTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridSystemsTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblTreeView.SuspendLayout()
        Me.pnlTreeView.SuspendLayout()
        Me.pnlSystemsTreeView.SuspendLayout()
        Me.GroupBoxParameters.SuspendLayout()
        Me.GroupBoxPeopleCounter.SuspendLayout()
        Me.GroupBoxAcustoSystems.SuspendLayout()
        Me.GroupBoxSelectDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "HistorialTable.png")
        Me.ImageList1.Images.SetKeyName(1, "HistorialChart.png")
        Me.ImageList1.Images.SetKeyName(2, "GoBackSmall.png")
        Me.ImageList1.Images.SetKeyName(3, "GoNextSmall.png")
        Me.ImageList1.Images.SetKeyName(4, "zoom_in.png")
        Me.ImageList1.Images.SetKeyName(5, "zoom_out.png")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "door.png")
        Me.ImageList2.Images.SetKeyName(1, "CheckOkSmall.png")
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.tblStatus)
        Me.pnlMain.Controls.Add(Me.tblVisualization)
        Me.pnlMain.Controls.Add(Me.tblTreeView)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1018, 574)
        Me.pnlMain.TabIndex = 102
        '
        'tblStatus
        '
        Me.tblStatus.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tblStatus.ColumnCount = 1
        Me.tblStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblStatus.Controls.Add(Me.pnlStatus, 0, 0)
        Me.tblStatus.Location = New System.Drawing.Point(6, 537)
        Me.tblStatus.Name = "tblStatus"
        Me.tblStatus.RowCount = 1
        Me.tblStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblStatus.Size = New System.Drawing.Size(1007, 33)
        Me.tblStatus.TabIndex = 36
        '
        'pnlStatus
        '
        Me.pnlStatus.Controls.Add(Me.lblSeparator3)
        Me.pnlStatus.Controls.Add(Me.bttCancel)
        Me.pnlStatus.Controls.Add(Me.lblProgressBarState)
        Me.pnlStatus.Controls.Add(Me.lblSeparator4)
        Me.pnlStatus.Controls.Add(Me.bttPrintData)
        Me.pnlStatus.Controls.Add(Me.bttExportFile)
        Me.pnlStatus.Controls.Add(Me.lblReceivingDays)
        Me.pnlStatus.Controls.Add(Me.ProgressBarAlarm)
        Me.pnlStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlStatus.Location = New System.Drawing.Point(2, 2)
        Me.pnlStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(1003, 29)
        Me.pnlStatus.TabIndex = 33
        '
        'lblSeparator3
        '
        Me.lblSeparator3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSeparator3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeparator3.Location = New System.Drawing.Point(640, 2)
        Me.lblSeparator3.Name = "lblSeparator3"
        Me.lblSeparator3.Size = New System.Drawing.Size(3, 25)
        Me.lblSeparator3.TabIndex = 37
        '
        'bttCancel
        '
        Me.bttCancel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.bttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttCancel.ForeColor = System.Drawing.Color.Black
        Me.bttCancel.Location = New System.Drawing.Point(894, 2)
        Me.bttCancel.Name = "bttCancel"
        Me.bttCancel.Size = New System.Drawing.Size(90, 25)
        Me.bttCancel.TabIndex = 1
        Me.bttCancel.Text = "Cancelar"
        Me.bttCancel.UseVisualStyleBackColor = False
        Me.bttCancel.Visible = False
        '
        'lblProgressBarState
        '
        Me.lblProgressBarState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressBarState.ForeColor = System.Drawing.Color.Black
        Me.lblProgressBarState.Location = New System.Drawing.Point(166, 6)
        Me.lblProgressBarState.Name = "lblProgressBarState"
        Me.lblProgressBarState.Size = New System.Drawing.Size(69, 17)
        Me.lblProgressBarState.TabIndex = 36
        Me.lblProgressBarState.Text = "State:"
        Me.lblProgressBarState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeparator4
        '
        Me.lblSeparator4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSeparator4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeparator4.Location = New System.Drawing.Point(875, 2)
        Me.lblSeparator4.Name = "lblSeparator4"
        Me.lblSeparator4.Size = New System.Drawing.Size(3, 25)
        Me.lblSeparator4.TabIndex = 35
        '
        'bttPrintData
        '
        Me.bttPrintData.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.bttPrintData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttPrintData.ForeColor = System.Drawing.Color.Black
        Me.bttPrintData.Location = New System.Drawing.Point(768, 2)
        Me.bttPrintData.Name = "bttPrintData"
        Me.bttPrintData.Size = New System.Drawing.Size(90, 25)
        Me.bttPrintData.TabIndex = 34
        Me.bttPrintData.Text = "Print"
        Me.bttPrintData.UseVisualStyleBackColor = False
        '
        'bttExportFile
        '
        Me.bttExportFile.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.bttExportFile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttExportFile.ForeColor = System.Drawing.Color.Black
        Me.bttExportFile.Location = New System.Drawing.Point(654, 2)
        Me.bttExportFile.Name = "bttExportFile"
        Me.bttExportFile.Size = New System.Drawing.Size(90, 25)
        Me.bttExportFile.TabIndex = 33
        Me.bttExportFile.Text = "Export"
        Me.bttExportFile.UseVisualStyleBackColor = False
        '
        'lblReceivingDays
        '
        Me.lblReceivingDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceivingDays.ForeColor = System.Drawing.Color.Black
        Me.lblReceivingDays.Location = New System.Drawing.Point(352, 6)
        Me.lblReceivingDays.Name = "lblReceivingDays"
        Me.lblReceivingDays.Size = New System.Drawing.Size(282, 17)
        Me.lblReceivingDays.TabIndex = 32
        Me.lblReceivingDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBarAlarm
        '
        Me.ProgressBarAlarm.Location = New System.Drawing.Point(237, 3)
        Me.ProgressBarAlarm.Name = "ProgressBarAlarm"
        Me.ProgressBarAlarm.Size = New System.Drawing.Size(108, 22)
        Me.ProgressBarAlarm.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarAlarm.TabIndex = 31
        '
        'tblVisualization
        '
        Me.tblVisualization.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tblVisualization.ColumnCount = 1
        Me.tblVisualization.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblVisualization.Controls.Add(Me.pnlVisualization, 0, 0)
        Me.tblVisualization.Location = New System.Drawing.Point(342, 7)
        Me.tblVisualization.Name = "tblVisualization"
        Me.tblVisualization.RowCount = 1
        Me.tblVisualization.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblVisualization.Size = New System.Drawing.Size(671, 524)
        Me.tblVisualization.TabIndex = 35
        '
        'pnlVisualization
        '
        Me.pnlVisualization.BackColor = System.Drawing.SystemColors.Control
        Me.pnlVisualization.Controls.Add(Me.pnlPeriod)
        Me.pnlVisualization.Controls.Add(Me.TabControlHistorialData)
        Me.pnlVisualization.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVisualization.Location = New System.Drawing.Point(2, 2)
        Me.pnlVisualization.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlVisualization.Name = "pnlVisualization"
        Me.pnlVisualization.Size = New System.Drawing.Size(667, 520)
        Me.pnlVisualization.TabIndex = 29
        '
        'pnlPeriod
        '
        Me.pnlPeriod.BackColor = System.Drawing.Color.Transparent
        Me.pnlPeriod.Controls.Add(Me.bttNext)
        Me.pnlPeriod.Controls.Add(Me.bttPrevious)
        Me.pnlPeriod.Controls.Add(Me.lblSelectDay)
        Me.pnlPeriod.Controls.Add(Me.cmbPeriod)
        Me.pnlPeriod.Controls.Add(Me.pickerListDay)
        Me.pnlPeriod.Controls.Add(Me.lblPeriod)
        Me.pnlPeriod.Location = New System.Drawing.Point(159, 5)
        Me.pnlPeriod.Name = "pnlPeriod"
        Me.pnlPeriod.Size = New System.Drawing.Size(498, 22)
        Me.pnlPeriod.TabIndex = 29
        '
        'bttNext
        '
        Me.bttNext.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bttNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttNext.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttNext.ImageIndex = 3
        Me.bttNext.ImageList = Me.ImageList1
        Me.bttNext.Location = New System.Drawing.Point(415, -1)
        Me.bttNext.Name = "bttNext"
        Me.bttNext.Size = New System.Drawing.Size(80, 23)
        Me.bttNext.TabIndex = 41
        Me.bttNext.Text = "Next"
        Me.bttNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bttNext.UseVisualStyleBackColor = False
        '
        'bttPrevious
        '
        Me.bttPrevious.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bttPrevious.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttPrevious.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bttPrevious.ImageIndex = 2
        Me.bttPrevious.ImageList = Me.ImageList1
        Me.bttPrevious.Location = New System.Drawing.Point(327, -1)
        Me.bttPrevious.Name = "bttPrevious"
        Me.bttPrevious.Size = New System.Drawing.Size(80, 23)
        Me.bttPrevious.TabIndex = 40
        Me.bttPrevious.Text = "Previous"
        Me.bttPrevious.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttPrevious.UseVisualStyleBackColor = False
        '
        'lblSelectDay
        '
        Me.lblSelectDay.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectDay.ForeColor = System.Drawing.Color.Black
        Me.lblSelectDay.Location = New System.Drawing.Point(138, 3)
        Me.lblSelectDay.Name = "lblSelectDay"
        Me.lblSelectDay.Size = New System.Drawing.Size(74, 17)
        Me.lblSelectDay.TabIndex = 39
        Me.lblSelectDay.Text = "Select Day:"
        Me.lblSelectDay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbPeriod
        '
        Me.cmbPeriod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPeriod.FormattingEnabled = True
        Me.cmbPeriod.Location = New System.Drawing.Point(62, 0)
        Me.cmbPeriod.Name = "cmbPeriod"
        Me.cmbPeriod.Size = New System.Drawing.Size(75, 22)
        Me.cmbPeriod.TabIndex = 6
        '
        'pickerListDay
        '
        Me.pickerListDay.CalendarForeColor = System.Drawing.Color.Black
        Me.pickerListDay.CalendarMonthBackground = System.Drawing.Color.White
        Me.pickerListDay.CalendarTitleBackColor = System.Drawing.Color.Maroon
        Me.pickerListDay.CalendarTitleForeColor = System.Drawing.Color.White
        Me.pickerListDay.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pickerListDay.CustomFormat = "dd/MM/yyyy"
        Me.pickerListDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pickerListDay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pickerListDay.Location = New System.Drawing.Point(215, 1)
        Me.pickerListDay.Name = "pickerListDay"
        Me.pickerListDay.Size = New System.Drawing.Size(106, 20)
        Me.pickerListDay.TabIndex = 38
        Me.pickerListDay.Value = New Date(2009, 3, 5, 0, 0, 0, 0)
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.Black
        Me.lblPeriod.Location = New System.Drawing.Point(3, 3)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(51, 17)
        Me.lblPeriod.TabIndex = 5
        Me.lblPeriod.Text = "Period:"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControlHistorialData
        '
        Me.TabControlHistorialData.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TabControlHistorialData.Controls.Add(Me.TabPageTable)
        Me.TabControlHistorialData.Controls.Add(Me.TabPageChart)
        Me.TabControlHistorialData.Controls.Add(Me.TabPageSystems)
        Me.TabControlHistorialData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlHistorialData.ImageList = Me.ImageList1
        Me.TabControlHistorialData.ItemSize = New System.Drawing.Size(42, 23)
        Me.TabControlHistorialData.Location = New System.Drawing.Point(3, 3)
        Me.TabControlHistorialData.Multiline = True
        Me.TabControlHistorialData.Name = "TabControlHistorialData"
        Me.TabControlHistorialData.SelectedIndex = 0
        Me.TabControlHistorialData.Size = New System.Drawing.Size(663, 514)
        Me.TabControlHistorialData.TabIndex = 28
        '
        'TabPageTable
        '
        Me.TabPageTable.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TabPageTable.BackColor = System.Drawing.Color.Beige
        Me.TabPageTable.Controls.Add(Me.HistorialTable)
        Me.TabPageTable.Controls.Add(Me.lblFontTable)
        Me.TabPageTable.Controls.Add(Me.lblTxtSerial)
        Me.TabPageTable.Controls.Add(Me.lblPeriodTableTitle)
        Me.TabPageTable.ImageKey = "(ninguno)"
        Me.TabPageTable.Location = New System.Drawing.Point(4, 27)
        Me.TabPageTable.Name = "TabPageTable"
        Me.TabPageTable.Size = New System.Drawing.Size(655, 483)
        Me.TabPageTable.TabIndex = 0
        Me.TabPageTable.Text = "Table"
        '
        'HistorialTable
        '
        Me.HistorialTable.AllowUserToAddRows = False
        Me.HistorialTable.AllowUserToDeleteRows = False
        Me.HistorialTable.AllowUserToResizeColumns = False
        Me.HistorialTable.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistorialTable.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.HistorialTable.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.HistorialTable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.HistorialTable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistorialTable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.HistorialTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistorialTable.DefaultCellStyle = DataGridViewCellStyle3
        Me.HistorialTable.Location = New System.Drawing.Point(6, 31)
        Me.HistorialTable.MultiSelect = False
        Me.HistorialTable.Name = "HistorialTable"
        Me.HistorialTable.ReadOnly = True
        Me.HistorialTable.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HistorialTable.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.HistorialTable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistorialTable.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.HistorialTable.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistorialTable.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.HistorialTable.RowTemplate.Height = 17
        Me.HistorialTable.RowTemplate.ReadOnly = True
        Me.HistorialTable.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HistorialTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HistorialTable.Size = New System.Drawing.Size(644, 447)
        Me.HistorialTable.TabIndex = 10
        '
        'lblFontTable
        '
        Me.lblFontTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFontTable.Location = New System.Drawing.Point(114, 6)
        Me.lblFontTable.Name = "lblFontTable"
        Me.lblFontTable.Size = New System.Drawing.Size(64, 19)
        Me.lblFontTable.TabIndex = 37
        Me.lblFontTable.Text = "ABCDEFGH"
        Me.lblFontTable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFontTable.Visible = False
        '
        'lblTxtSerial
        '
        Me.lblTxtSerial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTxtSerial.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTxtSerial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxtSerial.ForeColor = System.Drawing.Color.Black
        Me.lblTxtSerial.Location = New System.Drawing.Point(20, 7)
        Me.lblTxtSerial.Name = "lblTxtSerial"
        Me.lblTxtSerial.Size = New System.Drawing.Size(65, 18)
        Me.lblTxtSerial.TabIndex = 38
        Me.lblTxtSerial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTxtSerial.Visible = False
        '
        'lblPeriodTableTitle
        '
        Me.lblPeriodTableTitle.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblPeriodTableTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPeriodTableTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTableTitle.ForeColor = System.Drawing.Color.Black
        Me.lblPeriodTableTitle.Location = New System.Drawing.Point(6, 4)
        Me.lblPeriodTableTitle.Name = "lblPeriodTableTitle"
        Me.lblPeriodTableTitle.Size = New System.Drawing.Size(644, 23)
        Me.lblPeriodTableTitle.TabIndex = 34
        Me.lblPeriodTableTitle.Text = "PERIOD: "
        Me.lblPeriodTableTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPeriodTableTitle.Visible = False
        '
        'TabPageChart
        '
        Me.TabPageChart.BackColor = System.Drawing.Color.Beige
        Me.TabPageChart.Controls.Add(Me.pnlChart)
        Me.TabPageChart.Controls.Add(Me.pnlZoomChart)
        Me.TabPageChart.ImageKey = "31.png"
        Me.TabPageChart.Location = New System.Drawing.Point(4, 27)
        Me.TabPageChart.Name = "TabPageChart"
        Me.TabPageChart.Size = New System.Drawing.Size(655, 483)
        Me.TabPageChart.TabIndex = 1
        Me.TabPageChart.Text = "Chart"
        '
        'pnlChart
        '
        Me.pnlChart.BackColor = System.Drawing.Color.Beige
        Me.pnlChart.Controls.Add(Me.HistorialChart)
        Me.pnlChart.Location = New System.Drawing.Point(6, 41)
        Me.pnlChart.Name = "pnlChart"
        Me.pnlChart.Size = New System.Drawing.Size(641, 444)
        Me.pnlChart.TabIndex = 1
        '
        'HistorialChart
        '
        Me.HistorialChart.BackColor = System.Drawing.Color.Beige
        Me.HistorialChart.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HistorialChart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.HistorialChart.BorderSkin.BackColor = System.Drawing.Color.DarkKhaki
        Me.HistorialChart.BorderSkin.BackSecondaryColor = System.Drawing.Color.Olive
        Me.HistorialChart.BorderSkin.PageColor = System.Drawing.Color.Beige
        Me.HistorialChart.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        Me.HistorialChart.Location = New System.Drawing.Point(1, 5)
        Me.HistorialChart.Margin = New System.Windows.Forms.Padding(0)
        Me.HistorialChart.Name = "HistorialChart"
        Me.HistorialChart.Size = New System.Drawing.Size(636, 439)
        Me.HistorialChart.TabIndex = 24
        '
        'pnlZoomChart
        '
        Me.pnlZoomChart.Controls.Add(Me.bttZoomAll)
        Me.pnlZoomChart.Controls.Add(Me.bttZoomMenos)
        Me.pnlZoomChart.Controls.Add(Me.bttZoomMas)
        Me.pnlZoomChart.Controls.Add(Me.lblSeparator2)
        Me.pnlZoomChart.Controls.Add(Me.cmbChartType)
        Me.pnlZoomChart.Controls.Add(Me.lblSeparator1)
        Me.pnlZoomChart.Controls.Add(Me.lblChartType)
        Me.pnlZoomChart.Controls.Add(Me.opt3D)
        Me.pnlZoomChart.Controls.Add(Me.opt2D)
        Me.pnlZoomChart.Location = New System.Drawing.Point(6, 6)
        Me.pnlZoomChart.Name = "pnlZoomChart"
        Me.pnlZoomChart.Size = New System.Drawing.Size(637, 33)
        Me.pnlZoomChart.TabIndex = 0
        '
        'bttZoomAll
        '
        Me.bttZoomAll.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bttZoomAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttZoomAll.ImageList = Me.ImageList1
        Me.bttZoomAll.Location = New System.Drawing.Point(546, 3)
        Me.bttZoomAll.Margin = New System.Windows.Forms.Padding(15, 3, 15, 3)
        Me.bttZoomAll.Name = "bttZoomAll"
        Me.bttZoomAll.Size = New System.Drawing.Size(80, 26)
        Me.bttZoomAll.TabIndex = 35
        Me.bttZoomAll.Text = "View All"
        Me.bttZoomAll.UseVisualStyleBackColor = False
        '
        'bttZoomMenos
        '
        Me.bttZoomMenos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bttZoomMenos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttZoomMenos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bttZoomMenos.ImageIndex = 5
        Me.bttZoomMenos.ImageList = Me.ImageList1
        Me.bttZoomMenos.Location = New System.Drawing.Point(451, 3)
        Me.bttZoomMenos.Margin = New System.Windows.Forms.Padding(15, 3, 15, 3)
        Me.bttZoomMenos.Name = "bttZoomMenos"
        Me.bttZoomMenos.Size = New System.Drawing.Size(80, 26)
        Me.bttZoomMenos.TabIndex = 34
        Me.bttZoomMenos.Text = "Zoom -"
        Me.bttZoomMenos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttZoomMenos.UseVisualStyleBackColor = False
        '
        'bttZoomMas
        '
        Me.bttZoomMas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bttZoomMas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttZoomMas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bttZoomMas.ImageIndex = 4
        Me.bttZoomMas.ImageList = Me.ImageList1
        Me.bttZoomMas.Location = New System.Drawing.Point(355, 3)
        Me.bttZoomMas.Margin = New System.Windows.Forms.Padding(15, 3, 15, 3)
        Me.bttZoomMas.Name = "bttZoomMas"
        Me.bttZoomMas.Size = New System.Drawing.Size(80, 26)
        Me.bttZoomMas.TabIndex = 33
        Me.bttZoomMas.Text = "Zoom +"
        Me.bttZoomMas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttZoomMas.UseVisualStyleBackColor = False
        '
        'lblSeparator2
        '
        Me.lblSeparator2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSeparator2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeparator2.Location = New System.Drawing.Point(340, 3)
        Me.lblSeparator2.Name = "lblSeparator2"
        Me.lblSeparator2.Size = New System.Drawing.Size(3, 27)
        Me.lblSeparator2.TabIndex = 32
        '
        'cmbChartType
        '
        Me.cmbChartType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChartType.ForeColor = System.Drawing.Color.Black
        Me.cmbChartType.FormattingEnabled = True
        Me.cmbChartType.Location = New System.Drawing.Point(77, 4)
        Me.cmbChartType.Name = "cmbChartType"
        Me.cmbChartType.Size = New System.Drawing.Size(145, 22)
        Me.cmbChartType.TabIndex = 3
        '
        'lblSeparator1
        '
        Me.lblSeparator1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSeparator1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeparator1.Location = New System.Drawing.Point(230, 3)
        Me.lblSeparator1.Name = "lblSeparator1"
        Me.lblSeparator1.Size = New System.Drawing.Size(3, 27)
        Me.lblSeparator1.TabIndex = 30
        '
        'lblChartType
        '
        Me.lblChartType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChartType.ForeColor = System.Drawing.Color.Black
        Me.lblChartType.Location = New System.Drawing.Point(7, 7)
        Me.lblChartType.Name = "lblChartType"
        Me.lblChartType.Size = New System.Drawing.Size(68, 17)
        Me.lblChartType.TabIndex = 2
        Me.lblChartType.Text = "Chart Type:"
        Me.lblChartType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'opt3D
        '
        Me.opt3D.AutoSize = True
        Me.opt3D.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt3D.ForeColor = System.Drawing.Color.Black
        Me.opt3D.Location = New System.Drawing.Point(292, 6)
        Me.opt3D.Name = "opt3D"
        Me.opt3D.Size = New System.Drawing.Size(38, 18)
        Me.opt3D.TabIndex = 7
        Me.opt3D.TabStop = True
        Me.opt3D.Text = "3D"
        Me.opt3D.UseVisualStyleBackColor = True
        '
        'opt2D
        '
        Me.opt2D.AutoSize = True
        Me.opt2D.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2D.ForeColor = System.Drawing.Color.Black
        Me.opt2D.Location = New System.Drawing.Point(247, 6)
        Me.opt2D.Name = "opt2D"
        Me.opt2D.Size = New System.Drawing.Size(38, 18)
        Me.opt2D.TabIndex = 6
        Me.opt2D.TabStop = True
        Me.opt2D.Text = "2D"
        Me.opt2D.UseVisualStyleBackColor = True
        '
        'TabPageSystems
        '
        Me.TabPageSystems.BackColor = System.Drawing.Color.Beige
        Me.TabPageSystems.Controls.Add(Me.Panel5)
        Me.TabPageSystems.Location = New System.Drawing.Point(4, 27)
        Me.TabPageSystems.Name = "TabPageSystems"
        Me.TabPageSystems.Size = New System.Drawing.Size(655, 483)
        Me.TabPageSystems.TabIndex = 2
        Me.TabPageSystems.Text = "Systems"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Beige
        Me.Panel5.Controls.Add(Me.TreeViewSystemsTotal)
        Me.Panel5.Controls.Add(Me.lblHourDataTitle)
        Me.Panel5.Controls.Add(Me.TreeViewSystemsHours)
        Me.Panel5.Controls.Add(Me.DataGridTreeViewSystemsHours)
        Me.Panel5.Controls.Add(Me.DataGridSystemsHour)
        Me.Panel5.Controls.Add(Me.lblTotalData)
        Me.Panel5.Controls.Add(Me.DataGridTreeViewSystemsTotal)
        Me.Panel5.Controls.Add(Me.DataGridSystemsTotal)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(655, 483)
        Me.Panel5.TabIndex = 11
        '
        'TreeViewSystemsTotal
        '
        Me.TreeViewSystemsTotal.BackColor = System.Drawing.Color.White
        Me.TreeViewSystemsTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViewSystemsTotal.CheckBoxes = True
        Me.TreeViewSystemsTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.TreeViewSystemsTotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewSystemsTotal.HideSelection = False
        Me.TreeViewSystemsTotal.ImageIndex = 0
        Me.TreeViewSystemsTotal.ImageList = Me.ImageList2
        Me.TreeViewSystemsTotal.Indent = 24
        Me.TreeViewSystemsTotal.ItemHeight = 24
        Me.TreeViewSystemsTotal.Location = New System.Drawing.Point(9, 46)
        Me.TreeViewSystemsTotal.Name = "TreeViewSystemsTotal"
        TreeNode56.BackColor = System.Drawing.Color.White
        TreeNode56.ForeColor = System.Drawing.Color.Black
        TreeNode56.ImageIndex = 3
        TreeNode56.Name = "Nodo1"
        TreeNode56.SelectedImageIndex = 3
        TreeNode56.Text = "Corridor In (S/N:0145 - ID:0145)"
        TreeNode57.ImageIndex = 2
        TreeNode57.Name = "Nodo2"
        TreeNode57.SelectedImageIndex = 2
        TreeNode57.Text = "Corridor Out (S/N:0145 - ID:0145)"
        TreeNode58.ImageIndex = 4
        TreeNode58.Name = "Nodo0"
        TreeNode58.SelectedImageIndex = 4
        TreeNode58.Text = "Group 1"
        TreeNode59.BackColor = System.Drawing.Color.Transparent
        TreeNode59.ImageIndex = 3
        TreeNode59.Name = "Nodo4"
        TreeNode59.SelectedImageIndex = 3
        TreeNode59.Text = "Corridor In (S/N:0145 - ID:0145)"
        TreeNode60.ImageIndex = 4
        TreeNode60.Name = "Nodo3"
        TreeNode60.SelectedImageIndex = 4
        TreeNode60.Text = "Group 2"
        TreeNode61.BackColor = System.Drawing.Color.Transparent
        TreeNode61.ForeColor = System.Drawing.Color.Black
        TreeNode61.ImageKey = "CheckErrorSmall.png"
        TreeNode61.Name = "Nodo7"
        TreeNode61.SelectedImageIndex = 2
        TreeNode61.Text = "Corridor Out (S/N:0145 - ID:0145)"
        TreeNode62.ImageIndex = 4
        TreeNode62.Name = "Nodo5"
        TreeNode62.SelectedImageIndex = 4
        TreeNode62.Text = "Group 3"
        Me.TreeViewSystemsTotal.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode58, TreeNode60, TreeNode62})
        Me.TreeViewSystemsTotal.SelectedImageIndex = 0
        Me.TreeViewSystemsTotal.Size = New System.Drawing.Size(238, 154)
        Me.TreeViewSystemsTotal.TabIndex = 10
        '
        'lblHourDataTitle
        '
        Me.lblHourDataTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblHourDataTitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHourDataTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHourDataTitle.Location = New System.Drawing.Point(134, 244)
        Me.lblHourDataTitle.Name = "lblHourDataTitle"
        Me.lblHourDataTitle.Size = New System.Drawing.Size(401, 15)
        Me.lblHourDataTitle.TabIndex = 47
        Me.lblHourDataTitle.Text = "Hour data for each System"
        Me.lblHourDataTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TreeViewSystemsHours
        '
        Me.TreeViewSystemsHours.BackColor = System.Drawing.Color.White
        Me.TreeViewSystemsHours.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViewSystemsHours.CheckBoxes = True
        Me.TreeViewSystemsHours.Cursor = System.Windows.Forms.Cursors.Default
        Me.TreeViewSystemsHours.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewSystemsHours.HideSelection = False
        Me.TreeViewSystemsHours.ImageIndex = 0
        Me.TreeViewSystemsHours.ImageList = Me.ImageList2
        Me.TreeViewSystemsHours.Indent = 24
        Me.TreeViewSystemsHours.ItemHeight = 24
        Me.TreeViewSystemsHours.Location = New System.Drawing.Point(9, 290)
        Me.TreeViewSystemsHours.Name = "TreeViewSystemsHours"
        TreeNode63.BackColor = System.Drawing.Color.White
        TreeNode63.ForeColor = System.Drawing.Color.Black
        TreeNode63.ImageIndex = 3
        TreeNode63.Name = "Nodo1"
        TreeNode63.SelectedImageIndex = 3
        TreeNode63.Text = "Corridor In (S/N:0145 - ID:0145)"
        TreeNode64.ImageIndex = 2
        TreeNode64.Name = "Nodo2"
        TreeNode64.SelectedImageIndex = 2
        TreeNode64.Text = "Corridor Out (S/N:0145 - ID:0145)"
        TreeNode65.ImageIndex = 4
        TreeNode65.Name = "Nodo0"
        TreeNode65.SelectedImageIndex = 4
        TreeNode65.Text = "Group 1"
        TreeNode66.BackColor = System.Drawing.Color.Transparent
        TreeNode66.ImageIndex = 3
        TreeNode66.Name = "Nodo4"
        TreeNode66.SelectedImageIndex = 3
        TreeNode66.Text = "Corridor In (S/N:0145 - ID:0145)"
        TreeNode67.ImageIndex = 4
        TreeNode67.Name = "Nodo3"
        TreeNode67.SelectedImageIndex = 4
        TreeNode67.Text = "Group 2"
        TreeNode68.BackColor = System.Drawing.Color.Transparent
        TreeNode68.ForeColor = System.Drawing.Color.Black
        TreeNode68.ImageKey = "CheckErrorSmall.png"
        TreeNode68.Name = "Nodo7"
        TreeNode68.SelectedImageIndex = 2
        TreeNode68.Text = "Corridor Out (S/N:0145 - ID:0145)"
        TreeNode69.ImageIndex = 4
        TreeNode69.Name = "Nodo5"
        TreeNode69.SelectedImageIndex = 4
        TreeNode69.Text = "Group 3"
        Me.TreeViewSystemsHours.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode65, TreeNode67, TreeNode69})
        Me.TreeViewSystemsHours.SelectedImageIndex = 0
        Me.TreeViewSystemsHours.Size = New System.Drawing.Size(238, 154)
        Me.TreeViewSystemsHours.TabIndex = 44
        '
        'DataGridTreeViewSystemsHours
        '
        Me.DataGridTreeViewSystemsHours.AllowUserToAddRows = False
        Me.DataGridTreeViewSystemsHours.AllowUserToDeleteRows = False
        Me.DataGridTreeViewSystemsHours.AllowUserToResizeColumns = False
        Me.DataGridTreeViewSystemsHours.AllowUserToResizeRows = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTreeViewSystemsHours.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridTreeViewSystemsHours.BackgroundColor = System.Drawing.Color.White
        Me.DataGridTreeViewSystemsHours.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridTreeViewSystemsHours.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridTreeViewSystemsHours.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridTreeViewSystemsHours.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTreeViewSystemsHours.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridTreeViewSystemsHours.Location = New System.Drawing.Point(5, 262)
        Me.DataGridTreeViewSystemsHours.MultiSelect = False
        Me.DataGridTreeViewSystemsHours.Name = "DataGridTreeViewSystemsHours"
        Me.DataGridTreeViewSystemsHours.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridTreeViewSystemsHours.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridTreeViewSystemsHours.RowHeadersVisible = False
        Me.DataGridTreeViewSystemsHours.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTreeViewSystemsHours.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridTreeViewSystemsHours.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTreeViewSystemsHours.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridTreeViewSystemsHours.RowTemplate.Height = 17
        Me.DataGridTreeViewSystemsHours.RowTemplate.ReadOnly = True
        Me.DataGridTreeViewSystemsHours.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTreeViewSystemsHours.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridTreeViewSystemsHours.Size = New System.Drawing.Size(244, 208)
        Me.DataGridTreeViewSystemsHours.TabIndex = 46
        '
        'DataGridSystemsHour
        '
        Me.DataGridSystemsHour.AllowUserToAddRows = False
        Me.DataGridSystemsHour.AllowUserToDeleteRows = False
        Me.DataGridSystemsHour.AllowUserToResizeRows = False
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridSystemsHour.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridSystemsHour.BackgroundColor = System.Drawing.Color.White
        Me.DataGridSystemsHour.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridSystemsHour.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.PaleGoldenrod
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridSystemsHour.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridSystemsHour.ColumnHeadersHeight = 25
        Me.DataGridSystemsHour.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridSystemsHour.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridSystemsHour.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridSystemsHour.Location = New System.Drawing.Point(248, 262)
        Me.DataGridSystemsHour.Name = "DataGridSystemsHour"
        Me.DataGridSystemsHour.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridSystemsHour.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridSystemsHour.RowHeadersVisible = False
        Me.DataGridSystemsHour.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridSystemsHour.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridSystemsHour.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridSystemsHour.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridSystemsHour.RowTemplate.Height = 17
        Me.DataGridSystemsHour.RowTemplate.ReadOnly = True
        Me.DataGridSystemsHour.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridSystemsHour.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridSystemsHour.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridSystemsHour.Size = New System.Drawing.Size(396, 208)
        Me.DataGridSystemsHour.TabIndex = 45
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'lblTotalData
        '
        Me.lblTotalData.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalData.Location = New System.Drawing.Point(146, 3)
        Me.lblTotalData.Name = "lblTotalData"
        Me.lblTotalData.Size = New System.Drawing.Size(401, 15)
        Me.lblTotalData.TabIndex = 40
        Me.lblTotalData.Text = "ACUMULATED DATA / SYSTEM"
        Me.lblTotalData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridTreeViewSystemsTotal
        '
        Me.DataGridTreeViewSystemsTotal.AllowUserToAddRows = False
        Me.DataGridTreeViewSystemsTotal.AllowUserToDeleteRows = False
        Me.DataGridTreeViewSystemsTotal.AllowUserToResizeColumns = False
        Me.DataGridTreeViewSystemsTotal.AllowUserToResizeRows = False
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTreeViewSystemsTotal.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridTreeViewSystemsTotal.BackgroundColor = System.Drawing.Color.White
        Me.DataGridTreeViewSystemsTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridTreeViewSystemsTotal.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridTreeViewSystemsTotal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridTreeViewSystemsTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTreeViewSystemsTotal.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridTreeViewSystemsTotal.Location = New System.Drawing.Point(5, 20)
        Me.DataGridTreeViewSystemsTotal.MultiSelect = False
        Me.DataGridTreeViewSystemsTotal.Name = "DataGridTreeViewSystemsTotal"
        Me.DataGridTreeViewSystemsTotal.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridTreeViewSystemsTotal.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridTreeViewSystemsTotal.RowHeadersVisible = False
        Me.DataGridTreeViewSystemsTotal.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTreeViewSystemsTotal.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridTreeViewSystemsTotal.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTreeViewSystemsTotal.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridTreeViewSystemsTotal.RowTemplate.Height = 17
        Me.DataGridTreeViewSystemsTotal.RowTemplate.ReadOnly = True
        Me.DataGridTreeViewSystemsTotal.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTreeViewSystemsTotal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridTreeViewSystemsTotal.Size = New System.Drawing.Size(244, 208)
        Me.DataGridTreeViewSystemsTotal.TabIndex = 12
        '
        'DataGridSystemsTotal
        '
        Me.DataGridSystemsTotal.AllowUserToAddRows = False
        Me.DataGridSystemsTotal.AllowUserToDeleteRows = False
        Me.DataGridSystemsTotal.AllowUserToResizeRows = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridSystemsTotal.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridSystemsTotal.BackgroundColor = System.Drawing.Color.White
        Me.DataGridSystemsTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridSystemsTotal.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.PaleGoldenrod
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridSystemsTotal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridSystemsTotal.ColumnHeadersHeight = 25
        Me.DataGridSystemsTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridSystemsTotal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridSystemsTotal.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridSystemsTotal.Location = New System.Drawing.Point(248, 20)
        Me.DataGridSystemsTotal.Name = "DataGridSystemsTotal"
        Me.DataGridSystemsTotal.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridSystemsTotal.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridSystemsTotal.RowHeadersVisible = False
        Me.DataGridSystemsTotal.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridSystemsTotal.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridSystemsTotal.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridSystemsTotal.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridSystemsTotal.RowTemplate.Height = 17
        Me.DataGridSystemsTotal.RowTemplate.ReadOnly = True
        Me.DataGridSystemsTotal.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridSystemsTotal.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridSystemsTotal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridSystemsTotal.Size = New System.Drawing.Size(396, 208)
        Me.DataGridSystemsTotal.TabIndex = 11
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'tblTreeView
        '
        Me.tblTreeView.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tblTreeView.ColumnCount = 1
        Me.tblTreeView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblTreeView.Controls.Add(Me.pnlTreeView, 0, 0)
        Me.tblTreeView.Location = New System.Drawing.Point(6, 7)
        Me.tblTreeView.Name = "tblTreeView"
        Me.tblTreeView.RowCount = 1
        Me.tblTreeView.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblTreeView.Size = New System.Drawing.Size(332, 524)
        Me.tblTreeView.TabIndex = 34
        '
        'pnlTreeView
        '
        Me.pnlTreeView.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.pnlTreeView.Controls.Add(Me.pnlSystemsTreeView)
        Me.pnlTreeView.Controls.Add(Me.GroupBoxParameters)
        Me.pnlTreeView.Controls.Add(Me.GroupBoxSelectDate)
        Me.pnlTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTreeView.Location = New System.Drawing.Point(2, 2)
        Me.pnlTreeView.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTreeView.Name = "pnlTreeView"
        Me.pnlTreeView.Size = New System.Drawing.Size(328, 520)
        Me.pnlTreeView.TabIndex = 30
        '
        'pnlSystemsTreeView
        '
        Me.pnlSystemsTreeView.BackColor = System.Drawing.Color.White
        Me.pnlSystemsTreeView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSystemsTreeView.Controls.Add(Me.TreeViewHistorialCorridors)
        Me.pnlSystemsTreeView.Controls.Add(Me.TreeViewChannels)
        Me.pnlSystemsTreeView.Location = New System.Drawing.Point(6, 8)
        Me.pnlSystemsTreeView.Name = "pnlSystemsTreeView"
        Me.pnlSystemsTreeView.Size = New System.Drawing.Size(313, 188)
        Me.pnlSystemsTreeView.TabIndex = 203
        '
        'TreeViewHistorialCorridors
        '
        Me.TreeViewHistorialCorridors.AllowDrop = True
        Me.TreeViewHistorialCorridors.BackColor = System.Drawing.Color.White
        Me.TreeViewHistorialCorridors.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViewHistorialCorridors.CheckBoxes = True
        Me.TreeViewHistorialCorridors.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewHistorialCorridors.ImageIndex = 0
        Me.TreeViewHistorialCorridors.ImageList = Me.ImageList2
        Me.TreeViewHistorialCorridors.Indent = 24
        Me.TreeViewHistorialCorridors.ItemHeight = 24
        Me.TreeViewHistorialCorridors.Location = New System.Drawing.Point(1, 10)
        Me.TreeViewHistorialCorridors.Name = "TreeViewHistorialCorridors"
        TreeNode70.ImageIndex = 4
        TreeNode70.Name = "Nodo1"
        TreeNode70.SelectedImageIndex = 4
        TreeNode70.Text = " (SN:0007 - ID:0007)"
        TreeNode71.ImageKey = "ChangeIDSmall.png"
        TreeNode71.Name = "Nodo0"
        TreeNode71.SelectedImageIndex = 2
        TreeNode71.Text = "Nodo0"
        Me.TreeViewHistorialCorridors.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode71})
        Me.TreeViewHistorialCorridors.SelectedImageIndex = 0
        Me.TreeViewHistorialCorridors.Size = New System.Drawing.Size(307, 172)
        Me.TreeViewHistorialCorridors.TabIndex = 1
        '
        'TreeViewChannels
        '
        Me.TreeViewChannels.BackColor = System.Drawing.Color.White
        Me.TreeViewChannels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewChannels.CausesValidation = False
        Me.TreeViewChannels.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeViewChannels.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewChannels.FullRowSelect = True
        Me.TreeViewChannels.HideSelection = False
        Me.TreeViewChannels.ImageKey = "CheckOkSmall.png"
        Me.TreeViewChannels.ImageList = Me.ImageList2
        Me.TreeViewChannels.Indent = 24
        Me.TreeViewChannels.LineColor = System.Drawing.Color.DarkOliveGreen
        Me.TreeViewChannels.Location = New System.Drawing.Point(13, 10)
        Me.TreeViewChannels.Name = "TreeViewChannels"
        Me.TreeViewChannels.SelectedImageKey = "CheckOkSmall.png"
        Me.TreeViewChannels.Size = New System.Drawing.Size(107, 44)
        Me.TreeViewChannels.TabIndex = 0
        Me.TreeViewChannels.Visible = False
        '
        'GroupBoxParameters
        '
        Me.GroupBoxParameters.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxParameters.Controls.Add(Me.GroupBoxPeopleCounter)
        Me.GroupBoxParameters.Controls.Add(Me.GroupBoxAcustoSystems)
        Me.GroupBoxParameters.Controls.Add(Me.chkAny)
        Me.GroupBoxParameters.Controls.Add(Me.chkAll)
        Me.GroupBoxParameters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxParameters.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBoxParameters.Location = New System.Drawing.Point(6, 283)
        Me.GroupBoxParameters.Name = "GroupBoxParameters"
        Me.GroupBoxParameters.Size = New System.Drawing.Size(313, 205)
        Me.GroupBoxParameters.TabIndex = 27
        Me.GroupBoxParameters.TabStop = False
        Me.GroupBoxParameters.Text = "Parameters"
        '
        'GroupBoxPeopleCounter
        '
        Me.GroupBoxPeopleCounter.Controls.Add(Me.chkInsCorridor1)
        Me.GroupBoxPeopleCounter.Controls.Add(Me.chkOutsCorridor1)
        Me.GroupBoxPeopleCounter.Controls.Add(Me.chkInsCorridor2)
        Me.GroupBoxPeopleCounter.Controls.Add(Me.chkOutsCorridor2)
        Me.GroupBoxPeopleCounter.Controls.Add(Me.chkTotalOuts)
        Me.GroupBoxPeopleCounter.Controls.Add(Me.chkTotalIns)
        Me.GroupBoxPeopleCounter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPeopleCounter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBoxPeopleCounter.Location = New System.Drawing.Point(166, 36)
        Me.GroupBoxPeopleCounter.Name = "GroupBoxPeopleCounter"
        Me.GroupBoxPeopleCounter.Size = New System.Drawing.Size(140, 160)
        Me.GroupBoxPeopleCounter.TabIndex = 43
        Me.GroupBoxPeopleCounter.TabStop = False
        Me.GroupBoxPeopleCounter.Text = "People Counter"
        '
        'chkInsCorridor1
        '
        Me.chkInsCorridor1.AutoSize = True
        Me.chkInsCorridor1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInsCorridor1.ForeColor = System.Drawing.Color.Black
        Me.chkInsCorridor1.Location = New System.Drawing.Point(11, 25)
        Me.chkInsCorridor1.Name = "chkInsCorridor1"
        Me.chkInsCorridor1.Size = New System.Drawing.Size(88, 18)
        Me.chkInsCorridor1.TabIndex = 21
        Me.chkInsCorridor1.Text = "Ins Corridor1"
        Me.chkInsCorridor1.UseVisualStyleBackColor = True
        '
        'chkOutsCorridor1
        '
        Me.chkOutsCorridor1.AutoSize = True
        Me.chkOutsCorridor1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOutsCorridor1.ForeColor = System.Drawing.Color.Black
        Me.chkOutsCorridor1.Location = New System.Drawing.Point(11, 65)
        Me.chkOutsCorridor1.Name = "chkOutsCorridor1"
        Me.chkOutsCorridor1.Size = New System.Drawing.Size(97, 18)
        Me.chkOutsCorridor1.TabIndex = 22
        Me.chkOutsCorridor1.Text = "Outs Corridor1"
        Me.chkOutsCorridor1.UseVisualStyleBackColor = True
        '
        'chkInsCorridor2
        '
        Me.chkInsCorridor2.AutoSize = True
        Me.chkInsCorridor2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInsCorridor2.ForeColor = System.Drawing.Color.Black
        Me.chkInsCorridor2.Location = New System.Drawing.Point(11, 45)
        Me.chkInsCorridor2.Name = "chkInsCorridor2"
        Me.chkInsCorridor2.Size = New System.Drawing.Size(88, 18)
        Me.chkInsCorridor2.TabIndex = 24
        Me.chkInsCorridor2.Text = "Ins Corridor2"
        Me.chkInsCorridor2.UseVisualStyleBackColor = True
        '
        'chkOutsCorridor2
        '
        Me.chkOutsCorridor2.AutoSize = True
        Me.chkOutsCorridor2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOutsCorridor2.ForeColor = System.Drawing.Color.Black
        Me.chkOutsCorridor2.Location = New System.Drawing.Point(11, 85)
        Me.chkOutsCorridor2.Name = "chkOutsCorridor2"
        Me.chkOutsCorridor2.Size = New System.Drawing.Size(97, 18)
        Me.chkOutsCorridor2.TabIndex = 25
        Me.chkOutsCorridor2.Text = "Outs Corridor2"
        Me.chkOutsCorridor2.UseVisualStyleBackColor = True
        '
        'chkTotalOuts
        '
        Me.chkTotalOuts.AutoSize = True
        Me.chkTotalOuts.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalOuts.ForeColor = System.Drawing.Color.Black
        Me.chkTotalOuts.Location = New System.Drawing.Point(11, 125)
        Me.chkTotalOuts.Name = "chkTotalOuts"
        Me.chkTotalOuts.Size = New System.Drawing.Size(77, 18)
        Me.chkTotalOuts.TabIndex = 37
        Me.chkTotalOuts.Text = "Total Outs"
        Me.chkTotalOuts.UseVisualStyleBackColor = True
        '
        'chkTotalIns
        '
        Me.chkTotalIns.AutoSize = True
        Me.chkTotalIns.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalIns.ForeColor = System.Drawing.Color.Black
        Me.chkTotalIns.Location = New System.Drawing.Point(11, 105)
        Me.chkTotalIns.Name = "chkTotalIns"
        Me.chkTotalIns.Size = New System.Drawing.Size(68, 18)
        Me.chkTotalIns.TabIndex = 35
        Me.chkTotalIns.Text = "Total Ins"
        Me.chkTotalIns.UseVisualStyleBackColor = True
        '
        'GroupBoxAcustoSystems
        '
        Me.GroupBoxAcustoSystems.Controls.Add(Me.chkNearTag)
        Me.GroupBoxAcustoSystems.Controls.Add(Me.chkAlarms3)
        Me.GroupBoxAcustoSystems.Controls.Add(Me.chkPowerTimes)
        Me.GroupBoxAcustoSystems.Controls.Add(Me.chkAlarms1)
        Me.GroupBoxAcustoSystems.Controls.Add(Me.chkAlarms2)
        Me.GroupBoxAcustoSystems.Controls.Add(Me.chkAntiHammer)
        Me.GroupBoxAcustoSystems.Controls.Add(Me.chkTotalAlarms)
        Me.GroupBoxAcustoSystems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAcustoSystems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBoxAcustoSystems.Location = New System.Drawing.Point(8, 36)
        Me.GroupBoxAcustoSystems.Name = "GroupBoxAcustoSystems"
        Me.GroupBoxAcustoSystems.Size = New System.Drawing.Size(150, 160)
        Me.GroupBoxAcustoSystems.TabIndex = 42
        Me.GroupBoxAcustoSystems.TabStop = False
        Me.GroupBoxAcustoSystems.Text = "Acusto Systems"
        '
        'chkNearTag
        '
        Me.chkNearTag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNearTag.ForeColor = System.Drawing.Color.Black
        Me.chkNearTag.Location = New System.Drawing.Point(11, 77)
        Me.chkNearTag.Name = "chkNearTag"
        Me.chkNearTag.Size = New System.Drawing.Size(130, 19)
        Me.chkNearTag.TabIndex = 43
        Me.chkNearTag.Text = "Near Tag"
        Me.chkNearTag.UseVisualStyleBackColor = True
        '
        'chkAlarms3
        '
        Me.chkAlarms3.AutoSize = True
        Me.chkAlarms3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlarms3.ForeColor = System.Drawing.Color.Black
        Me.chkAlarms3.Location = New System.Drawing.Point(11, 57)
        Me.chkAlarms3.Name = "chkAlarms3"
        Me.chkAlarms3.Size = New System.Drawing.Size(85, 18)
        Me.chkAlarms3.TabIndex = 19
        Me.chkAlarms3.Text = "Alarms Ant3"
        Me.chkAlarms3.UseVisualStyleBackColor = True
        '
        'chkPowerTimes
        '
        Me.chkPowerTimes.AutoSize = True
        Me.chkPowerTimes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerTimes.ForeColor = System.Drawing.Color.Black
        Me.chkPowerTimes.Location = New System.Drawing.Point(11, 117)
        Me.chkPowerTimes.Name = "chkPowerTimes"
        Me.chkPowerTimes.Size = New System.Drawing.Size(106, 18)
        Me.chkPowerTimes.TabIndex = 28
        Me.chkPowerTimes.Text = "Power On Times"
        Me.chkPowerTimes.UseVisualStyleBackColor = True
        '
        'chkAlarms1
        '
        Me.chkAlarms1.AutoSize = True
        Me.chkAlarms1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlarms1.ForeColor = System.Drawing.Color.Black
        Me.chkAlarms1.Location = New System.Drawing.Point(11, 17)
        Me.chkAlarms1.Name = "chkAlarms1"
        Me.chkAlarms1.Size = New System.Drawing.Size(85, 18)
        Me.chkAlarms1.TabIndex = 17
        Me.chkAlarms1.Text = "Alarms Ant1"
        Me.chkAlarms1.UseVisualStyleBackColor = True
        '
        'chkAlarms2
        '
        Me.chkAlarms2.AutoSize = True
        Me.chkAlarms2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlarms2.ForeColor = System.Drawing.Color.Black
        Me.chkAlarms2.Location = New System.Drawing.Point(11, 37)
        Me.chkAlarms2.Name = "chkAlarms2"
        Me.chkAlarms2.Size = New System.Drawing.Size(85, 18)
        Me.chkAlarms2.TabIndex = 18
        Me.chkAlarms2.Text = "Alarms Ant2"
        Me.chkAlarms2.UseVisualStyleBackColor = True
        '
        'chkAntiHammer
        '
        Me.chkAntiHammer.AutoSize = True
        Me.chkAntiHammer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAntiHammer.ForeColor = System.Drawing.Color.Black
        Me.chkAntiHammer.Location = New System.Drawing.Point(11, 97)
        Me.chkAntiHammer.Name = "chkAntiHammer"
        Me.chkAntiHammer.Size = New System.Drawing.Size(87, 18)
        Me.chkAntiHammer.TabIndex = 27
        Me.chkAntiHammer.Text = "Anti Hammer"
        Me.chkAntiHammer.UseVisualStyleBackColor = True
        '
        'chkTotalAlarms
        '
        Me.chkTotalAlarms.AutoSize = True
        Me.chkTotalAlarms.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalAlarms.ForeColor = System.Drawing.Color.Black
        Me.chkTotalAlarms.Location = New System.Drawing.Point(11, 137)
        Me.chkTotalAlarms.Name = "chkTotalAlarms"
        Me.chkTotalAlarms.Size = New System.Drawing.Size(88, 18)
        Me.chkTotalAlarms.TabIndex = 33
        Me.chkTotalAlarms.Text = "Total Alarms"
        Me.chkTotalAlarms.UseVisualStyleBackColor = True
        '
        'chkAny
        '
        Me.chkAny.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAny.ForeColor = System.Drawing.Color.Black
        Me.chkAny.Location = New System.Drawing.Point(160, 14)
        Me.chkAny.Name = "chkAny"
        Me.chkAny.Size = New System.Drawing.Size(67, 19)
        Me.chkAny.TabIndex = 41
        Me.chkAny.Text = "None"
        Me.chkAny.UseVisualStyleBackColor = True
        '
        'chkAll
        '
        Me.chkAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAll.ForeColor = System.Drawing.Color.Black
        Me.chkAll.Location = New System.Drawing.Point(90, 15)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(53, 19)
        Me.chkAll.TabIndex = 40
        Me.chkAll.Text = "All"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'GroupBoxSelectDate
        '
        Me.GroupBoxSelectDate.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSelectDate.Controls.Add(Me.bttGetAlarmList)
        Me.GroupBoxSelectDate.Controls.Add(Me.pickerListTo)
        Me.GroupBoxSelectDate.Controls.Add(Me.lblTo)
        Me.GroupBoxSelectDate.Controls.Add(Me.pickerListFrom)
        Me.GroupBoxSelectDate.Controls.Add(Me.lblFrom)
        Me.GroupBoxSelectDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSelectDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBoxSelectDate.Location = New System.Drawing.Point(6, 202)
        Me.GroupBoxSelectDate.Name = "GroupBoxSelectDate"
        Me.GroupBoxSelectDate.Size = New System.Drawing.Size(313, 74)
        Me.GroupBoxSelectDate.TabIndex = 26
        Me.GroupBoxSelectDate.TabStop = False
        Me.GroupBoxSelectDate.Text = "Select Date:"
        '
        'bttGetAlarmList
        '
        Me.bttGetAlarmList.BackColor = System.Drawing.Color.Beige
        Me.bttGetAlarmList.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttGetAlarmList.ForeColor = System.Drawing.Color.Black
        Me.bttGetAlarmList.Location = New System.Drawing.Point(105, 44)
        Me.bttGetAlarmList.Name = "bttGetAlarmList"
        Me.bttGetAlarmList.Size = New System.Drawing.Size(97, 25)
        Me.bttGetAlarmList.TabIndex = 25
        Me.bttGetAlarmList.Text = "Get Data"
        Me.bttGetAlarmList.UseVisualStyleBackColor = False
        '
        'pickerListTo
        '
        Me.pickerListTo.CalendarForeColor = System.Drawing.Color.Black
        Me.pickerListTo.CalendarMonthBackground = System.Drawing.Color.White
        Me.pickerListTo.CalendarTitleBackColor = System.Drawing.Color.Maroon
        Me.pickerListTo.CalendarTitleForeColor = System.Drawing.Color.White
        Me.pickerListTo.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pickerListTo.CustomFormat = "dd/MM/yyyy"
        Me.pickerListTo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pickerListTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pickerListTo.Location = New System.Drawing.Point(205, 17)
        Me.pickerListTo.Name = "pickerListTo"
        Me.pickerListTo.Size = New System.Drawing.Size(98, 20)
        Me.pickerListTo.TabIndex = 4
        Me.pickerListTo.Value = New Date(2009, 3, 5, 0, 0, 0, 0)
        '
        'lblTo
        '
        Me.lblTo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.Black
        Me.lblTo.Location = New System.Drawing.Point(157, 20)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(45, 17)
        Me.lblTo.TabIndex = 3
        Me.lblTo.Text = "To:"
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pickerListFrom
        '
        Me.pickerListFrom.CalendarForeColor = System.Drawing.Color.Black
        Me.pickerListFrom.CalendarMonthBackground = System.Drawing.Color.White
        Me.pickerListFrom.CalendarTitleBackColor = System.Drawing.Color.Maroon
        Me.pickerListFrom.CalendarTitleForeColor = System.Drawing.Color.White
        Me.pickerListFrom.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pickerListFrom.CustomFormat = "dd/MM/yyyy"
        Me.pickerListFrom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pickerListFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pickerListFrom.Location = New System.Drawing.Point(57, 18)
        Me.pickerListFrom.Name = "pickerListFrom"
        Me.pickerListFrom.Size = New System.Drawing.Size(98, 20)
        Me.pickerListFrom.TabIndex = 2
        Me.pickerListFrom.Value = New Date(2009, 1, 1, 0, 0, 0, 0)
        '
        'lblFrom
        '
        Me.lblFrom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.ForeColor = System.Drawing.Color.Black
        Me.lblFrom.Location = New System.Drawing.Point(3, 21)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(50, 17)
        Me.lblFrom.TabIndex = 1
        Me.lblFrom.Text = "From:"
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormHistorialData
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(1018, 574)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormHistorialData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormHistorialData"
        Me.pnlMain.ResumeLayout(False)
        Me.tblStatus.ResumeLayout(False)
        Me.pnlStatus.ResumeLayout(False)
        Me.tblVisualization.ResumeLayout(False)
        Me.pnlVisualization.ResumeLayout(False)
        Me.pnlPeriod.ResumeLayout(False)
        Me.TabControlHistorialData.ResumeLayout(False)
        Me.TabPageTable.ResumeLayout(False)
        CType(Me.HistorialTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageChart.ResumeLayout(False)
        Me.pnlChart.ResumeLayout(False)
        CType(Me.HistorialChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlZoomChart.ResumeLayout(False)
        Me.pnlZoomChart.PerformLayout()
        Me.TabPageSystems.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.DataGridTreeViewSystemsHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridSystemsHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridTreeViewSystemsTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridSystemsTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblTreeView.ResumeLayout(False)
        Me.pnlTreeView.ResumeLayout(False)
        Me.pnlSystemsTreeView.ResumeLayout(False)
        Me.GroupBoxParameters.ResumeLayout(False)
        Me.GroupBoxPeopleCounter.ResumeLayout(False)
        Me.GroupBoxPeopleCounter.PerformLayout()
        Me.GroupBoxAcustoSystems.ResumeLayout(False)
        Me.GroupBoxAcustoSystems.PerformLayout()
        Me.GroupBoxSelectDate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
