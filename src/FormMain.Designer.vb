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
        Me.MenuOpenReport = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSaveReport = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSystem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuOpenSystem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuCloseSystem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSaveParameters = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuResetParameters = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuCorridors = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHistory = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuKeyboard = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLanguages = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip
        Me.StatusLabelCom = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabelComText = New System.Windows.Forms.ToolStripStatusLabel
        Me.ProgressBarMain = New System.Windows.Forms.ToolStripProgressBar
        Me.ImageListChannels = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListAntennas = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSearchSystems = New System.Windows.Forms.Panel
        Me.lblSearchSystems = New System.Windows.Forms.Label
        Me.lblNumberSystemsFound = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lblSeg = New System.Windows.Forms.Label
        Me.bttOkWarning = New System.Windows.Forms.Button
        Me.TabControlID = New System.Windows.Forms.TabControl
        Me.TabPageID = New System.Windows.Forms.TabPage
        Me.TreeViewChannels = New System.Windows.Forms.TreeView
        Me.lblChannelsID = New System.Windows.Forms.Label
        Me.TxtChannelsID = New System.Windows.Forms.TextBox
        Me.lblChannelsSN = New System.Windows.Forms.Label
        Me.TxtChannelsSN = New System.Windows.Forms.TextBox
        Me.TabControlMain = New System.Windows.Forms.TabControl
        Me.TabPageSystem = New System.Windows.Forms.TabPage
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox
        Me.LblSerial = New System.Windows.Forms.Label
        Me.lblTxtSerial = New System.Windows.Forms.Label
        Me.LblHardLevel = New System.Windows.Forms.Label
        Me.lblTxtHardLevel = New System.Windows.Forms.Label
        Me.LblSoftLevel = New System.Windows.Forms.Label
        Me.lblTxtSoftLevel = New System.Windows.Forms.Label
        Me.chkMaster = New System.Windows.Forms.CheckBox
        Me.GroupBoxClock = New System.Windows.Forms.GroupBox
        Me.lblDate = New System.Windows.Forms.Label
        Me.pickerDate = New System.Windows.Forms.DateTimePicker
        Me.lblTime = New System.Windows.Forms.Label
        Me.pickerTime = New System.Windows.Forms.DateTimePicker
        Me.GroupBoxTimes = New System.Windows.Forms.GroupBox
        Me.lblAnt1 = New System.Windows.Forms.Label
        Me.lblAnt2 = New System.Windows.Forms.Label
        Me.lblAnt3 = New System.Windows.Forms.Label
        Me.lblAlarmsHour = New System.Windows.Forms.Label
        Me.lblAlarmsDay = New System.Windows.Forms.Label
        Me.lblTxtAlarmsHourAnt1 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsDayAnt1 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsHourAnt2 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsDayAnt2 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsHourAnt3 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsDayAnt3 = New System.Windows.Forms.Label
        Me.lblTotalHourNearTagAlarms = New System.Windows.Forms.Label
        Me.lblTxtTotalHourNearTagAlarms = New System.Windows.Forms.Label
        Me.TabPageTransmitter = New System.Windows.Forms.TabPage
        Me.GroupBoxScopeDiscovery = New System.Windows.Forms.GroupBox
        Me.bttDiscovery = New System.Windows.Forms.Button
        Me.Line0ms = New System.Windows.Forms.Label
        Me.Line5ms = New System.Windows.Forms.Label
        Me.Line10ms = New System.Windows.Forms.Label
        Me.Line15ms = New System.Windows.Forms.Label
        Me.lblDiscoverySystem = New System.Windows.Forms.Label
        Me.lblDiscYP6 = New System.Windows.Forms.Label
        Me.lblDiscYP5 = New System.Windows.Forms.Label
        Me.lblDiscYP4 = New System.Windows.Forms.Label
        Me.lblDiscYP3 = New System.Windows.Forms.Label
        Me.lblDiscYP2 = New System.Windows.Forms.Label
        Me.lblDiscYP1 = New System.Windows.Forms.Label
        Me.lblDiscYP0 = New System.Windows.Forms.Label
        Me.lblDiscYN1 = New System.Windows.Forms.Label
        Me.lblDiscYN2 = New System.Windows.Forms.Label
        Me.lblDiscYN3 = New System.Windows.Forms.Label
        Me.lblDiscYN4 = New System.Windows.Forms.Label
        Me.lblDiscYN5 = New System.Windows.Forms.Label
        Me.lblDiscYN6 = New System.Windows.Forms.Label
        Me.optLinear = New System.Windows.Forms.RadioButton
        Me.optGraphical = New System.Windows.Forms.RadioButton
        Me.lblColorSystemTx = New System.Windows.Forms.Label
        Me.lblSystemTxBlocks = New System.Windows.Forms.Label
        Me.lblColorOtherSystems = New System.Windows.Forms.Label
        Me.lblOtherSystemsTxBlocks = New System.Windows.Forms.Label
        Me.lblColorNoise = New System.Windows.Forms.Label
        Me.lblSystemNoise = New System.Windows.Forms.Label
        Me.GroupBoxVoltagesTemp = New System.Windows.Forms.GroupBox
        Me.lblVoltageLoop1 = New System.Windows.Forms.Label
        Me.pnlV1Buttons = New System.Windows.Forms.Panel
        Me.btt_V1_0 = New System.Windows.Forms.Button
        Me.btt_V1_1 = New System.Windows.Forms.Button
        Me.btt_V1_2 = New System.Windows.Forms.Button
        Me.btt_V1_3 = New System.Windows.Forms.Button
        Me.btt_V1_4 = New System.Windows.Forms.Button
        Me.btt_V1_5 = New System.Windows.Forms.Button
        Me.btt_V1_6 = New System.Windows.Forms.Button
        Me.btt_V1_7 = New System.Windows.Forms.Button
        Me.btt_V1_8 = New System.Windows.Forms.Button
        Me.btt_V1_9 = New System.Windows.Forms.Button
        Me.btt_V1_10 = New System.Windows.Forms.Button
        Me.btt_V1_11 = New System.Windows.Forms.Button
        Me.btt_V1_12 = New System.Windows.Forms.Button
        Me.btt_V1_13 = New System.Windows.Forms.Button
        Me.btt_V1_14 = New System.Windows.Forms.Button
        Me.btt_V1_15 = New System.Windows.Forms.Button
        Me.lblVL1 = New System.Windows.Forms.Label
        Me.lblVoltageLoop2 = New System.Windows.Forms.Label
        Me.pnlV2Buttons = New System.Windows.Forms.Panel
        Me.btt_V2_0 = New System.Windows.Forms.Button
        Me.btt_V2_1 = New System.Windows.Forms.Button
        Me.btt_V2_2 = New System.Windows.Forms.Button
        Me.btt_V2_3 = New System.Windows.Forms.Button
        Me.btt_V2_4 = New System.Windows.Forms.Button
        Me.btt_V2_5 = New System.Windows.Forms.Button
        Me.btt_V2_6 = New System.Windows.Forms.Button
        Me.btt_V2_7 = New System.Windows.Forms.Button
        Me.btt_V2_8 = New System.Windows.Forms.Button
        Me.btt_V2_9 = New System.Windows.Forms.Button
        Me.btt_V2_10 = New System.Windows.Forms.Button
        Me.btt_V2_11 = New System.Windows.Forms.Button
        Me.btt_V2_12 = New System.Windows.Forms.Button
        Me.btt_V2_13 = New System.Windows.Forms.Button
        Me.btt_V2_14 = New System.Windows.Forms.Button
        Me.btt_V2_15 = New System.Windows.Forms.Button
        Me.lblVL2 = New System.Windows.Forms.Label
        Me.lblTemperature = New System.Windows.Forms.Label
        Me.pnlTempButtons = New System.Windows.Forms.Panel
        Me.btt_Temp_0 = New System.Windows.Forms.Button
        Me.btt_Temp_1 = New System.Windows.Forms.Button
        Me.btt_Temp_2 = New System.Windows.Forms.Button
        Me.btt_Temp_3 = New System.Windows.Forms.Button
        Me.btt_Temp_4 = New System.Windows.Forms.Button
        Me.btt_Temp_5 = New System.Windows.Forms.Button
        Me.btt_Temp_6 = New System.Windows.Forms.Button
        Me.btt_Temp_7 = New System.Windows.Forms.Button
        Me.btt_Temp_8 = New System.Windows.Forms.Button
        Me.btt_Temp_9 = New System.Windows.Forms.Button
        Me.btt_Temp_10 = New System.Windows.Forms.Button
        Me.btt_Temp_11 = New System.Windows.Forms.Button
        Me.btt_Temp_12 = New System.Windows.Forms.Button
        Me.btt_Temp_13 = New System.Windows.Forms.Button
        Me.btt_Temp_14 = New System.Windows.Forms.Button
        Me.btt_Temp_15 = New System.Windows.Forms.Button
        Me.lblTemp = New System.Windows.Forms.Label
        Me.TabPageReceiver = New System.Windows.Forms.TabPage
        Me.TabControlAntennasRX = New System.Windows.Forms.TabControl
        Me.TabPageRx1Ant1 = New System.Windows.Forms.TabPage
        Me.lblMultThresholdAnt1 = New System.Windows.Forms.Label
        Me.cmbMultThresholdAnt1 = New System.Windows.Forms.ComboBox
        Me.TabPageRx1Ant2 = New System.Windows.Forms.TabPage
        Me.lblMultThresholdAnt2 = New System.Windows.Forms.Label
        Me.cmbMultThresholdAnt2 = New System.Windows.Forms.ComboBox
        Me.TabPageRx1Ant3 = New System.Windows.Forms.TabPage
        Me.lblMultThresholdAnt3 = New System.Windows.Forms.Label
        Me.cmbMultThresholdAnt3 = New System.Windows.Forms.ComboBox
        Me.lblMultThreshold = New System.Windows.Forms.Label
        Me.cmbMultThreshold = New System.Windows.Forms.ComboBox
        Me.TabControlRxVisualization = New System.Windows.Forms.TabControl
        Me.TabPageSlideBars = New System.Windows.Forms.TabPage
        Me.GroupBoxSlideBarsRx = New System.Windows.Forms.GroupBox
        Me.pnlRxLedsLevelsAnt1 = New System.Windows.Forms.Panel
        Me.PanelR1L1Signal = New System.Windows.Forms.Panel
        Me.btt_R1L1S_0 = New System.Windows.Forms.Button
        Me.btt_R1L1S_1 = New System.Windows.Forms.Button
        Me.btt_R1L1S_2 = New System.Windows.Forms.Button
        Me.btt_R1L1S_3 = New System.Windows.Forms.Button
        Me.btt_R1L1S_4 = New System.Windows.Forms.Button
        Me.btt_R1L1S_5 = New System.Windows.Forms.Button
        Me.btt_R1L1S_6 = New System.Windows.Forms.Button
        Me.btt_R1L1S_7 = New System.Windows.Forms.Button
        Me.btt_R1L1S_8 = New System.Windows.Forms.Button
        Me.btt_R1L1S_9 = New System.Windows.Forms.Button
        Me.btt_R1L1S_10 = New System.Windows.Forms.Button
        Me.btt_R1L1S_11 = New System.Windows.Forms.Button
        Me.btt_R1L1S_12 = New System.Windows.Forms.Button
        Me.btt_R1L1S_13 = New System.Windows.Forms.Button
        Me.btt_R1L1S_14 = New System.Windows.Forms.Button
        Me.btt_R1L1S_15 = New System.Windows.Forms.Button
        Me.PanelR1L1Noise = New System.Windows.Forms.Panel
        Me.btt_R1L1N_0 = New System.Windows.Forms.Button
        Me.btt_R1L1N_1 = New System.Windows.Forms.Button
        Me.btt_R1L1N_2 = New System.Windows.Forms.Button
        Me.btt_R1L1N_3 = New System.Windows.Forms.Button
        Me.btt_R1L1N_4 = New System.Windows.Forms.Button
        Me.btt_R1L1N_5 = New System.Windows.Forms.Button
        Me.btt_R1L1N_6 = New System.Windows.Forms.Button
        Me.btt_R1L1N_7 = New System.Windows.Forms.Button
        Me.btt_R1L1N_8 = New System.Windows.Forms.Button
        Me.btt_R1L1N_9 = New System.Windows.Forms.Button
        Me.btt_R1L1N_10 = New System.Windows.Forms.Button
        Me.btt_R1L1N_11 = New System.Windows.Forms.Button
        Me.btt_R1L1N_12 = New System.Windows.Forms.Button
        Me.btt_R1L1N_13 = New System.Windows.Forms.Button
        Me.btt_R1L1N_14 = New System.Windows.Forms.Button
        Me.btt_R1L1N_15 = New System.Windows.Forms.Button
        Me.PanelR1L2Signal = New System.Windows.Forms.Panel
        Me.btt_R1L2S_0 = New System.Windows.Forms.Button
        Me.btt_R1L2S_1 = New System.Windows.Forms.Button
        Me.btt_R1L2S_2 = New System.Windows.Forms.Button
        Me.btt_R1L2S_3 = New System.Windows.Forms.Button
        Me.btt_R1L2S_4 = New System.Windows.Forms.Button
        Me.btt_R1L2S_5 = New System.Windows.Forms.Button
        Me.btt_R1L2S_6 = New System.Windows.Forms.Button
        Me.btt_R1L2S_7 = New System.Windows.Forms.Button
        Me.btt_R1L2S_8 = New System.Windows.Forms.Button
        Me.btt_R1L2S_9 = New System.Windows.Forms.Button
        Me.btt_R1L2S_10 = New System.Windows.Forms.Button
        Me.btt_R1L2S_11 = New System.Windows.Forms.Button
        Me.btt_R1L2S_12 = New System.Windows.Forms.Button
        Me.btt_R1L2S_13 = New System.Windows.Forms.Button
        Me.btt_R1L2S_14 = New System.Windows.Forms.Button
        Me.btt_R1L2S_15 = New System.Windows.Forms.Button
        Me.PanelR1L2Noise = New System.Windows.Forms.Panel
        Me.btt_R1L2N_0 = New System.Windows.Forms.Button
        Me.btt_R1L2N_1 = New System.Windows.Forms.Button
        Me.btt_R1L2N_2 = New System.Windows.Forms.Button
        Me.btt_R1L2N_3 = New System.Windows.Forms.Button
        Me.btt_R1L2N_4 = New System.Windows.Forms.Button
        Me.btt_R1L2N_5 = New System.Windows.Forms.Button
        Me.btt_R1L2N_6 = New System.Windows.Forms.Button
        Me.btt_R1L2N_7 = New System.Windows.Forms.Button
        Me.btt_R1L2N_8 = New System.Windows.Forms.Button
        Me.btt_R1L2N_9 = New System.Windows.Forms.Button
        Me.btt_R1L2N_10 = New System.Windows.Forms.Button
        Me.btt_R1L2N_11 = New System.Windows.Forms.Button
        Me.btt_R1L2N_12 = New System.Windows.Forms.Button
        Me.btt_R1L2N_13 = New System.Windows.Forms.Button
        Me.btt_R1L2N_14 = New System.Windows.Forms.Button
        Me.btt_R1L2N_15 = New System.Windows.Forms.Button
        Me.pnlDigitalValuesA1 = New System.Windows.Forms.Panel
        Me.lblS1ValueAnt1 = New System.Windows.Forms.Label
        Me.lblN1ValueAnt1 = New System.Windows.Forms.Label
        Me.lblS2ValueAnt1 = New System.Windows.Forms.Label
        Me.lblN2ValueAnt1 = New System.Windows.Forms.Label
        Me.pnlRxLedsLevelsAnt2 = New System.Windows.Forms.Panel
        Me.PanelR2L1Signal = New System.Windows.Forms.Panel
        Me.btt_R2L1S_0 = New System.Windows.Forms.Button
        Me.btt_R2L1S_1 = New System.Windows.Forms.Button
        Me.btt_R2L1S_2 = New System.Windows.Forms.Button
        Me.btt_R2L1S_3 = New System.Windows.Forms.Button
        Me.btt_R2L1S_4 = New System.Windows.Forms.Button
        Me.btt_R2L1S_5 = New System.Windows.Forms.Button
        Me.btt_R2L1S_6 = New System.Windows.Forms.Button
        Me.btt_R2L1S_7 = New System.Windows.Forms.Button
        Me.btt_R2L1S_8 = New System.Windows.Forms.Button
        Me.btt_R2L1S_9 = New System.Windows.Forms.Button
        Me.btt_R2L1S_10 = New System.Windows.Forms.Button
        Me.btt_R2L1S_11 = New System.Windows.Forms.Button
        Me.btt_R2L1S_12 = New System.Windows.Forms.Button
        Me.btt_R2L1S_13 = New System.Windows.Forms.Button
        Me.btt_R2L1S_14 = New System.Windows.Forms.Button
        Me.btt_R2L1S_15 = New System.Windows.Forms.Button
        Me.PanelR2L1Noise = New System.Windows.Forms.Panel
        Me.btt_R2L1N_0 = New System.Windows.Forms.Button
        Me.btt_R2L1N_1 = New System.Windows.Forms.Button
        Me.btt_R2L1N_2 = New System.Windows.Forms.Button
        Me.btt_R2L1N_3 = New System.Windows.Forms.Button
        Me.btt_R2L1N_4 = New System.Windows.Forms.Button
        Me.btt_R2L1N_5 = New System.Windows.Forms.Button
        Me.btt_R2L1N_6 = New System.Windows.Forms.Button
        Me.btt_R2L1N_7 = New System.Windows.Forms.Button
        Me.btt_R2L1N_8 = New System.Windows.Forms.Button
        Me.btt_R2L1N_9 = New System.Windows.Forms.Button
        Me.btt_R2L1N_10 = New System.Windows.Forms.Button
        Me.btt_R2L1N_11 = New System.Windows.Forms.Button
        Me.btt_R2L1N_12 = New System.Windows.Forms.Button
        Me.btt_R2L1N_13 = New System.Windows.Forms.Button
        Me.btt_R2L1N_14 = New System.Windows.Forms.Button
        Me.btt_R2L1N_15 = New System.Windows.Forms.Button
        Me.PanelR2L2Signal = New System.Windows.Forms.Panel
        Me.btt_R2L2S_0 = New System.Windows.Forms.Button
        Me.btt_R2L2S_1 = New System.Windows.Forms.Button
        Me.btt_R2L2S_2 = New System.Windows.Forms.Button
        Me.btt_R2L2S_3 = New System.Windows.Forms.Button
        Me.btt_R2L2S_4 = New System.Windows.Forms.Button
        Me.btt_R2L2S_5 = New System.Windows.Forms.Button
        Me.btt_R2L2S_6 = New System.Windows.Forms.Button
        Me.btt_R2L2S_7 = New System.Windows.Forms.Button
        Me.btt_R2L2S_8 = New System.Windows.Forms.Button
        Me.btt_R2L2S_9 = New System.Windows.Forms.Button
        Me.btt_R2L2S_10 = New System.Windows.Forms.Button
        Me.btt_R2L2S_11 = New System.Windows.Forms.Button
        Me.btt_R2L2S_12 = New System.Windows.Forms.Button
        Me.btt_R2L2S_13 = New System.Windows.Forms.Button
        Me.btt_R2L2S_14 = New System.Windows.Forms.Button
        Me.btt_R2L2S_15 = New System.Windows.Forms.Button
        Me.PanelR2L2Noise = New System.Windows.Forms.Panel
        Me.btt_R2L2N_0 = New System.Windows.Forms.Button
        Me.btt_R2L2N_1 = New System.Windows.Forms.Button
        Me.btt_R2L2N_2 = New System.Windows.Forms.Button
        Me.btt_R2L2N_3 = New System.Windows.Forms.Button
        Me.btt_R2L2N_4 = New System.Windows.Forms.Button
        Me.btt_R2L2N_5 = New System.Windows.Forms.Button
        Me.btt_R2L2N_6 = New System.Windows.Forms.Button
        Me.btt_R2L2N_7 = New System.Windows.Forms.Button
        Me.btt_R2L2N_8 = New System.Windows.Forms.Button
        Me.btt_R2L2N_9 = New System.Windows.Forms.Button
        Me.btt_R2L2N_10 = New System.Windows.Forms.Button
        Me.btt_R2L2N_11 = New System.Windows.Forms.Button
        Me.btt_R2L2N_12 = New System.Windows.Forms.Button
        Me.btt_R2L2N_13 = New System.Windows.Forms.Button
        Me.btt_R2L2N_14 = New System.Windows.Forms.Button
        Me.btt_R2L2N_15 = New System.Windows.Forms.Button
        Me.pnlDigitalValuesA2 = New System.Windows.Forms.Panel
        Me.lblS1ValueAnt2 = New System.Windows.Forms.Label
        Me.lblN1ValueAnt2 = New System.Windows.Forms.Label
        Me.lblS2ValueAnt2 = New System.Windows.Forms.Label
        Me.lblN2ValueAnt2 = New System.Windows.Forms.Label
        Me.pnlRxLedsLevelsAnt3 = New System.Windows.Forms.Panel
        Me.PanelR3L1Signal = New System.Windows.Forms.Panel
        Me.btt_R3L1S_0 = New System.Windows.Forms.Button
        Me.btt_R3L1S_1 = New System.Windows.Forms.Button
        Me.btt_R3L1S_2 = New System.Windows.Forms.Button
        Me.btt_R3L1S_3 = New System.Windows.Forms.Button
        Me.btt_R3L1S_4 = New System.Windows.Forms.Button
        Me.btt_R3L1S_5 = New System.Windows.Forms.Button
        Me.btt_R3L1S_6 = New System.Windows.Forms.Button
        Me.btt_R3L1S_7 = New System.Windows.Forms.Button
        Me.btt_R3L1S_8 = New System.Windows.Forms.Button
        Me.btt_R3L1S_9 = New System.Windows.Forms.Button
        Me.btt_R3L1S_10 = New System.Windows.Forms.Button
        Me.btt_R3L1S_11 = New System.Windows.Forms.Button
        Me.btt_R3L1S_12 = New System.Windows.Forms.Button
        Me.btt_R3L1S_13 = New System.Windows.Forms.Button
        Me.btt_R3L1S_14 = New System.Windows.Forms.Button
        Me.btt_R3L1S_15 = New System.Windows.Forms.Button
        Me.PanelR3L1Noise = New System.Windows.Forms.Panel
        Me.btt_R3L1N_0 = New System.Windows.Forms.Button
        Me.btt_R3L1N_1 = New System.Windows.Forms.Button
        Me.btt_R3L1N_2 = New System.Windows.Forms.Button
        Me.btt_R3L1N_3 = New System.Windows.Forms.Button
        Me.btt_R3L1N_4 = New System.Windows.Forms.Button
        Me.btt_R3L1N_5 = New System.Windows.Forms.Button
        Me.btt_R3L1N_6 = New System.Windows.Forms.Button
        Me.btt_R3L1N_7 = New System.Windows.Forms.Button
        Me.btt_R3L1N_8 = New System.Windows.Forms.Button
        Me.btt_R3L1N_9 = New System.Windows.Forms.Button
        Me.btt_R3L1N_10 = New System.Windows.Forms.Button
        Me.btt_R3L1N_11 = New System.Windows.Forms.Button
        Me.btt_R3L1N_12 = New System.Windows.Forms.Button
        Me.btt_R3L1N_13 = New System.Windows.Forms.Button
        Me.btt_R3L1N_14 = New System.Windows.Forms.Button
        Me.btt_R3L1N_15 = New System.Windows.Forms.Button
        Me.PanelR3L2Signal = New System.Windows.Forms.Panel
        Me.btt_R3L2S_0 = New System.Windows.Forms.Button
        Me.btt_R3L2S_1 = New System.Windows.Forms.Button
        Me.btt_R3L2S_2 = New System.Windows.Forms.Button
        Me.btt_R3L2S_3 = New System.Windows.Forms.Button
        Me.btt_R3L2S_4 = New System.Windows.Forms.Button
        Me.btt_R3L2S_5 = New System.Windows.Forms.Button
        Me.btt_R3L2S_6 = New System.Windows.Forms.Button
        Me.btt_R3L2S_7 = New System.Windows.Forms.Button
        Me.btt_R3L2S_8 = New System.Windows.Forms.Button
        Me.btt_R3L2S_9 = New System.Windows.Forms.Button
        Me.btt_R3L2S_10 = New System.Windows.Forms.Button
        Me.btt_R3L2S_11 = New System.Windows.Forms.Button
        Me.btt_R3L2S_12 = New System.Windows.Forms.Button
        Me.btt_R3L2S_13 = New System.Windows.Forms.Button
        Me.btt_R3L2S_14 = New System.Windows.Forms.Button
        Me.btt_R3L2S_15 = New System.Windows.Forms.Button
        Me.PanelR3L2Noise = New System.Windows.Forms.Panel
        Me.btt_R3L2N_0 = New System.Windows.Forms.Button
        Me.btt_R3L2N_1 = New System.Windows.Forms.Button
        Me.btt_R3L2N_2 = New System.Windows.Forms.Button
        Me.btt_R3L2N_3 = New System.Windows.Forms.Button
        Me.btt_R3L2N_4 = New System.Windows.Forms.Button
        Me.btt_R3L2N_5 = New System.Windows.Forms.Button
        Me.btt_R3L2N_6 = New System.Windows.Forms.Button
        Me.btt_R3L2N_7 = New System.Windows.Forms.Button
        Me.btt_R3L2N_8 = New System.Windows.Forms.Button
        Me.btt_R3L2N_9 = New System.Windows.Forms.Button
        Me.btt_R3L2N_10 = New System.Windows.Forms.Button
        Me.btt_R3L2N_11 = New System.Windows.Forms.Button
        Me.btt_R3L2N_12 = New System.Windows.Forms.Button
        Me.btt_R3L2N_13 = New System.Windows.Forms.Button
        Me.btt_R3L2N_14 = New System.Windows.Forms.Button
        Me.btt_R3L2N_15 = New System.Windows.Forms.Button
        Me.pnlDigitalValuesA3 = New System.Windows.Forms.Panel
        Me.lblS1ValueAnt3 = New System.Windows.Forms.Label
        Me.lblN1ValueAnt3 = New System.Windows.Forms.Label
        Me.lblS2ValueAnt3 = New System.Windows.Forms.Label
        Me.lblN2ValueAnt3 = New System.Windows.Forms.Label
        Me.TabPageScope = New System.Windows.Forms.TabPage
        Me.lblRxScope = New System.Windows.Forms.Label
        Me.lblDeactivatorScope = New System.Windows.Forms.Label
        Me.TabPageAlarms = New System.Windows.Forms.TabPage
        Me.GroupBoxAlarmsSound = New System.Windows.Forms.GroupBox
        Me.lblColumnTimes = New System.Windows.Forms.Label
        Me.lblColumnFirstBeepTime = New System.Windows.Forms.Label
        Me.lblColumnOffTime = New System.Windows.Forms.Label
        Me.lblColumnEvensBeepTime = New System.Windows.Forms.Label
        Me.lblColumnOddsBeepTime = New System.Windows.Forms.Label
        Me.lblAlarmTagAlarm = New System.Windows.Forms.Label
        Me.cmbTimesTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTagAlarm = New System.Windows.Forms.ComboBox
        Me.chkSilenceTagAlarm = New System.Windows.Forms.CheckBox
        Me.lblAlarmNearTag = New System.Windows.Forms.Label
        Me.cmbTimesNearTag = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeNearTag = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeNearTag = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeNearTag = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeNearTag = New System.Windows.Forms.ComboBox
        Me.lblAlarmJammerAlarm = New System.Windows.Forms.Label
        Me.cmbTimesJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.lblAlarmIns = New System.Windows.Forms.Label
        Me.cmbTimesIns = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeIns = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeIns = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeIns = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeIns = New System.Windows.Forms.ComboBox
        Me.lblAlarmOuts = New System.Windows.Forms.Label
        Me.cmbTimesOuts = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeOuts = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeOuts = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeOuts = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeOuts = New System.Windows.Forms.ComboBox
        Me.lblAlarmBadSync = New System.Windows.Forms.Label
        Me.cmbTimesBadSync = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeBadSync = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeBadSync = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeBadSync = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeBadSync = New System.Windows.Forms.ComboBox
        Me.lblAlarmPCounterLocked = New System.Windows.Forms.Label
        Me.cmbTimesPCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbOffTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.GroupBoxRxAnt1Blinks = New System.Windows.Forms.GroupBox
        Me.lblLevelOnTime_Ant1 = New System.Windows.Forms.Label
        Me.cmbOnTimeRxAnt1 = New System.Windows.Forms.ComboBox
        Me.lblLevelOffTime_Ant1 = New System.Windows.Forms.Label
        Me.cmbOffTimeRxAnt1 = New System.Windows.Forms.ComboBox
        Me.lblLevelBlinks_Ant1 = New System.Windows.Forms.Label
        Me.cmbBlinksRxAnt1 = New System.Windows.Forms.ComboBox
        Me.GroupBoxRxAnt2Blinks = New System.Windows.Forms.GroupBox
        Me.lblLevelOnTime_Ant2 = New System.Windows.Forms.Label
        Me.cmbOnTimeRxAnt2 = New System.Windows.Forms.ComboBox
        Me.lblLevelOffTime_Ant2 = New System.Windows.Forms.Label
        Me.cmbOffTimeRxAnt2 = New System.Windows.Forms.ComboBox
        Me.lblLevelBlinks_Ant2 = New System.Windows.Forms.Label
        Me.cmbBlinksRxAnt2 = New System.Windows.Forms.ComboBox
        Me.GroupBoxRxAnt3Blinks = New System.Windows.Forms.GroupBox
        Me.lblLevelOnTime_Ant3 = New System.Windows.Forms.Label
        Me.cmbOnTimeRxAnt3 = New System.Windows.Forms.ComboBox
        Me.lblLevelOffTime_Ant3 = New System.Windows.Forms.Label
        Me.cmbOffTimeRxAnt3 = New System.Windows.Forms.ComboBox
        Me.lblLevelBlinks_Ant3 = New System.Windows.Forms.Label
        Me.cmbBlinksRxAnt3 = New System.Windows.Forms.ComboBox
        Me.TabPagePCounter = New System.Windows.Forms.TabPage
        Me.GroupBoxPC1 = New System.Windows.Forms.GroupBox
        Me.lblInsHoursCounter1 = New System.Windows.Forms.Label
        Me.lblTxtInsHoursCounter1 = New System.Windows.Forms.Label
        Me.lblOutsHoursCounter1 = New System.Windows.Forms.Label
        Me.lblTxtOutsHoursCounter1 = New System.Windows.Forms.Label
        Me.GroupBoxPC2 = New System.Windows.Forms.GroupBox
        Me.lblInsHoursCounter2 = New System.Windows.Forms.Label
        Me.lblTxtInsHoursCounter2 = New System.Windows.Forms.Label
        Me.lblOutsHoursCounter2 = New System.Windows.Forms.Label
        Me.lblTxtOutsHoursCounter2 = New System.Windows.Forms.Label
        Me.pnlPCPicture = New System.Windows.Forms.Panel
        Me.lblIcoPCounter1 = New System.Windows.Forms.Label
        Me.lblIcoPCounter2 = New System.Windows.Forms.Label
        Me.lblAntRx1Side1 = New System.Windows.Forms.Label
        Me.lblAntRx1Side2 = New System.Windows.Forms.Label
        Me.lblAntRx2Side1 = New System.Windows.Forms.Label
        Me.lblAntRx2Side2 = New System.Windows.Forms.Label
        Me.lblAntTxSide1 = New System.Windows.Forms.Label
        Me.lblAntTxSide2 = New System.Windows.Forms.Label
        Me.lblTX = New System.Windows.Forms.Label
        Me.lblRX1 = New System.Windows.Forms.Label
        Me.lblRX2 = New System.Windows.Forms.Label
        Me.pctSystems = New System.Windows.Forms.PictureBox
        Me.bttPCAutoConfig = New System.Windows.Forms.Button
        Me.MenuStripMain.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.pnlSearchSystems.SuspendLayout()
        Me.TabControlID.SuspendLayout()
        Me.TabPageID.SuspendLayout()
        Me.TabControlMain.SuspendLayout()
        Me.TabPageSystem.SuspendLayout()
        Me.GroupBoxStatus.SuspendLayout()
        Me.GroupBoxClock.SuspendLayout()
        Me.GroupBoxTimes.SuspendLayout()
        Me.TabPageTransmitter.SuspendLayout()
        Me.GroupBoxScopeDiscovery.SuspendLayout()
        Me.GroupBoxVoltagesTemp.SuspendLayout()
        Me.pnlV1Buttons.SuspendLayout()
        Me.pnlV2Buttons.SuspendLayout()
        Me.pnlTempButtons.SuspendLayout()
        Me.TabPageReceiver.SuspendLayout()
        Me.TabControlAntennasRX.SuspendLayout()
        Me.TabPageRx1Ant1.SuspendLayout()
        Me.TabPageRx1Ant2.SuspendLayout()
        Me.TabPageRx1Ant3.SuspendLayout()
        Me.TabControlRxVisualization.SuspendLayout()
        Me.TabPageSlideBars.SuspendLayout()
        Me.GroupBoxSlideBarsRx.SuspendLayout()
        Me.pnlRxLedsLevelsAnt1.SuspendLayout()
        Me.PanelR1L1Signal.SuspendLayout()
        Me.PanelR1L1Noise.SuspendLayout()
        Me.PanelR1L2Signal.SuspendLayout()
        Me.PanelR1L2Noise.SuspendLayout()
        Me.pnlDigitalValuesA1.SuspendLayout()
        Me.pnlRxLedsLevelsAnt2.SuspendLayout()
        Me.PanelR2L1Signal.SuspendLayout()
        Me.PanelR2L1Noise.SuspendLayout()
        Me.PanelR2L2Signal.SuspendLayout()
        Me.PanelR2L2Noise.SuspendLayout()
        Me.pnlDigitalValuesA2.SuspendLayout()
        Me.pnlRxLedsLevelsAnt3.SuspendLayout()
        Me.PanelR3L1Signal.SuspendLayout()
        Me.PanelR3L1Noise.SuspendLayout()
        Me.PanelR3L2Signal.SuspendLayout()
        Me.PanelR3L2Noise.SuspendLayout()
        Me.pnlDigitalValuesA3.SuspendLayout()
        Me.TabPageScope.SuspendLayout()
        Me.TabPageAlarms.SuspendLayout()
        Me.GroupBoxAlarmsSound.SuspendLayout()
        Me.GroupBoxRxAnt1Blinks.SuspendLayout()
        Me.GroupBoxRxAnt2Blinks.SuspendLayout()
        Me.GroupBoxRxAnt3Blinks.SuspendLayout()
        Me.TabPagePCounter.SuspendLayout()
        Me.GroupBoxPC1.SuspendLayout()
        Me.GroupBoxPC2.SuspendLayout()
        Me.pnlPCPicture.SuspendLayout()
        CType(Me.pctSystems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuSystem, Me.MenuTools})
        Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMain.Name = "MenuStripMain"
        Me.MenuStripMain.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStripMain.TabIndex = 0
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuConnect, Me.MenuDisconnect, Me.MenuOpenReport, Me.MenuSaveReport, Me.MenuExit})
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
        'MenuOpenReport
        '
        Me.MenuOpenReport.Name = "MenuOpenReport"
        Me.MenuOpenReport.Text = "Open report"
        '
        'MenuSaveReport
        '
        Me.MenuSaveReport.Name = "MenuSaveReport"
        Me.MenuSaveReport.Text = "Save report"
        '
        'MenuExit
        '
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Text = "Exit"
        '
        'MenuSystem
        '
        Me.MenuSystem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuOpenSystem, Me.MenuCloseSystem, Me.MenuRefresh, Me.MenuSaveParameters, Me.MenuResetParameters, Me.MenuCorridors, Me.MenuHistory})
        Me.MenuSystem.Name = "MenuSystem"
        Me.MenuSystem.Text = "System"
        '
        'MenuOpenSystem
        '
        Me.MenuOpenSystem.Name = "MenuOpenSystem"
        Me.MenuOpenSystem.Text = "Open"
        '
        'MenuCloseSystem
        '
        Me.MenuCloseSystem.Name = "MenuCloseSystem"
        Me.MenuCloseSystem.Text = "Close"
        '
        'MenuRefresh
        '
        Me.MenuRefresh.Name = "MenuRefresh"
        Me.MenuRefresh.Text = "Refresh"
        '
        'MenuSaveParameters
        '
        Me.MenuSaveParameters.Name = "MenuSaveParameters"
        Me.MenuSaveParameters.Text = "Save parameters"
        '
        'MenuResetParameters
        '
        Me.MenuResetParameters.Name = "MenuResetParameters"
        Me.MenuResetParameters.Text = "Reset parameters"
        '
        'MenuCorridors
        '
        Me.MenuCorridors.Name = "MenuCorridors"
        Me.MenuCorridors.Text = "Corridors"
        '
        'MenuHistory
        '
        Me.MenuHistory.Name = "MenuHistory"
        Me.MenuHistory.Text = "History"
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
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 678)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStripMain.TabIndex = 1
        '
        'StatusLabelCom
        '
        Me.StatusLabelCom.Name = "StatusLabelCom"
        Me.StatusLabelCom.Size = New System.Drawing.Size(16, 17)
        '
        'StatusLabelComText
        '
        Me.StatusLabelComText.Spring = True
        Me.StatusLabelComText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusLabelComText.Name = "StatusLabelComText"
        Me.StatusLabelComText.Size = New System.Drawing.Size(700, 17)
        '
        'ProgressBarMain
        '
        Me.ProgressBarMain.Maximum = 100
        Me.ProgressBarMain.Name = "ProgressBarMain"
        Me.ProgressBarMain.Size = New System.Drawing.Size(150, 16)
        '
        'ImageListChannels
        '
        Me.ImageListChannels.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListChannels.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListChannels.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListChannels.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListChannels.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListChannels.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListChannels.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListChannels.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'ImageListAntennas
        '
        Me.ImageListAntennas.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListAntennas.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListAntennas.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListAntennas.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListAntennas.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageListAntennas.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'pnlSearchSystems
        '
        Me.pnlSearchSystems.Controls.Add(Me.lblSearchSystems)
        Me.pnlSearchSystems.Controls.Add(Me.lblNumberSystemsFound)
        Me.pnlSearchSystems.Controls.Add(Me.ProgressBar1)
        Me.pnlSearchSystems.Controls.Add(Me.lblSeg)
        Me.pnlSearchSystems.Controls.Add(Me.bttOkWarning)
        Me.pnlSearchSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSearchSystems.Visible = False
        Me.pnlSearchSystems.Location = New System.Drawing.Point(340, 240)
        Me.pnlSearchSystems.Name = "pnlSearchSystems"
        Me.pnlSearchSystems.Size = New System.Drawing.Size(320, 150)
        Me.pnlSearchSystems.TabIndex = 2
        '
        'lblSearchSystems
        '
        Me.lblSearchSystems.Location = New System.Drawing.Point(10, 10)
        Me.lblSearchSystems.Name = "lblSearchSystems"
        Me.lblSearchSystems.Size = New System.Drawing.Size(298, 20)
        Me.lblSearchSystems.TabIndex = 0
        Me.lblSearchSystems.Text = "Searching systems"
        '
        'lblNumberSystemsFound
        '
        Me.lblNumberSystemsFound.Location = New System.Drawing.Point(10, 40)
        Me.lblNumberSystemsFound.Name = "lblNumberSystemsFound"
        Me.lblNumberSystemsFound.Size = New System.Drawing.Size(298, 20)
        Me.lblNumberSystemsFound.TabIndex = 1
        Me.lblNumberSystemsFound.Text = "0"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Maximum = 10
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 68)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(240, 20)
        Me.ProgressBar1.TabIndex = 2
        '
        'lblSeg
        '
        Me.lblSeg.Location = New System.Drawing.Point(258, 70)
        Me.lblSeg.Name = "lblSeg"
        Me.lblSeg.Size = New System.Drawing.Size(50, 20)
        Me.lblSeg.TabIndex = 3
        Me.lblSeg.Text = "10s"
        '
        'bttOkWarning
        '
        Me.bttOkWarning.Location = New System.Drawing.Point(120, 104)
        Me.bttOkWarning.Name = "bttOkWarning"
        Me.bttOkWarning.Size = New System.Drawing.Size(80, 26)
        Me.bttOkWarning.TabIndex = 4
        Me.bttOkWarning.Text = "OK"
        '
        'TabControlID
        '
        Me.TabControlID.Controls.Add(Me.TabPageID)
        Me.TabControlID.Enabled = False
        Me.TabControlID.SelectedIndex = 0
        Me.TabControlID.Location = New System.Drawing.Point(4, 28)
        Me.TabControlID.Name = "TabControlID"
        Me.TabControlID.Size = New System.Drawing.Size(232, 646)
        Me.TabControlID.TabIndex = 3
        '
        'TabPageID
        '
        Me.TabPageID.Controls.Add(Me.TreeViewChannels)
        Me.TabPageID.Controls.Add(Me.lblChannelsID)
        Me.TabPageID.Controls.Add(Me.TxtChannelsID)
        Me.TabPageID.Controls.Add(Me.lblChannelsSN)
        Me.TabPageID.Controls.Add(Me.TxtChannelsSN)
        Me.TabPageID.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageID.UseVisualStyleBackColor = True
        Me.TabPageID.Location = New System.Drawing.Point(4, 22)
        Me.TabPageID.Name = "TabPageID"
        Me.TabPageID.Size = New System.Drawing.Size(224, 620)
        Me.TabPageID.TabIndex = 0
        Me.TabPageID.Text = "Systems"
        '
        'TreeViewChannels
        '
        Me.TreeViewChannels.HideSelection = False
        Me.TreeViewChannels.ImageIndex = 0
        Me.TreeViewChannels.ImageList = Me.ImageListChannels
        Me.TreeViewChannels.SelectedImageIndex = 0
        Me.TreeViewChannels.Location = New System.Drawing.Point(3, 3)
        Me.TreeViewChannels.Name = "TreeViewChannels"
        Me.TreeViewChannels.Size = New System.Drawing.Size(218, 548)
        Me.TreeViewChannels.TabIndex = 0
        '
        'lblChannelsID
        '
        Me.lblChannelsID.Location = New System.Drawing.Point(3, 562)
        Me.lblChannelsID.Name = "lblChannelsID"
        Me.lblChannelsID.Size = New System.Drawing.Size(40, 20)
        Me.lblChannelsID.TabIndex = 1
        Me.lblChannelsID.Text = "ID:"
        '
        'TxtChannelsID
        '
        Me.TxtChannelsID.Location = New System.Drawing.Point(46, 559)
        Me.TxtChannelsID.Name = "TxtChannelsID"
        Me.TxtChannelsID.Size = New System.Drawing.Size(175, 20)
        Me.TxtChannelsID.TabIndex = 2
        '
        'lblChannelsSN
        '
        Me.lblChannelsSN.Location = New System.Drawing.Point(3, 590)
        Me.lblChannelsSN.Name = "lblChannelsSN"
        Me.lblChannelsSN.Size = New System.Drawing.Size(40, 20)
        Me.lblChannelsSN.TabIndex = 3
        Me.lblChannelsSN.Text = "SN:"
        '
        'TxtChannelsSN
        '
        Me.TxtChannelsSN.Location = New System.Drawing.Point(46, 587)
        Me.TxtChannelsSN.Name = "TxtChannelsSN"
        Me.TxtChannelsSN.Size = New System.Drawing.Size(175, 20)
        Me.TxtChannelsSN.TabIndex = 4
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.TabPageSystem)
        Me.TabControlMain.Controls.Add(Me.TabPageTransmitter)
        Me.TabControlMain.Controls.Add(Me.TabPageReceiver)
        Me.TabControlMain.Controls.Add(Me.TabPageAlarms)
        Me.TabControlMain.Controls.Add(Me.TabPagePCounter)
        Me.TabControlMain.Enabled = False
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Location = New System.Drawing.Point(240, 28)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.Size = New System.Drawing.Size(756, 646)
        Me.TabControlMain.TabIndex = 4
        '
        'TabPageSystem
        '
        Me.TabPageSystem.Controls.Add(Me.GroupBoxStatus)
        Me.TabPageSystem.Controls.Add(Me.GroupBoxClock)
        Me.TabPageSystem.Controls.Add(Me.GroupBoxTimes)
        Me.TabPageSystem.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSystem.UseVisualStyleBackColor = True
        Me.TabPageSystem.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSystem.Name = "TabPageSystem"
        Me.TabPageSystem.Size = New System.Drawing.Size(748, 620)
        Me.TabPageSystem.TabIndex = 0
        Me.TabPageSystem.Text = "System"
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.LblSerial)
        Me.GroupBoxStatus.Controls.Add(Me.lblTxtSerial)
        Me.GroupBoxStatus.Controls.Add(Me.LblHardLevel)
        Me.GroupBoxStatus.Controls.Add(Me.lblTxtHardLevel)
        Me.GroupBoxStatus.Controls.Add(Me.LblSoftLevel)
        Me.GroupBoxStatus.Controls.Add(Me.lblTxtSoftLevel)
        Me.GroupBoxStatus.Controls.Add(Me.chkMaster)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(260, 130)
        Me.GroupBoxStatus.TabIndex = 0
        Me.GroupBoxStatus.Text = "Status"
        '
        'LblSerial
        '
        Me.LblSerial.Location = New System.Drawing.Point(10, 22)
        Me.LblSerial.Name = "LblSerial"
        Me.LblSerial.Size = New System.Drawing.Size(110, 20)
        Me.LblSerial.TabIndex = 0
        Me.LblSerial.Text = "Serial:"
        '
        'lblTxtSerial
        '
        Me.lblTxtSerial.Location = New System.Drawing.Point(124, 22)
        Me.lblTxtSerial.Name = "lblTxtSerial"
        Me.lblTxtSerial.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtSerial.TabIndex = 1
        Me.lblTxtSerial.Text = ""
        '
        'LblHardLevel
        '
        Me.LblHardLevel.Location = New System.Drawing.Point(10, 46)
        Me.LblHardLevel.Name = "LblHardLevel"
        Me.LblHardLevel.Size = New System.Drawing.Size(110, 20)
        Me.LblHardLevel.TabIndex = 2
        Me.LblHardLevel.Text = "Hardware level:"
        '
        'lblTxtHardLevel
        '
        Me.lblTxtHardLevel.Location = New System.Drawing.Point(124, 46)
        Me.lblTxtHardLevel.Name = "lblTxtHardLevel"
        Me.lblTxtHardLevel.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtHardLevel.TabIndex = 3
        Me.lblTxtHardLevel.Text = ""
        '
        'LblSoftLevel
        '
        Me.LblSoftLevel.Location = New System.Drawing.Point(10, 70)
        Me.LblSoftLevel.Name = "LblSoftLevel"
        Me.LblSoftLevel.Size = New System.Drawing.Size(110, 20)
        Me.LblSoftLevel.TabIndex = 4
        Me.LblSoftLevel.Text = "Software level:"
        '
        'lblTxtSoftLevel
        '
        Me.lblTxtSoftLevel.Location = New System.Drawing.Point(124, 70)
        Me.lblTxtSoftLevel.Name = "lblTxtSoftLevel"
        Me.lblTxtSoftLevel.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtSoftLevel.TabIndex = 5
        Me.lblTxtSoftLevel.Text = ""
        '
        'chkMaster
        '
        Me.chkMaster.UseVisualStyleBackColor = True
        Me.chkMaster.Location = New System.Drawing.Point(10, 96)
        Me.chkMaster.Name = "chkMaster"
        Me.chkMaster.Size = New System.Drawing.Size(200, 24)
        Me.chkMaster.TabIndex = 6
        Me.chkMaster.Text = "Master"
        '
        'GroupBoxClock
        '
        Me.GroupBoxClock.Controls.Add(Me.lblDate)
        Me.GroupBoxClock.Controls.Add(Me.pickerDate)
        Me.GroupBoxClock.Controls.Add(Me.lblTime)
        Me.GroupBoxClock.Controls.Add(Me.pickerTime)
        Me.GroupBoxClock.Location = New System.Drawing.Point(8, 146)
        Me.GroupBoxClock.Name = "GroupBoxClock"
        Me.GroupBoxClock.Size = New System.Drawing.Size(260, 84)
        Me.GroupBoxClock.TabIndex = 1
        Me.GroupBoxClock.Text = "Clock"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(10, 24)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(60, 20)
        Me.lblDate.TabIndex = 0
        Me.lblDate.Text = "Date:"
        '
        'pickerDate
        '
        Me.pickerDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.pickerDate.Location = New System.Drawing.Point(76, 20)
        Me.pickerDate.Name = "pickerDate"
        Me.pickerDate.Size = New System.Drawing.Size(170, 20)
        Me.pickerDate.TabIndex = 1
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(10, 52)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(60, 20)
        Me.lblTime.TabIndex = 2
        Me.lblTime.Text = "Time:"
        '
        'pickerTime
        '
        Me.pickerTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.pickerTime.ShowUpDown = True
        Me.pickerTime.Location = New System.Drawing.Point(76, 48)
        Me.pickerTime.Name = "pickerTime"
        Me.pickerTime.Size = New System.Drawing.Size(170, 20)
        Me.pickerTime.TabIndex = 3
        '
        'GroupBoxTimes
        '
        Me.GroupBoxTimes.Controls.Add(Me.lblAnt1)
        Me.GroupBoxTimes.Controls.Add(Me.lblAnt2)
        Me.GroupBoxTimes.Controls.Add(Me.lblAnt3)
        Me.GroupBoxTimes.Controls.Add(Me.lblAlarmsHour)
        Me.GroupBoxTimes.Controls.Add(Me.lblAlarmsDay)
        Me.GroupBoxTimes.Controls.Add(Me.lblTxtAlarmsHourAnt1)
        Me.GroupBoxTimes.Controls.Add(Me.lblTxtAlarmsDayAnt1)
        Me.GroupBoxTimes.Controls.Add(Me.lblTxtAlarmsHourAnt2)
        Me.GroupBoxTimes.Controls.Add(Me.lblTxtAlarmsDayAnt2)
        Me.GroupBoxTimes.Controls.Add(Me.lblTxtAlarmsHourAnt3)
        Me.GroupBoxTimes.Controls.Add(Me.lblTxtAlarmsDayAnt3)
        Me.GroupBoxTimes.Controls.Add(Me.lblTotalHourNearTagAlarms)
        Me.GroupBoxTimes.Controls.Add(Me.lblTxtTotalHourNearTagAlarms)
        Me.GroupBoxTimes.Location = New System.Drawing.Point(276, 8)
        Me.GroupBoxTimes.Name = "GroupBoxTimes"
        Me.GroupBoxTimes.Size = New System.Drawing.Size(360, 130)
        Me.GroupBoxTimes.TabIndex = 2
        Me.GroupBoxTimes.Text = "Alarms"
        '
        'lblAnt1
        '
        Me.lblAnt1.Location = New System.Drawing.Point(130, 20)
        Me.lblAnt1.Name = "lblAnt1"
        Me.lblAnt1.Size = New System.Drawing.Size(70, 20)
        Me.lblAnt1.TabIndex = 0
        Me.lblAnt1.Text = "Antenna 1"
        '
        'lblAnt2
        '
        Me.lblAnt2.Location = New System.Drawing.Point(205, 20)
        Me.lblAnt2.Name = "lblAnt2"
        Me.lblAnt2.Size = New System.Drawing.Size(70, 20)
        Me.lblAnt2.TabIndex = 1
        Me.lblAnt2.Text = "Antenna 2"
        '
        'lblAnt3
        '
        Me.lblAnt3.Location = New System.Drawing.Point(280, 20)
        Me.lblAnt3.Name = "lblAnt3"
        Me.lblAnt3.Size = New System.Drawing.Size(70, 20)
        Me.lblAnt3.TabIndex = 2
        Me.lblAnt3.Text = "Antenna 3"
        '
        'lblAlarmsHour
        '
        Me.lblAlarmsHour.Location = New System.Drawing.Point(10, 44)
        Me.lblAlarmsHour.Name = "lblAlarmsHour"
        Me.lblAlarmsHour.Size = New System.Drawing.Size(115, 20)
        Me.lblAlarmsHour.TabIndex = 3
        Me.lblAlarmsHour.Text = "Hour"
        '
        'lblAlarmsDay
        '
        Me.lblAlarmsDay.Location = New System.Drawing.Point(10, 68)
        Me.lblAlarmsDay.Name = "lblAlarmsDay"
        Me.lblAlarmsDay.Size = New System.Drawing.Size(115, 20)
        Me.lblAlarmsDay.TabIndex = 4
        Me.lblAlarmsDay.Text = "Day"
        '
        'lblTxtAlarmsHourAnt1
        '
        Me.lblTxtAlarmsHourAnt1.Location = New System.Drawing.Point(130, 44)
        Me.lblTxtAlarmsHourAnt1.Name = "lblTxtAlarmsHourAnt1"
        Me.lblTxtAlarmsHourAnt1.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtAlarmsHourAnt1.TabIndex = 5
        Me.lblTxtAlarmsHourAnt1.Text = ""
        '
        'lblTxtAlarmsDayAnt1
        '
        Me.lblTxtAlarmsDayAnt1.Location = New System.Drawing.Point(130, 68)
        Me.lblTxtAlarmsDayAnt1.Name = "lblTxtAlarmsDayAnt1"
        Me.lblTxtAlarmsDayAnt1.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtAlarmsDayAnt1.TabIndex = 6
        Me.lblTxtAlarmsDayAnt1.Text = ""
        '
        'lblTxtAlarmsHourAnt2
        '
        Me.lblTxtAlarmsHourAnt2.Location = New System.Drawing.Point(205, 44)
        Me.lblTxtAlarmsHourAnt2.Name = "lblTxtAlarmsHourAnt2"
        Me.lblTxtAlarmsHourAnt2.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtAlarmsHourAnt2.TabIndex = 7
        Me.lblTxtAlarmsHourAnt2.Text = ""
        '
        'lblTxtAlarmsDayAnt2
        '
        Me.lblTxtAlarmsDayAnt2.Location = New System.Drawing.Point(205, 68)
        Me.lblTxtAlarmsDayAnt2.Name = "lblTxtAlarmsDayAnt2"
        Me.lblTxtAlarmsDayAnt2.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtAlarmsDayAnt2.TabIndex = 8
        Me.lblTxtAlarmsDayAnt2.Text = ""
        '
        'lblTxtAlarmsHourAnt3
        '
        Me.lblTxtAlarmsHourAnt3.Location = New System.Drawing.Point(280, 44)
        Me.lblTxtAlarmsHourAnt3.Name = "lblTxtAlarmsHourAnt3"
        Me.lblTxtAlarmsHourAnt3.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtAlarmsHourAnt3.TabIndex = 9
        Me.lblTxtAlarmsHourAnt3.Text = ""
        '
        'lblTxtAlarmsDayAnt3
        '
        Me.lblTxtAlarmsDayAnt3.Location = New System.Drawing.Point(280, 68)
        Me.lblTxtAlarmsDayAnt3.Name = "lblTxtAlarmsDayAnt3"
        Me.lblTxtAlarmsDayAnt3.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtAlarmsDayAnt3.TabIndex = 10
        Me.lblTxtAlarmsDayAnt3.Text = ""
        '
        'lblTotalHourNearTagAlarms
        '
        Me.lblTotalHourNearTagAlarms.Location = New System.Drawing.Point(10, 96)
        Me.lblTotalHourNearTagAlarms.Name = "lblTotalHourNearTagAlarms"
        Me.lblTotalHourNearTagAlarms.Size = New System.Drawing.Size(115, 20)
        Me.lblTotalHourNearTagAlarms.TabIndex = 11
        Me.lblTotalHourNearTagAlarms.Text = "Near tag"
        '
        'lblTxtTotalHourNearTagAlarms
        '
        Me.lblTxtTotalHourNearTagAlarms.Location = New System.Drawing.Point(130, 96)
        Me.lblTxtTotalHourNearTagAlarms.Name = "lblTxtTotalHourNearTagAlarms"
        Me.lblTxtTotalHourNearTagAlarms.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtTotalHourNearTagAlarms.TabIndex = 12
        Me.lblTxtTotalHourNearTagAlarms.Text = ""
        '
        'TabPageTransmitter
        '
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxScopeDiscovery)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxVoltagesTemp)
        Me.TabPageTransmitter.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTransmitter.UseVisualStyleBackColor = True
        Me.TabPageTransmitter.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTransmitter.Name = "TabPageTransmitter"
        Me.TabPageTransmitter.Size = New System.Drawing.Size(748, 620)
        Me.TabPageTransmitter.TabIndex = 1
        Me.TabPageTransmitter.Text = "Transmitter"
        '
        'GroupBoxScopeDiscovery
        '
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.bttDiscovery)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.Line0ms)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.Line5ms)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.Line10ms)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.Line15ms)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscoverySystem)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYP6)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYP5)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYP4)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYP3)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYP2)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYP1)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYP0)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYN1)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYN2)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYN3)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYN4)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYN5)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblDiscYN6)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.optLinear)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.optGraphical)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblColorSystemTx)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblSystemTxBlocks)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblColorOtherSystems)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblOtherSystemsTxBlocks)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblColorNoise)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.lblSystemNoise)
        Me.GroupBoxScopeDiscovery.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxScopeDiscovery.Name = "GroupBoxScopeDiscovery"
        Me.GroupBoxScopeDiscovery.Size = New System.Drawing.Size(470, 340)
        Me.GroupBoxScopeDiscovery.TabIndex = 0
        Me.GroupBoxScopeDiscovery.Text = "Discovery"
        '
        'bttDiscovery
        '
        Me.bttDiscovery.UseVisualStyleBackColor = True
        Me.bttDiscovery.Location = New System.Drawing.Point(10, 20)
        Me.bttDiscovery.Name = "bttDiscovery"
        Me.bttDiscovery.Size = New System.Drawing.Size(110, 26)
        Me.bttDiscovery.TabIndex = 0
        Me.bttDiscovery.Text = "Discovery"
        '
        'Line0ms
        '
        Me.Line0ms.BackColor = System.Drawing.Color.Gray
        Me.Line0ms.Location = New System.Drawing.Point(60, 61)
        Me.Line0ms.Name = "Line0ms"
        Me.Line0ms.Size = New System.Drawing.Size(1, 241)
        Me.Line0ms.TabIndex = 1
        '
        'Line5ms
        '
        Me.Line5ms.BackColor = System.Drawing.Color.Gray
        Me.Line5ms.Location = New System.Drawing.Point(156, 61)
        Me.Line5ms.Name = "Line5ms"
        Me.Line5ms.Size = New System.Drawing.Size(1, 241)
        Me.Line5ms.TabIndex = 2
        '
        'Line10ms
        '
        Me.Line10ms.BackColor = System.Drawing.Color.Gray
        Me.Line10ms.Location = New System.Drawing.Point(252, 61)
        Me.Line10ms.Name = "Line10ms"
        Me.Line10ms.Size = New System.Drawing.Size(1, 241)
        Me.Line10ms.TabIndex = 3
        '
        'Line15ms
        '
        Me.Line15ms.BackColor = System.Drawing.Color.Gray
        Me.Line15ms.Location = New System.Drawing.Point(348, 61)
        Me.Line15ms.Name = "Line15ms"
        Me.Line15ms.Size = New System.Drawing.Size(1, 241)
        Me.Line15ms.TabIndex = 4
        '
        'lblDiscoverySystem
        '
        Me.lblDiscoverySystem.BackColor = System.Drawing.Color.Black
        Me.lblDiscoverySystem.Location = New System.Drawing.Point(60, 61)
        Me.lblDiscoverySystem.Name = "lblDiscoverySystem"
        Me.lblDiscoverySystem.Size = New System.Drawing.Size(384, 241)
        Me.lblDiscoverySystem.TabIndex = 5
        '
        'lblDiscYP6
        '
        Me.lblDiscYP6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP6.Location = New System.Drawing.Point(8, 54)
        Me.lblDiscYP6.Name = "lblDiscYP6"
        Me.lblDiscYP6.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYP6.TabIndex = 6
        Me.lblDiscYP6.Text = ""
        '
        'lblDiscYP5
        '
        Me.lblDiscYP5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP5.Location = New System.Drawing.Point(8, 74)
        Me.lblDiscYP5.Name = "lblDiscYP5"
        Me.lblDiscYP5.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYP5.TabIndex = 7
        Me.lblDiscYP5.Text = ""
        '
        'lblDiscYP4
        '
        Me.lblDiscYP4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP4.Location = New System.Drawing.Point(8, 94)
        Me.lblDiscYP4.Name = "lblDiscYP4"
        Me.lblDiscYP4.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYP4.TabIndex = 8
        Me.lblDiscYP4.Text = ""
        '
        'lblDiscYP3
        '
        Me.lblDiscYP3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP3.Location = New System.Drawing.Point(8, 114)
        Me.lblDiscYP3.Name = "lblDiscYP3"
        Me.lblDiscYP3.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYP3.TabIndex = 9
        Me.lblDiscYP3.Text = ""
        '
        'lblDiscYP2
        '
        Me.lblDiscYP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP2.Location = New System.Drawing.Point(8, 134)
        Me.lblDiscYP2.Name = "lblDiscYP2"
        Me.lblDiscYP2.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYP2.TabIndex = 10
        Me.lblDiscYP2.Text = ""
        '
        'lblDiscYP1
        '
        Me.lblDiscYP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP1.Location = New System.Drawing.Point(8, 154)
        Me.lblDiscYP1.Name = "lblDiscYP1"
        Me.lblDiscYP1.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYP1.TabIndex = 11
        Me.lblDiscYP1.Text = ""
        '
        'lblDiscYP0
        '
        Me.lblDiscYP0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP0.Location = New System.Drawing.Point(8, 174)
        Me.lblDiscYP0.Name = "lblDiscYP0"
        Me.lblDiscYP0.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYP0.TabIndex = 12
        Me.lblDiscYP0.Text = "0"
        '
        'lblDiscYN1
        '
        Me.lblDiscYN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN1.Location = New System.Drawing.Point(8, 194)
        Me.lblDiscYN1.Name = "lblDiscYN1"
        Me.lblDiscYN1.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYN1.TabIndex = 13
        Me.lblDiscYN1.Text = ""
        '
        'lblDiscYN2
        '
        Me.lblDiscYN2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN2.Location = New System.Drawing.Point(8, 214)
        Me.lblDiscYN2.Name = "lblDiscYN2"
        Me.lblDiscYN2.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYN2.TabIndex = 14
        Me.lblDiscYN2.Text = ""
        '
        'lblDiscYN3
        '
        Me.lblDiscYN3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN3.Location = New System.Drawing.Point(8, 234)
        Me.lblDiscYN3.Name = "lblDiscYN3"
        Me.lblDiscYN3.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYN3.TabIndex = 15
        Me.lblDiscYN3.Text = ""
        '
        'lblDiscYN4
        '
        Me.lblDiscYN4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN4.Location = New System.Drawing.Point(8, 254)
        Me.lblDiscYN4.Name = "lblDiscYN4"
        Me.lblDiscYN4.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYN4.TabIndex = 16
        Me.lblDiscYN4.Text = ""
        '
        'lblDiscYN5
        '
        Me.lblDiscYN5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN5.Location = New System.Drawing.Point(8, 274)
        Me.lblDiscYN5.Name = "lblDiscYN5"
        Me.lblDiscYN5.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYN5.TabIndex = 17
        Me.lblDiscYN5.Text = ""
        '
        'lblDiscYN6
        '
        Me.lblDiscYN6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN6.Location = New System.Drawing.Point(8, 294)
        Me.lblDiscYN6.Name = "lblDiscYN6"
        Me.lblDiscYN6.Size = New System.Drawing.Size(48, 14)
        Me.lblDiscYN6.TabIndex = 18
        Me.lblDiscYN6.Text = ""
        '
        'optLinear
        '
        Me.optLinear.Text = "Linear"
        Me.optLinear.Location = New System.Drawing.Point(128, 24)
        Me.optLinear.Name = "optLinear"
        Me.optLinear.Size = New System.Drawing.Size(64, 20)
        Me.optLinear.TabIndex = 19
        '
        'optGraphical
        '
        Me.optGraphical.Text = "Graphical"
        Me.optGraphical.Checked = True
        Me.optGraphical.Location = New System.Drawing.Point(194, 24)
        Me.optGraphical.Name = "optGraphical"
        Me.optGraphical.Size = New System.Drawing.Size(80, 20)
        Me.optGraphical.TabIndex = 20
        '
        'lblColorSystemTx
        '
        Me.lblColorSystemTx.BackColor = System.Drawing.Color.Lime
        Me.lblColorSystemTx.Location = New System.Drawing.Point(280, 29)
        Me.lblColorSystemTx.Name = "lblColorSystemTx"
        Me.lblColorSystemTx.Size = New System.Drawing.Size(10, 10)
        Me.lblColorSystemTx.TabIndex = 21
        '
        'lblSystemTxBlocks
        '
        Me.lblSystemTxBlocks.Text = "System"
        Me.lblSystemTxBlocks.Location = New System.Drawing.Point(292, 26)
        Me.lblSystemTxBlocks.Name = "lblSystemTxBlocks"
        Me.lblSystemTxBlocks.Size = New System.Drawing.Size(52, 16)
        Me.lblSystemTxBlocks.TabIndex = 22
        '
        'lblColorOtherSystems
        '
        Me.lblColorOtherSystems.BackColor = System.Drawing.Color.Red
        Me.lblColorOtherSystems.Location = New System.Drawing.Point(346, 29)
        Me.lblColorOtherSystems.Name = "lblColorOtherSystems"
        Me.lblColorOtherSystems.Size = New System.Drawing.Size(10, 10)
        Me.lblColorOtherSystems.TabIndex = 23
        '
        'lblOtherSystemsTxBlocks
        '
        Me.lblOtherSystemsTxBlocks.Text = "Others"
        Me.lblOtherSystemsTxBlocks.Location = New System.Drawing.Point(358, 26)
        Me.lblOtherSystemsTxBlocks.Name = "lblOtherSystemsTxBlocks"
        Me.lblOtherSystemsTxBlocks.Size = New System.Drawing.Size(46, 16)
        Me.lblOtherSystemsTxBlocks.TabIndex = 24
        '
        'lblColorNoise
        '
        Me.lblColorNoise.BackColor = System.Drawing.Color.Yellow
        Me.lblColorNoise.Location = New System.Drawing.Point(406, 29)
        Me.lblColorNoise.Name = "lblColorNoise"
        Me.lblColorNoise.Size = New System.Drawing.Size(10, 10)
        Me.lblColorNoise.TabIndex = 25
        '
        'lblSystemNoise
        '
        Me.lblSystemNoise.Text = "Noise"
        Me.lblSystemNoise.Location = New System.Drawing.Point(418, 26)
        Me.lblSystemNoise.Name = "lblSystemNoise"
        Me.lblSystemNoise.Size = New System.Drawing.Size(46, 16)
        Me.lblSystemNoise.TabIndex = 26
        '
        'GroupBoxVoltagesTemp
        '
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblVoltageLoop1)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.pnlV1Buttons)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblVL1)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblVoltageLoop2)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.pnlV2Buttons)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblVL2)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblTemperature)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.pnlTempButtons)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblTemp)
        Me.GroupBoxVoltagesTemp.Location = New System.Drawing.Point(486, 8)
        Me.GroupBoxVoltagesTemp.Name = "GroupBoxVoltagesTemp"
        Me.GroupBoxVoltagesTemp.Size = New System.Drawing.Size(250, 340)
        Me.GroupBoxVoltagesTemp.TabIndex = 1
        Me.GroupBoxVoltagesTemp.Text = "Voltages and temperature"
        '
        'lblVoltageLoop1
        '
        Me.lblVoltageLoop1.Location = New System.Drawing.Point(14, 20)
        Me.lblVoltageLoop1.Name = "lblVoltageLoop1"
        Me.lblVoltageLoop1.Size = New System.Drawing.Size(60, 16)
        Me.lblVoltageLoop1.TabIndex = 0
        Me.lblVoltageLoop1.Text = "VL1"
        '
        'pnlV1Buttons
        '
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_0)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_1)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_2)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_3)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_4)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_5)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_6)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_7)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_8)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_9)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_10)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_11)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_12)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_13)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_14)
        Me.pnlV1Buttons.Controls.Add(Me.btt_V1_15)
        Me.pnlV1Buttons.Location = New System.Drawing.Point(14, 40)
        Me.pnlV1Buttons.Name = "pnlV1Buttons"
        Me.pnlV1Buttons.Size = New System.Drawing.Size(60, 226)
        Me.pnlV1Buttons.TabIndex = 1
        '
        'btt_V1_0
        '
        Me.btt_V1_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_0.UseVisualStyleBackColor = False
        Me.btt_V1_0.Location = New System.Drawing.Point(8, 210)
        Me.btt_V1_0.Name = "btt_V1_0"
        Me.btt_V1_0.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_0.TabIndex = 0
        '
        'btt_V1_1
        '
        Me.btt_V1_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_1.UseVisualStyleBackColor = False
        Me.btt_V1_1.Location = New System.Drawing.Point(8, 196)
        Me.btt_V1_1.Name = "btt_V1_1"
        Me.btt_V1_1.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_1.TabIndex = 1
        '
        'btt_V1_2
        '
        Me.btt_V1_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_2.UseVisualStyleBackColor = False
        Me.btt_V1_2.Location = New System.Drawing.Point(8, 182)
        Me.btt_V1_2.Name = "btt_V1_2"
        Me.btt_V1_2.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_2.TabIndex = 2
        '
        'btt_V1_3
        '
        Me.btt_V1_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_3.UseVisualStyleBackColor = False
        Me.btt_V1_3.Location = New System.Drawing.Point(8, 168)
        Me.btt_V1_3.Name = "btt_V1_3"
        Me.btt_V1_3.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_3.TabIndex = 3
        '
        'btt_V1_4
        '
        Me.btt_V1_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_4.UseVisualStyleBackColor = False
        Me.btt_V1_4.Location = New System.Drawing.Point(8, 154)
        Me.btt_V1_4.Name = "btt_V1_4"
        Me.btt_V1_4.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_4.TabIndex = 4
        '
        'btt_V1_5
        '
        Me.btt_V1_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_5.UseVisualStyleBackColor = False
        Me.btt_V1_5.Location = New System.Drawing.Point(8, 140)
        Me.btt_V1_5.Name = "btt_V1_5"
        Me.btt_V1_5.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_5.TabIndex = 5
        '
        'btt_V1_6
        '
        Me.btt_V1_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_6.UseVisualStyleBackColor = False
        Me.btt_V1_6.Location = New System.Drawing.Point(8, 126)
        Me.btt_V1_6.Name = "btt_V1_6"
        Me.btt_V1_6.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_6.TabIndex = 6
        '
        'btt_V1_7
        '
        Me.btt_V1_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_7.UseVisualStyleBackColor = False
        Me.btt_V1_7.Location = New System.Drawing.Point(8, 112)
        Me.btt_V1_7.Name = "btt_V1_7"
        Me.btt_V1_7.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_7.TabIndex = 7
        '
        'btt_V1_8
        '
        Me.btt_V1_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_8.UseVisualStyleBackColor = False
        Me.btt_V1_8.Location = New System.Drawing.Point(8, 98)
        Me.btt_V1_8.Name = "btt_V1_8"
        Me.btt_V1_8.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_8.TabIndex = 8
        '
        'btt_V1_9
        '
        Me.btt_V1_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_9.UseVisualStyleBackColor = False
        Me.btt_V1_9.Location = New System.Drawing.Point(8, 84)
        Me.btt_V1_9.Name = "btt_V1_9"
        Me.btt_V1_9.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_9.TabIndex = 9
        '
        'btt_V1_10
        '
        Me.btt_V1_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_10.UseVisualStyleBackColor = False
        Me.btt_V1_10.Location = New System.Drawing.Point(8, 70)
        Me.btt_V1_10.Name = "btt_V1_10"
        Me.btt_V1_10.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_10.TabIndex = 10
        '
        'btt_V1_11
        '
        Me.btt_V1_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_11.UseVisualStyleBackColor = False
        Me.btt_V1_11.Location = New System.Drawing.Point(8, 56)
        Me.btt_V1_11.Name = "btt_V1_11"
        Me.btt_V1_11.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_11.TabIndex = 11
        '
        'btt_V1_12
        '
        Me.btt_V1_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_12.UseVisualStyleBackColor = False
        Me.btt_V1_12.Location = New System.Drawing.Point(8, 42)
        Me.btt_V1_12.Name = "btt_V1_12"
        Me.btt_V1_12.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_12.TabIndex = 12
        '
        'btt_V1_13
        '
        Me.btt_V1_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_13.UseVisualStyleBackColor = False
        Me.btt_V1_13.Location = New System.Drawing.Point(8, 28)
        Me.btt_V1_13.Name = "btt_V1_13"
        Me.btt_V1_13.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_13.TabIndex = 13
        '
        'btt_V1_14
        '
        Me.btt_V1_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_14.UseVisualStyleBackColor = False
        Me.btt_V1_14.Location = New System.Drawing.Point(8, 14)
        Me.btt_V1_14.Name = "btt_V1_14"
        Me.btt_V1_14.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_14.TabIndex = 14
        '
        'btt_V1_15
        '
        Me.btt_V1_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_15.UseVisualStyleBackColor = False
        Me.btt_V1_15.Location = New System.Drawing.Point(8, 0)
        Me.btt_V1_15.Name = "btt_V1_15"
        Me.btt_V1_15.Size = New System.Drawing.Size(44, 12)
        Me.btt_V1_15.TabIndex = 15
        '
        'lblVL1
        '
        Me.lblVL1.Location = New System.Drawing.Point(14, 272)
        Me.lblVL1.Name = "lblVL1"
        Me.lblVL1.Size = New System.Drawing.Size(60, 20)
        Me.lblVL1.TabIndex = 2
        Me.lblVL1.Text = ""
        '
        'lblVoltageLoop2
        '
        Me.lblVoltageLoop2.Location = New System.Drawing.Point(94, 20)
        Me.lblVoltageLoop2.Name = "lblVoltageLoop2"
        Me.lblVoltageLoop2.Size = New System.Drawing.Size(60, 16)
        Me.lblVoltageLoop2.TabIndex = 3
        Me.lblVoltageLoop2.Text = "VL2"
        '
        'pnlV2Buttons
        '
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_0)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_1)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_2)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_3)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_4)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_5)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_6)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_7)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_8)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_9)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_10)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_11)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_12)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_13)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_14)
        Me.pnlV2Buttons.Controls.Add(Me.btt_V2_15)
        Me.pnlV2Buttons.Location = New System.Drawing.Point(94, 40)
        Me.pnlV2Buttons.Name = "pnlV2Buttons"
        Me.pnlV2Buttons.Size = New System.Drawing.Size(60, 226)
        Me.pnlV2Buttons.TabIndex = 4
        '
        'btt_V2_0
        '
        Me.btt_V2_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_0.UseVisualStyleBackColor = False
        Me.btt_V2_0.Location = New System.Drawing.Point(8, 210)
        Me.btt_V2_0.Name = "btt_V2_0"
        Me.btt_V2_0.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_0.TabIndex = 0
        '
        'btt_V2_1
        '
        Me.btt_V2_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_1.UseVisualStyleBackColor = False
        Me.btt_V2_1.Location = New System.Drawing.Point(8, 196)
        Me.btt_V2_1.Name = "btt_V2_1"
        Me.btt_V2_1.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_1.TabIndex = 1
        '
        'btt_V2_2
        '
        Me.btt_V2_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_2.UseVisualStyleBackColor = False
        Me.btt_V2_2.Location = New System.Drawing.Point(8, 182)
        Me.btt_V2_2.Name = "btt_V2_2"
        Me.btt_V2_2.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_2.TabIndex = 2
        '
        'btt_V2_3
        '
        Me.btt_V2_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_3.UseVisualStyleBackColor = False
        Me.btt_V2_3.Location = New System.Drawing.Point(8, 168)
        Me.btt_V2_3.Name = "btt_V2_3"
        Me.btt_V2_3.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_3.TabIndex = 3
        '
        'btt_V2_4
        '
        Me.btt_V2_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_4.UseVisualStyleBackColor = False
        Me.btt_V2_4.Location = New System.Drawing.Point(8, 154)
        Me.btt_V2_4.Name = "btt_V2_4"
        Me.btt_V2_4.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_4.TabIndex = 4
        '
        'btt_V2_5
        '
        Me.btt_V2_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_5.UseVisualStyleBackColor = False
        Me.btt_V2_5.Location = New System.Drawing.Point(8, 140)
        Me.btt_V2_5.Name = "btt_V2_5"
        Me.btt_V2_5.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_5.TabIndex = 5
        '
        'btt_V2_6
        '
        Me.btt_V2_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_6.UseVisualStyleBackColor = False
        Me.btt_V2_6.Location = New System.Drawing.Point(8, 126)
        Me.btt_V2_6.Name = "btt_V2_6"
        Me.btt_V2_6.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_6.TabIndex = 6
        '
        'btt_V2_7
        '
        Me.btt_V2_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_7.UseVisualStyleBackColor = False
        Me.btt_V2_7.Location = New System.Drawing.Point(8, 112)
        Me.btt_V2_7.Name = "btt_V2_7"
        Me.btt_V2_7.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_7.TabIndex = 7
        '
        'btt_V2_8
        '
        Me.btt_V2_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_8.UseVisualStyleBackColor = False
        Me.btt_V2_8.Location = New System.Drawing.Point(8, 98)
        Me.btt_V2_8.Name = "btt_V2_8"
        Me.btt_V2_8.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_8.TabIndex = 8
        '
        'btt_V2_9
        '
        Me.btt_V2_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_9.UseVisualStyleBackColor = False
        Me.btt_V2_9.Location = New System.Drawing.Point(8, 84)
        Me.btt_V2_9.Name = "btt_V2_9"
        Me.btt_V2_9.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_9.TabIndex = 9
        '
        'btt_V2_10
        '
        Me.btt_V2_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_10.UseVisualStyleBackColor = False
        Me.btt_V2_10.Location = New System.Drawing.Point(8, 70)
        Me.btt_V2_10.Name = "btt_V2_10"
        Me.btt_V2_10.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_10.TabIndex = 10
        '
        'btt_V2_11
        '
        Me.btt_V2_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_11.UseVisualStyleBackColor = False
        Me.btt_V2_11.Location = New System.Drawing.Point(8, 56)
        Me.btt_V2_11.Name = "btt_V2_11"
        Me.btt_V2_11.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_11.TabIndex = 11
        '
        'btt_V2_12
        '
        Me.btt_V2_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_12.UseVisualStyleBackColor = False
        Me.btt_V2_12.Location = New System.Drawing.Point(8, 42)
        Me.btt_V2_12.Name = "btt_V2_12"
        Me.btt_V2_12.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_12.TabIndex = 12
        '
        'btt_V2_13
        '
        Me.btt_V2_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_13.UseVisualStyleBackColor = False
        Me.btt_V2_13.Location = New System.Drawing.Point(8, 28)
        Me.btt_V2_13.Name = "btt_V2_13"
        Me.btt_V2_13.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_13.TabIndex = 13
        '
        'btt_V2_14
        '
        Me.btt_V2_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_14.UseVisualStyleBackColor = False
        Me.btt_V2_14.Location = New System.Drawing.Point(8, 14)
        Me.btt_V2_14.Name = "btt_V2_14"
        Me.btt_V2_14.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_14.TabIndex = 14
        '
        'btt_V2_15
        '
        Me.btt_V2_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_15.UseVisualStyleBackColor = False
        Me.btt_V2_15.Location = New System.Drawing.Point(8, 0)
        Me.btt_V2_15.Name = "btt_V2_15"
        Me.btt_V2_15.Size = New System.Drawing.Size(44, 12)
        Me.btt_V2_15.TabIndex = 15
        '
        'lblVL2
        '
        Me.lblVL2.Location = New System.Drawing.Point(94, 272)
        Me.lblVL2.Name = "lblVL2"
        Me.lblVL2.Size = New System.Drawing.Size(60, 20)
        Me.lblVL2.TabIndex = 5
        Me.lblVL2.Text = ""
        '
        'lblTemperature
        '
        Me.lblTemperature.Location = New System.Drawing.Point(174, 20)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(60, 16)
        Me.lblTemperature.TabIndex = 6
        Me.lblTemperature.Text = "ºC"
        '
        'pnlTempButtons
        '
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_0)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_1)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_2)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_3)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_4)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_5)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_6)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_7)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_8)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_9)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_10)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_11)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_12)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_13)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_14)
        Me.pnlTempButtons.Controls.Add(Me.btt_Temp_15)
        Me.pnlTempButtons.Location = New System.Drawing.Point(174, 40)
        Me.pnlTempButtons.Name = "pnlTempButtons"
        Me.pnlTempButtons.Size = New System.Drawing.Size(60, 226)
        Me.pnlTempButtons.TabIndex = 7
        '
        'btt_Temp_0
        '
        Me.btt_Temp_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_0.UseVisualStyleBackColor = False
        Me.btt_Temp_0.Location = New System.Drawing.Point(8, 210)
        Me.btt_Temp_0.Name = "btt_Temp_0"
        Me.btt_Temp_0.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_0.TabIndex = 0
        '
        'btt_Temp_1
        '
        Me.btt_Temp_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_1.UseVisualStyleBackColor = False
        Me.btt_Temp_1.Location = New System.Drawing.Point(8, 196)
        Me.btt_Temp_1.Name = "btt_Temp_1"
        Me.btt_Temp_1.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_1.TabIndex = 1
        '
        'btt_Temp_2
        '
        Me.btt_Temp_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_2.UseVisualStyleBackColor = False
        Me.btt_Temp_2.Location = New System.Drawing.Point(8, 182)
        Me.btt_Temp_2.Name = "btt_Temp_2"
        Me.btt_Temp_2.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_2.TabIndex = 2
        '
        'btt_Temp_3
        '
        Me.btt_Temp_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_3.UseVisualStyleBackColor = False
        Me.btt_Temp_3.Location = New System.Drawing.Point(8, 168)
        Me.btt_Temp_3.Name = "btt_Temp_3"
        Me.btt_Temp_3.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_3.TabIndex = 3
        '
        'btt_Temp_4
        '
        Me.btt_Temp_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_4.UseVisualStyleBackColor = False
        Me.btt_Temp_4.Location = New System.Drawing.Point(8, 154)
        Me.btt_Temp_4.Name = "btt_Temp_4"
        Me.btt_Temp_4.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_4.TabIndex = 4
        '
        'btt_Temp_5
        '
        Me.btt_Temp_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_5.UseVisualStyleBackColor = False
        Me.btt_Temp_5.Location = New System.Drawing.Point(8, 140)
        Me.btt_Temp_5.Name = "btt_Temp_5"
        Me.btt_Temp_5.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_5.TabIndex = 5
        '
        'btt_Temp_6
        '
        Me.btt_Temp_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_6.UseVisualStyleBackColor = False
        Me.btt_Temp_6.Location = New System.Drawing.Point(8, 126)
        Me.btt_Temp_6.Name = "btt_Temp_6"
        Me.btt_Temp_6.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_6.TabIndex = 6
        '
        'btt_Temp_7
        '
        Me.btt_Temp_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_7.UseVisualStyleBackColor = False
        Me.btt_Temp_7.Location = New System.Drawing.Point(8, 112)
        Me.btt_Temp_7.Name = "btt_Temp_7"
        Me.btt_Temp_7.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_7.TabIndex = 7
        '
        'btt_Temp_8
        '
        Me.btt_Temp_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_8.UseVisualStyleBackColor = False
        Me.btt_Temp_8.Location = New System.Drawing.Point(8, 98)
        Me.btt_Temp_8.Name = "btt_Temp_8"
        Me.btt_Temp_8.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_8.TabIndex = 8
        '
        'btt_Temp_9
        '
        Me.btt_Temp_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_9.UseVisualStyleBackColor = False
        Me.btt_Temp_9.Location = New System.Drawing.Point(8, 84)
        Me.btt_Temp_9.Name = "btt_Temp_9"
        Me.btt_Temp_9.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_9.TabIndex = 9
        '
        'btt_Temp_10
        '
        Me.btt_Temp_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_10.UseVisualStyleBackColor = False
        Me.btt_Temp_10.Location = New System.Drawing.Point(8, 70)
        Me.btt_Temp_10.Name = "btt_Temp_10"
        Me.btt_Temp_10.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_10.TabIndex = 10
        '
        'btt_Temp_11
        '
        Me.btt_Temp_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_11.UseVisualStyleBackColor = False
        Me.btt_Temp_11.Location = New System.Drawing.Point(8, 56)
        Me.btt_Temp_11.Name = "btt_Temp_11"
        Me.btt_Temp_11.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_11.TabIndex = 11
        '
        'btt_Temp_12
        '
        Me.btt_Temp_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_12.UseVisualStyleBackColor = False
        Me.btt_Temp_12.Location = New System.Drawing.Point(8, 42)
        Me.btt_Temp_12.Name = "btt_Temp_12"
        Me.btt_Temp_12.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_12.TabIndex = 12
        '
        'btt_Temp_13
        '
        Me.btt_Temp_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_13.UseVisualStyleBackColor = False
        Me.btt_Temp_13.Location = New System.Drawing.Point(8, 28)
        Me.btt_Temp_13.Name = "btt_Temp_13"
        Me.btt_Temp_13.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_13.TabIndex = 13
        '
        'btt_Temp_14
        '
        Me.btt_Temp_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_14.UseVisualStyleBackColor = False
        Me.btt_Temp_14.Location = New System.Drawing.Point(8, 14)
        Me.btt_Temp_14.Name = "btt_Temp_14"
        Me.btt_Temp_14.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_14.TabIndex = 14
        '
        'btt_Temp_15
        '
        Me.btt_Temp_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_15.UseVisualStyleBackColor = False
        Me.btt_Temp_15.Location = New System.Drawing.Point(8, 0)
        Me.btt_Temp_15.Name = "btt_Temp_15"
        Me.btt_Temp_15.Size = New System.Drawing.Size(44, 12)
        Me.btt_Temp_15.TabIndex = 15
        '
        'lblTemp
        '
        Me.lblTemp.Location = New System.Drawing.Point(174, 272)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(60, 20)
        Me.lblTemp.TabIndex = 8
        Me.lblTemp.Text = ""
        '
        'TabPageReceiver
        '
        Me.TabPageReceiver.Controls.Add(Me.TabControlAntennasRX)
        Me.TabPageReceiver.Controls.Add(Me.lblMultThreshold)
        Me.TabPageReceiver.Controls.Add(Me.cmbMultThreshold)
        Me.TabPageReceiver.Controls.Add(Me.TabControlRxVisualization)
        Me.TabPageReceiver.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageReceiver.UseVisualStyleBackColor = True
        Me.TabPageReceiver.Location = New System.Drawing.Point(4, 22)
        Me.TabPageReceiver.Name = "TabPageReceiver"
        Me.TabPageReceiver.Size = New System.Drawing.Size(748, 620)
        Me.TabPageReceiver.TabIndex = 2
        Me.TabPageReceiver.Text = "Receiver"
        '
        'TabControlAntennasRX
        '
        Me.TabControlAntennasRX.Controls.Add(Me.TabPageRx1Ant1)
        Me.TabControlAntennasRX.Controls.Add(Me.TabPageRx1Ant2)
        Me.TabControlAntennasRX.Controls.Add(Me.TabPageRx1Ant3)
        Me.TabControlAntennasRX.SelectedIndex = 0
        Me.TabControlAntennasRX.Location = New System.Drawing.Point(8, 8)
        Me.TabControlAntennasRX.Name = "TabControlAntennasRX"
        Me.TabControlAntennasRX.Size = New System.Drawing.Size(240, 90)
        Me.TabControlAntennasRX.TabIndex = 0
        '
        'TabPageRx1Ant1
        '
        Me.TabPageRx1Ant1.Controls.Add(Me.lblMultThresholdAnt1)
        Me.TabPageRx1Ant1.Controls.Add(Me.cmbMultThresholdAnt1)
        Me.TabPageRx1Ant1.UseVisualStyleBackColor = True
        Me.TabPageRx1Ant1.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRx1Ant1.Name = "TabPageRx1Ant1"
        Me.TabPageRx1Ant1.Size = New System.Drawing.Size(232, 64)
        Me.TabPageRx1Ant1.TabIndex = 0
        Me.TabPageRx1Ant1.Text = "Receiver antenna 1"
        '
        'lblMultThresholdAnt1
        '
        Me.lblMultThresholdAnt1.Location = New System.Drawing.Point(8, 12)
        Me.lblMultThresholdAnt1.Name = "lblMultThresholdAnt1"
        Me.lblMultThresholdAnt1.Size = New System.Drawing.Size(90, 20)
        Me.lblMultThresholdAnt1.TabIndex = 0
        Me.lblMultThresholdAnt1.Text = "Multiplier:"
        '
        'cmbMultThresholdAnt1
        '
        Me.cmbMultThresholdAnt1.FormattingEnabled = True
        Me.cmbMultThresholdAnt1.Location = New System.Drawing.Point(104, 9)
        Me.cmbMultThresholdAnt1.Name = "cmbMultThresholdAnt1"
        Me.cmbMultThresholdAnt1.Size = New System.Drawing.Size(80, 21)
        Me.cmbMultThresholdAnt1.TabIndex = 1
        '
        'TabPageRx1Ant2
        '
        Me.TabPageRx1Ant2.Controls.Add(Me.lblMultThresholdAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.cmbMultThresholdAnt2)
        Me.TabPageRx1Ant2.UseVisualStyleBackColor = True
        Me.TabPageRx1Ant2.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRx1Ant2.Name = "TabPageRx1Ant2"
        Me.TabPageRx1Ant2.Size = New System.Drawing.Size(232, 64)
        Me.TabPageRx1Ant2.TabIndex = 1
        Me.TabPageRx1Ant2.Text = "Antenna 2"
        '
        'lblMultThresholdAnt2
        '
        Me.lblMultThresholdAnt2.Location = New System.Drawing.Point(8, 12)
        Me.lblMultThresholdAnt2.Name = "lblMultThresholdAnt2"
        Me.lblMultThresholdAnt2.Size = New System.Drawing.Size(90, 20)
        Me.lblMultThresholdAnt2.TabIndex = 0
        Me.lblMultThresholdAnt2.Text = "Multiplier:"
        '
        'cmbMultThresholdAnt2
        '
        Me.cmbMultThresholdAnt2.FormattingEnabled = True
        Me.cmbMultThresholdAnt2.Location = New System.Drawing.Point(104, 9)
        Me.cmbMultThresholdAnt2.Name = "cmbMultThresholdAnt2"
        Me.cmbMultThresholdAnt2.Size = New System.Drawing.Size(80, 21)
        Me.cmbMultThresholdAnt2.TabIndex = 1
        '
        'TabPageRx1Ant3
        '
        Me.TabPageRx1Ant3.Controls.Add(Me.lblMultThresholdAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.cmbMultThresholdAnt3)
        Me.TabPageRx1Ant3.UseVisualStyleBackColor = True
        Me.TabPageRx1Ant3.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRx1Ant3.Name = "TabPageRx1Ant3"
        Me.TabPageRx1Ant3.Size = New System.Drawing.Size(232, 64)
        Me.TabPageRx1Ant3.TabIndex = 2
        Me.TabPageRx1Ant3.Text = "Antenna 3"
        '
        'lblMultThresholdAnt3
        '
        Me.lblMultThresholdAnt3.Location = New System.Drawing.Point(8, 12)
        Me.lblMultThresholdAnt3.Name = "lblMultThresholdAnt3"
        Me.lblMultThresholdAnt3.Size = New System.Drawing.Size(90, 20)
        Me.lblMultThresholdAnt3.TabIndex = 0
        Me.lblMultThresholdAnt3.Text = "Multiplier:"
        '
        'cmbMultThresholdAnt3
        '
        Me.cmbMultThresholdAnt3.FormattingEnabled = True
        Me.cmbMultThresholdAnt3.Location = New System.Drawing.Point(104, 9)
        Me.cmbMultThresholdAnt3.Name = "cmbMultThresholdAnt3"
        Me.cmbMultThresholdAnt3.Size = New System.Drawing.Size(80, 21)
        Me.cmbMultThresholdAnt3.TabIndex = 1
        '
        'lblMultThreshold
        '
        Me.lblMultThreshold.Location = New System.Drawing.Point(8, 112)
        Me.lblMultThreshold.Name = "lblMultThreshold"
        Me.lblMultThreshold.Size = New System.Drawing.Size(110, 20)
        Me.lblMultThreshold.TabIndex = 1
        Me.lblMultThreshold.Text = "All antennas:"
        '
        'cmbMultThreshold
        '
        Me.cmbMultThreshold.FormattingEnabled = True
        Me.cmbMultThreshold.Location = New System.Drawing.Point(124, 109)
        Me.cmbMultThreshold.Name = "cmbMultThreshold"
        Me.cmbMultThreshold.Size = New System.Drawing.Size(80, 21)
        Me.cmbMultThreshold.TabIndex = 2
        '
        'TabControlRxVisualization
        '
        Me.TabControlRxVisualization.Controls.Add(Me.TabPageSlideBars)
        Me.TabControlRxVisualization.Controls.Add(Me.TabPageScope)
        Me.TabControlRxVisualization.SelectedIndex = 0
        Me.TabControlRxVisualization.Location = New System.Drawing.Point(256, 8)
        Me.TabControlRxVisualization.Name = "TabControlRxVisualization"
        Me.TabControlRxVisualization.Size = New System.Drawing.Size(484, 600)
        Me.TabControlRxVisualization.TabIndex = 3
        '
        'TabPageSlideBars
        '
        Me.TabPageSlideBars.Controls.Add(Me.GroupBoxSlideBarsRx)
        Me.TabPageSlideBars.UseVisualStyleBackColor = True
        Me.TabPageSlideBars.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSlideBars.Name = "TabPageSlideBars"
        Me.TabPageSlideBars.Size = New System.Drawing.Size(476, 574)
        Me.TabPageSlideBars.TabIndex = 0
        Me.TabPageSlideBars.Text = "Slide bars"
        '
        'GroupBoxSlideBarsRx
        '
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlRxLedsLevelsAnt1)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlDigitalValuesA1)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlRxLedsLevelsAnt2)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlDigitalValuesA2)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlRxLedsLevelsAnt3)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlDigitalValuesA3)
        Me.GroupBoxSlideBarsRx.Location = New System.Drawing.Point(4, 4)
        Me.GroupBoxSlideBarsRx.Name = "GroupBoxSlideBarsRx"
        Me.GroupBoxSlideBarsRx.Size = New System.Drawing.Size(466, 330)
        Me.GroupBoxSlideBarsRx.TabIndex = 0
        Me.GroupBoxSlideBarsRx.Text = "Receiver antenna 1"
        '
        'pnlRxLedsLevelsAnt1
        '
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L1Signal)
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L1Noise)
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L2Signal)
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L2Noise)
        Me.pnlRxLedsLevelsAnt1.Location = New System.Drawing.Point(8, 20)
        Me.pnlRxLedsLevelsAnt1.Name = "pnlRxLedsLevelsAnt1"
        Me.pnlRxLedsLevelsAnt1.Size = New System.Drawing.Size(148, 232)
        Me.pnlRxLedsLevelsAnt1.TabIndex = 0
        '
        'PanelR1L1Signal
        '
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_0)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_1)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_2)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_3)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_4)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_5)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_6)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_7)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_8)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_9)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_10)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_11)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_12)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_13)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_14)
        Me.PanelR1L1Signal.Controls.Add(Me.btt_R1L1S_15)
        Me.PanelR1L1Signal.Location = New System.Drawing.Point(2, 2)
        Me.PanelR1L1Signal.Name = "PanelR1L1Signal"
        Me.PanelR1L1Signal.Size = New System.Drawing.Size(34, 226)
        Me.PanelR1L1Signal.TabIndex = 0
        '
        'btt_R1L1S_0
        '
        Me.btt_R1L1S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_0.UseVisualStyleBackColor = False
        Me.btt_R1L1S_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R1L1S_0.Name = "btt_R1L1S_0"
        Me.btt_R1L1S_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_0.TabIndex = 0
        '
        'btt_R1L1S_1
        '
        Me.btt_R1L1S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_1.UseVisualStyleBackColor = False
        Me.btt_R1L1S_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R1L1S_1.Name = "btt_R1L1S_1"
        Me.btt_R1L1S_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_1.TabIndex = 1
        '
        'btt_R1L1S_2
        '
        Me.btt_R1L1S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_2.UseVisualStyleBackColor = False
        Me.btt_R1L1S_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R1L1S_2.Name = "btt_R1L1S_2"
        Me.btt_R1L1S_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_2.TabIndex = 2
        '
        'btt_R1L1S_3
        '
        Me.btt_R1L1S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_3.UseVisualStyleBackColor = False
        Me.btt_R1L1S_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R1L1S_3.Name = "btt_R1L1S_3"
        Me.btt_R1L1S_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_3.TabIndex = 3
        '
        'btt_R1L1S_4
        '
        Me.btt_R1L1S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_4.UseVisualStyleBackColor = False
        Me.btt_R1L1S_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R1L1S_4.Name = "btt_R1L1S_4"
        Me.btt_R1L1S_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_4.TabIndex = 4
        '
        'btt_R1L1S_5
        '
        Me.btt_R1L1S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_5.UseVisualStyleBackColor = False
        Me.btt_R1L1S_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R1L1S_5.Name = "btt_R1L1S_5"
        Me.btt_R1L1S_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_5.TabIndex = 5
        '
        'btt_R1L1S_6
        '
        Me.btt_R1L1S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_6.UseVisualStyleBackColor = False
        Me.btt_R1L1S_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R1L1S_6.Name = "btt_R1L1S_6"
        Me.btt_R1L1S_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_6.TabIndex = 6
        '
        'btt_R1L1S_7
        '
        Me.btt_R1L1S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_7.UseVisualStyleBackColor = False
        Me.btt_R1L1S_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R1L1S_7.Name = "btt_R1L1S_7"
        Me.btt_R1L1S_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_7.TabIndex = 7
        '
        'btt_R1L1S_8
        '
        Me.btt_R1L1S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_8.UseVisualStyleBackColor = False
        Me.btt_R1L1S_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R1L1S_8.Name = "btt_R1L1S_8"
        Me.btt_R1L1S_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_8.TabIndex = 8
        '
        'btt_R1L1S_9
        '
        Me.btt_R1L1S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_9.UseVisualStyleBackColor = False
        Me.btt_R1L1S_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R1L1S_9.Name = "btt_R1L1S_9"
        Me.btt_R1L1S_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_9.TabIndex = 9
        '
        'btt_R1L1S_10
        '
        Me.btt_R1L1S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_10.UseVisualStyleBackColor = False
        Me.btt_R1L1S_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R1L1S_10.Name = "btt_R1L1S_10"
        Me.btt_R1L1S_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_10.TabIndex = 10
        '
        'btt_R1L1S_11
        '
        Me.btt_R1L1S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_11.UseVisualStyleBackColor = False
        Me.btt_R1L1S_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R1L1S_11.Name = "btt_R1L1S_11"
        Me.btt_R1L1S_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_11.TabIndex = 11
        '
        'btt_R1L1S_12
        '
        Me.btt_R1L1S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_12.UseVisualStyleBackColor = False
        Me.btt_R1L1S_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R1L1S_12.Name = "btt_R1L1S_12"
        Me.btt_R1L1S_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_12.TabIndex = 12
        '
        'btt_R1L1S_13
        '
        Me.btt_R1L1S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_13.UseVisualStyleBackColor = False
        Me.btt_R1L1S_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R1L1S_13.Name = "btt_R1L1S_13"
        Me.btt_R1L1S_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_13.TabIndex = 13
        '
        'btt_R1L1S_14
        '
        Me.btt_R1L1S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_14.UseVisualStyleBackColor = False
        Me.btt_R1L1S_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R1L1S_14.Name = "btt_R1L1S_14"
        Me.btt_R1L1S_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_14.TabIndex = 14
        '
        'btt_R1L1S_15
        '
        Me.btt_R1L1S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_15.UseVisualStyleBackColor = False
        Me.btt_R1L1S_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R1L1S_15.Name = "btt_R1L1S_15"
        Me.btt_R1L1S_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1S_15.TabIndex = 15
        '
        'PanelR1L1Noise
        '
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_0)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_1)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_2)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_3)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_4)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_5)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_6)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_7)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_8)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_9)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_10)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_11)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_12)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_13)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_14)
        Me.PanelR1L1Noise.Controls.Add(Me.btt_R1L1N_15)
        Me.PanelR1L1Noise.Location = New System.Drawing.Point(38, 2)
        Me.PanelR1L1Noise.Name = "PanelR1L1Noise"
        Me.PanelR1L1Noise.Size = New System.Drawing.Size(34, 226)
        Me.PanelR1L1Noise.TabIndex = 1
        '
        'btt_R1L1N_0
        '
        Me.btt_R1L1N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_0.UseVisualStyleBackColor = False
        Me.btt_R1L1N_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R1L1N_0.Name = "btt_R1L1N_0"
        Me.btt_R1L1N_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_0.TabIndex = 0
        '
        'btt_R1L1N_1
        '
        Me.btt_R1L1N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_1.UseVisualStyleBackColor = False
        Me.btt_R1L1N_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R1L1N_1.Name = "btt_R1L1N_1"
        Me.btt_R1L1N_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_1.TabIndex = 1
        '
        'btt_R1L1N_2
        '
        Me.btt_R1L1N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_2.UseVisualStyleBackColor = False
        Me.btt_R1L1N_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R1L1N_2.Name = "btt_R1L1N_2"
        Me.btt_R1L1N_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_2.TabIndex = 2
        '
        'btt_R1L1N_3
        '
        Me.btt_R1L1N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_3.UseVisualStyleBackColor = False
        Me.btt_R1L1N_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R1L1N_3.Name = "btt_R1L1N_3"
        Me.btt_R1L1N_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_3.TabIndex = 3
        '
        'btt_R1L1N_4
        '
        Me.btt_R1L1N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_4.UseVisualStyleBackColor = False
        Me.btt_R1L1N_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R1L1N_4.Name = "btt_R1L1N_4"
        Me.btt_R1L1N_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_4.TabIndex = 4
        '
        'btt_R1L1N_5
        '
        Me.btt_R1L1N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_5.UseVisualStyleBackColor = False
        Me.btt_R1L1N_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R1L1N_5.Name = "btt_R1L1N_5"
        Me.btt_R1L1N_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_5.TabIndex = 5
        '
        'btt_R1L1N_6
        '
        Me.btt_R1L1N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_6.UseVisualStyleBackColor = False
        Me.btt_R1L1N_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R1L1N_6.Name = "btt_R1L1N_6"
        Me.btt_R1L1N_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_6.TabIndex = 6
        '
        'btt_R1L1N_7
        '
        Me.btt_R1L1N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_7.UseVisualStyleBackColor = False
        Me.btt_R1L1N_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R1L1N_7.Name = "btt_R1L1N_7"
        Me.btt_R1L1N_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_7.TabIndex = 7
        '
        'btt_R1L1N_8
        '
        Me.btt_R1L1N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_8.UseVisualStyleBackColor = False
        Me.btt_R1L1N_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R1L1N_8.Name = "btt_R1L1N_8"
        Me.btt_R1L1N_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_8.TabIndex = 8
        '
        'btt_R1L1N_9
        '
        Me.btt_R1L1N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_9.UseVisualStyleBackColor = False
        Me.btt_R1L1N_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R1L1N_9.Name = "btt_R1L1N_9"
        Me.btt_R1L1N_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_9.TabIndex = 9
        '
        'btt_R1L1N_10
        '
        Me.btt_R1L1N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_10.UseVisualStyleBackColor = False
        Me.btt_R1L1N_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R1L1N_10.Name = "btt_R1L1N_10"
        Me.btt_R1L1N_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_10.TabIndex = 10
        '
        'btt_R1L1N_11
        '
        Me.btt_R1L1N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_11.UseVisualStyleBackColor = False
        Me.btt_R1L1N_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R1L1N_11.Name = "btt_R1L1N_11"
        Me.btt_R1L1N_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_11.TabIndex = 11
        '
        'btt_R1L1N_12
        '
        Me.btt_R1L1N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_12.UseVisualStyleBackColor = False
        Me.btt_R1L1N_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R1L1N_12.Name = "btt_R1L1N_12"
        Me.btt_R1L1N_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_12.TabIndex = 12
        '
        'btt_R1L1N_13
        '
        Me.btt_R1L1N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_13.UseVisualStyleBackColor = False
        Me.btt_R1L1N_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R1L1N_13.Name = "btt_R1L1N_13"
        Me.btt_R1L1N_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_13.TabIndex = 13
        '
        'btt_R1L1N_14
        '
        Me.btt_R1L1N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_14.UseVisualStyleBackColor = False
        Me.btt_R1L1N_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R1L1N_14.Name = "btt_R1L1N_14"
        Me.btt_R1L1N_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_14.TabIndex = 14
        '
        'btt_R1L1N_15
        '
        Me.btt_R1L1N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_15.UseVisualStyleBackColor = False
        Me.btt_R1L1N_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R1L1N_15.Name = "btt_R1L1N_15"
        Me.btt_R1L1N_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L1N_15.TabIndex = 15
        '
        'PanelR1L2Signal
        '
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_0)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_1)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_2)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_3)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_4)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_5)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_6)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_7)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_8)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_9)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_10)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_11)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_12)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_13)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_14)
        Me.PanelR1L2Signal.Controls.Add(Me.btt_R1L2S_15)
        Me.PanelR1L2Signal.Location = New System.Drawing.Point(74, 2)
        Me.PanelR1L2Signal.Name = "PanelR1L2Signal"
        Me.PanelR1L2Signal.Size = New System.Drawing.Size(34, 226)
        Me.PanelR1L2Signal.TabIndex = 2
        '
        'btt_R1L2S_0
        '
        Me.btt_R1L2S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_0.UseVisualStyleBackColor = False
        Me.btt_R1L2S_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R1L2S_0.Name = "btt_R1L2S_0"
        Me.btt_R1L2S_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_0.TabIndex = 0
        '
        'btt_R1L2S_1
        '
        Me.btt_R1L2S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_1.UseVisualStyleBackColor = False
        Me.btt_R1L2S_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R1L2S_1.Name = "btt_R1L2S_1"
        Me.btt_R1L2S_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_1.TabIndex = 1
        '
        'btt_R1L2S_2
        '
        Me.btt_R1L2S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_2.UseVisualStyleBackColor = False
        Me.btt_R1L2S_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R1L2S_2.Name = "btt_R1L2S_2"
        Me.btt_R1L2S_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_2.TabIndex = 2
        '
        'btt_R1L2S_3
        '
        Me.btt_R1L2S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_3.UseVisualStyleBackColor = False
        Me.btt_R1L2S_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R1L2S_3.Name = "btt_R1L2S_3"
        Me.btt_R1L2S_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_3.TabIndex = 3
        '
        'btt_R1L2S_4
        '
        Me.btt_R1L2S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_4.UseVisualStyleBackColor = False
        Me.btt_R1L2S_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R1L2S_4.Name = "btt_R1L2S_4"
        Me.btt_R1L2S_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_4.TabIndex = 4
        '
        'btt_R1L2S_5
        '
        Me.btt_R1L2S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_5.UseVisualStyleBackColor = False
        Me.btt_R1L2S_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R1L2S_5.Name = "btt_R1L2S_5"
        Me.btt_R1L2S_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_5.TabIndex = 5
        '
        'btt_R1L2S_6
        '
        Me.btt_R1L2S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_6.UseVisualStyleBackColor = False
        Me.btt_R1L2S_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R1L2S_6.Name = "btt_R1L2S_6"
        Me.btt_R1L2S_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_6.TabIndex = 6
        '
        'btt_R1L2S_7
        '
        Me.btt_R1L2S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_7.UseVisualStyleBackColor = False
        Me.btt_R1L2S_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R1L2S_7.Name = "btt_R1L2S_7"
        Me.btt_R1L2S_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_7.TabIndex = 7
        '
        'btt_R1L2S_8
        '
        Me.btt_R1L2S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_8.UseVisualStyleBackColor = False
        Me.btt_R1L2S_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R1L2S_8.Name = "btt_R1L2S_8"
        Me.btt_R1L2S_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_8.TabIndex = 8
        '
        'btt_R1L2S_9
        '
        Me.btt_R1L2S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_9.UseVisualStyleBackColor = False
        Me.btt_R1L2S_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R1L2S_9.Name = "btt_R1L2S_9"
        Me.btt_R1L2S_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_9.TabIndex = 9
        '
        'btt_R1L2S_10
        '
        Me.btt_R1L2S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_10.UseVisualStyleBackColor = False
        Me.btt_R1L2S_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R1L2S_10.Name = "btt_R1L2S_10"
        Me.btt_R1L2S_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_10.TabIndex = 10
        '
        'btt_R1L2S_11
        '
        Me.btt_R1L2S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_11.UseVisualStyleBackColor = False
        Me.btt_R1L2S_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R1L2S_11.Name = "btt_R1L2S_11"
        Me.btt_R1L2S_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_11.TabIndex = 11
        '
        'btt_R1L2S_12
        '
        Me.btt_R1L2S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_12.UseVisualStyleBackColor = False
        Me.btt_R1L2S_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R1L2S_12.Name = "btt_R1L2S_12"
        Me.btt_R1L2S_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_12.TabIndex = 12
        '
        'btt_R1L2S_13
        '
        Me.btt_R1L2S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_13.UseVisualStyleBackColor = False
        Me.btt_R1L2S_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R1L2S_13.Name = "btt_R1L2S_13"
        Me.btt_R1L2S_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_13.TabIndex = 13
        '
        'btt_R1L2S_14
        '
        Me.btt_R1L2S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_14.UseVisualStyleBackColor = False
        Me.btt_R1L2S_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R1L2S_14.Name = "btt_R1L2S_14"
        Me.btt_R1L2S_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_14.TabIndex = 14
        '
        'btt_R1L2S_15
        '
        Me.btt_R1L2S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_15.UseVisualStyleBackColor = False
        Me.btt_R1L2S_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R1L2S_15.Name = "btt_R1L2S_15"
        Me.btt_R1L2S_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2S_15.TabIndex = 15
        '
        'PanelR1L2Noise
        '
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_0)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_1)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_2)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_3)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_4)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_5)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_6)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_7)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_8)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_9)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_10)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_11)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_12)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_13)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_14)
        Me.PanelR1L2Noise.Controls.Add(Me.btt_R1L2N_15)
        Me.PanelR1L2Noise.Location = New System.Drawing.Point(110, 2)
        Me.PanelR1L2Noise.Name = "PanelR1L2Noise"
        Me.PanelR1L2Noise.Size = New System.Drawing.Size(34, 226)
        Me.PanelR1L2Noise.TabIndex = 3
        '
        'btt_R1L2N_0
        '
        Me.btt_R1L2N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_0.UseVisualStyleBackColor = False
        Me.btt_R1L2N_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R1L2N_0.Name = "btt_R1L2N_0"
        Me.btt_R1L2N_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_0.TabIndex = 0
        '
        'btt_R1L2N_1
        '
        Me.btt_R1L2N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_1.UseVisualStyleBackColor = False
        Me.btt_R1L2N_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R1L2N_1.Name = "btt_R1L2N_1"
        Me.btt_R1L2N_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_1.TabIndex = 1
        '
        'btt_R1L2N_2
        '
        Me.btt_R1L2N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_2.UseVisualStyleBackColor = False
        Me.btt_R1L2N_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R1L2N_2.Name = "btt_R1L2N_2"
        Me.btt_R1L2N_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_2.TabIndex = 2
        '
        'btt_R1L2N_3
        '
        Me.btt_R1L2N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_3.UseVisualStyleBackColor = False
        Me.btt_R1L2N_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R1L2N_3.Name = "btt_R1L2N_3"
        Me.btt_R1L2N_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_3.TabIndex = 3
        '
        'btt_R1L2N_4
        '
        Me.btt_R1L2N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_4.UseVisualStyleBackColor = False
        Me.btt_R1L2N_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R1L2N_4.Name = "btt_R1L2N_4"
        Me.btt_R1L2N_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_4.TabIndex = 4
        '
        'btt_R1L2N_5
        '
        Me.btt_R1L2N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_5.UseVisualStyleBackColor = False
        Me.btt_R1L2N_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R1L2N_5.Name = "btt_R1L2N_5"
        Me.btt_R1L2N_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_5.TabIndex = 5
        '
        'btt_R1L2N_6
        '
        Me.btt_R1L2N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_6.UseVisualStyleBackColor = False
        Me.btt_R1L2N_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R1L2N_6.Name = "btt_R1L2N_6"
        Me.btt_R1L2N_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_6.TabIndex = 6
        '
        'btt_R1L2N_7
        '
        Me.btt_R1L2N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_7.UseVisualStyleBackColor = False
        Me.btt_R1L2N_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R1L2N_7.Name = "btt_R1L2N_7"
        Me.btt_R1L2N_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_7.TabIndex = 7
        '
        'btt_R1L2N_8
        '
        Me.btt_R1L2N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_8.UseVisualStyleBackColor = False
        Me.btt_R1L2N_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R1L2N_8.Name = "btt_R1L2N_8"
        Me.btt_R1L2N_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_8.TabIndex = 8
        '
        'btt_R1L2N_9
        '
        Me.btt_R1L2N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_9.UseVisualStyleBackColor = False
        Me.btt_R1L2N_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R1L2N_9.Name = "btt_R1L2N_9"
        Me.btt_R1L2N_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_9.TabIndex = 9
        '
        'btt_R1L2N_10
        '
        Me.btt_R1L2N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_10.UseVisualStyleBackColor = False
        Me.btt_R1L2N_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R1L2N_10.Name = "btt_R1L2N_10"
        Me.btt_R1L2N_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_10.TabIndex = 10
        '
        'btt_R1L2N_11
        '
        Me.btt_R1L2N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_11.UseVisualStyleBackColor = False
        Me.btt_R1L2N_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R1L2N_11.Name = "btt_R1L2N_11"
        Me.btt_R1L2N_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_11.TabIndex = 11
        '
        'btt_R1L2N_12
        '
        Me.btt_R1L2N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_12.UseVisualStyleBackColor = False
        Me.btt_R1L2N_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R1L2N_12.Name = "btt_R1L2N_12"
        Me.btt_R1L2N_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_12.TabIndex = 12
        '
        'btt_R1L2N_13
        '
        Me.btt_R1L2N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_13.UseVisualStyleBackColor = False
        Me.btt_R1L2N_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R1L2N_13.Name = "btt_R1L2N_13"
        Me.btt_R1L2N_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_13.TabIndex = 13
        '
        'btt_R1L2N_14
        '
        Me.btt_R1L2N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_14.UseVisualStyleBackColor = False
        Me.btt_R1L2N_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R1L2N_14.Name = "btt_R1L2N_14"
        Me.btt_R1L2N_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_14.TabIndex = 14
        '
        'btt_R1L2N_15
        '
        Me.btt_R1L2N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_15.UseVisualStyleBackColor = False
        Me.btt_R1L2N_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R1L2N_15.Name = "btt_R1L2N_15"
        Me.btt_R1L2N_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R1L2N_15.TabIndex = 15
        '
        'pnlDigitalValuesA1
        '
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblS1ValueAnt1)
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblN1ValueAnt1)
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblS2ValueAnt1)
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblN2ValueAnt1)
        Me.pnlDigitalValuesA1.Location = New System.Drawing.Point(8, 258)
        Me.pnlDigitalValuesA1.Name = "pnlDigitalValuesA1"
        Me.pnlDigitalValuesA1.Size = New System.Drawing.Size(148, 24)
        Me.pnlDigitalValuesA1.TabIndex = 1
        '
        'lblS1ValueAnt1
        '
        Me.lblS1ValueAnt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS1ValueAnt1.Location = New System.Drawing.Point(2, 2)
        Me.lblS1ValueAnt1.Name = "lblS1ValueAnt1"
        Me.lblS1ValueAnt1.Size = New System.Drawing.Size(34, 20)
        Me.lblS1ValueAnt1.TabIndex = 0
        Me.lblS1ValueAnt1.Text = ""
        '
        'lblN1ValueAnt1
        '
        Me.lblN1ValueAnt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN1ValueAnt1.Location = New System.Drawing.Point(38, 2)
        Me.lblN1ValueAnt1.Name = "lblN1ValueAnt1"
        Me.lblN1ValueAnt1.Size = New System.Drawing.Size(34, 20)
        Me.lblN1ValueAnt1.TabIndex = 1
        Me.lblN1ValueAnt1.Text = ""
        '
        'lblS2ValueAnt1
        '
        Me.lblS2ValueAnt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS2ValueAnt1.Location = New System.Drawing.Point(74, 2)
        Me.lblS2ValueAnt1.Name = "lblS2ValueAnt1"
        Me.lblS2ValueAnt1.Size = New System.Drawing.Size(34, 20)
        Me.lblS2ValueAnt1.TabIndex = 2
        Me.lblS2ValueAnt1.Text = ""
        '
        'lblN2ValueAnt1
        '
        Me.lblN2ValueAnt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN2ValueAnt1.Location = New System.Drawing.Point(110, 2)
        Me.lblN2ValueAnt1.Name = "lblN2ValueAnt1"
        Me.lblN2ValueAnt1.Size = New System.Drawing.Size(34, 20)
        Me.lblN2ValueAnt1.TabIndex = 3
        Me.lblN2ValueAnt1.Text = ""
        '
        'pnlRxLedsLevelsAnt2
        '
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L1Signal)
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L1Noise)
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L2Signal)
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L2Noise)
        Me.pnlRxLedsLevelsAnt2.Location = New System.Drawing.Point(160, 20)
        Me.pnlRxLedsLevelsAnt2.Name = "pnlRxLedsLevelsAnt2"
        Me.pnlRxLedsLevelsAnt2.Size = New System.Drawing.Size(148, 232)
        Me.pnlRxLedsLevelsAnt2.TabIndex = 2
        '
        'PanelR2L1Signal
        '
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_0)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_1)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_2)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_3)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_4)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_5)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_6)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_7)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_8)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_9)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_10)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_11)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_12)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_13)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_14)
        Me.PanelR2L1Signal.Controls.Add(Me.btt_R2L1S_15)
        Me.PanelR2L1Signal.Location = New System.Drawing.Point(2, 2)
        Me.PanelR2L1Signal.Name = "PanelR2L1Signal"
        Me.PanelR2L1Signal.Size = New System.Drawing.Size(34, 226)
        Me.PanelR2L1Signal.TabIndex = 0
        '
        'btt_R2L1S_0
        '
        Me.btt_R2L1S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_0.UseVisualStyleBackColor = False
        Me.btt_R2L1S_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R2L1S_0.Name = "btt_R2L1S_0"
        Me.btt_R2L1S_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_0.TabIndex = 0
        '
        'btt_R2L1S_1
        '
        Me.btt_R2L1S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_1.UseVisualStyleBackColor = False
        Me.btt_R2L1S_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R2L1S_1.Name = "btt_R2L1S_1"
        Me.btt_R2L1S_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_1.TabIndex = 1
        '
        'btt_R2L1S_2
        '
        Me.btt_R2L1S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_2.UseVisualStyleBackColor = False
        Me.btt_R2L1S_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R2L1S_2.Name = "btt_R2L1S_2"
        Me.btt_R2L1S_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_2.TabIndex = 2
        '
        'btt_R2L1S_3
        '
        Me.btt_R2L1S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_3.UseVisualStyleBackColor = False
        Me.btt_R2L1S_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R2L1S_3.Name = "btt_R2L1S_3"
        Me.btt_R2L1S_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_3.TabIndex = 3
        '
        'btt_R2L1S_4
        '
        Me.btt_R2L1S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_4.UseVisualStyleBackColor = False
        Me.btt_R2L1S_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R2L1S_4.Name = "btt_R2L1S_4"
        Me.btt_R2L1S_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_4.TabIndex = 4
        '
        'btt_R2L1S_5
        '
        Me.btt_R2L1S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_5.UseVisualStyleBackColor = False
        Me.btt_R2L1S_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R2L1S_5.Name = "btt_R2L1S_5"
        Me.btt_R2L1S_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_5.TabIndex = 5
        '
        'btt_R2L1S_6
        '
        Me.btt_R2L1S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_6.UseVisualStyleBackColor = False
        Me.btt_R2L1S_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R2L1S_6.Name = "btt_R2L1S_6"
        Me.btt_R2L1S_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_6.TabIndex = 6
        '
        'btt_R2L1S_7
        '
        Me.btt_R2L1S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_7.UseVisualStyleBackColor = False
        Me.btt_R2L1S_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R2L1S_7.Name = "btt_R2L1S_7"
        Me.btt_R2L1S_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_7.TabIndex = 7
        '
        'btt_R2L1S_8
        '
        Me.btt_R2L1S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_8.UseVisualStyleBackColor = False
        Me.btt_R2L1S_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R2L1S_8.Name = "btt_R2L1S_8"
        Me.btt_R2L1S_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_8.TabIndex = 8
        '
        'btt_R2L1S_9
        '
        Me.btt_R2L1S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_9.UseVisualStyleBackColor = False
        Me.btt_R2L1S_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R2L1S_9.Name = "btt_R2L1S_9"
        Me.btt_R2L1S_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_9.TabIndex = 9
        '
        'btt_R2L1S_10
        '
        Me.btt_R2L1S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_10.UseVisualStyleBackColor = False
        Me.btt_R2L1S_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R2L1S_10.Name = "btt_R2L1S_10"
        Me.btt_R2L1S_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_10.TabIndex = 10
        '
        'btt_R2L1S_11
        '
        Me.btt_R2L1S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_11.UseVisualStyleBackColor = False
        Me.btt_R2L1S_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R2L1S_11.Name = "btt_R2L1S_11"
        Me.btt_R2L1S_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_11.TabIndex = 11
        '
        'btt_R2L1S_12
        '
        Me.btt_R2L1S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_12.UseVisualStyleBackColor = False
        Me.btt_R2L1S_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R2L1S_12.Name = "btt_R2L1S_12"
        Me.btt_R2L1S_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_12.TabIndex = 12
        '
        'btt_R2L1S_13
        '
        Me.btt_R2L1S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_13.UseVisualStyleBackColor = False
        Me.btt_R2L1S_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R2L1S_13.Name = "btt_R2L1S_13"
        Me.btt_R2L1S_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_13.TabIndex = 13
        '
        'btt_R2L1S_14
        '
        Me.btt_R2L1S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_14.UseVisualStyleBackColor = False
        Me.btt_R2L1S_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R2L1S_14.Name = "btt_R2L1S_14"
        Me.btt_R2L1S_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_14.TabIndex = 14
        '
        'btt_R2L1S_15
        '
        Me.btt_R2L1S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_15.UseVisualStyleBackColor = False
        Me.btt_R2L1S_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R2L1S_15.Name = "btt_R2L1S_15"
        Me.btt_R2L1S_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1S_15.TabIndex = 15
        '
        'PanelR2L1Noise
        '
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_0)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_1)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_2)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_3)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_4)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_5)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_6)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_7)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_8)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_9)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_10)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_11)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_12)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_13)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_14)
        Me.PanelR2L1Noise.Controls.Add(Me.btt_R2L1N_15)
        Me.PanelR2L1Noise.Location = New System.Drawing.Point(38, 2)
        Me.PanelR2L1Noise.Name = "PanelR2L1Noise"
        Me.PanelR2L1Noise.Size = New System.Drawing.Size(34, 226)
        Me.PanelR2L1Noise.TabIndex = 1
        '
        'btt_R2L1N_0
        '
        Me.btt_R2L1N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_0.UseVisualStyleBackColor = False
        Me.btt_R2L1N_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R2L1N_0.Name = "btt_R2L1N_0"
        Me.btt_R2L1N_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_0.TabIndex = 0
        '
        'btt_R2L1N_1
        '
        Me.btt_R2L1N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_1.UseVisualStyleBackColor = False
        Me.btt_R2L1N_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R2L1N_1.Name = "btt_R2L1N_1"
        Me.btt_R2L1N_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_1.TabIndex = 1
        '
        'btt_R2L1N_2
        '
        Me.btt_R2L1N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_2.UseVisualStyleBackColor = False
        Me.btt_R2L1N_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R2L1N_2.Name = "btt_R2L1N_2"
        Me.btt_R2L1N_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_2.TabIndex = 2
        '
        'btt_R2L1N_3
        '
        Me.btt_R2L1N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_3.UseVisualStyleBackColor = False
        Me.btt_R2L1N_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R2L1N_3.Name = "btt_R2L1N_3"
        Me.btt_R2L1N_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_3.TabIndex = 3
        '
        'btt_R2L1N_4
        '
        Me.btt_R2L1N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_4.UseVisualStyleBackColor = False
        Me.btt_R2L1N_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R2L1N_4.Name = "btt_R2L1N_4"
        Me.btt_R2L1N_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_4.TabIndex = 4
        '
        'btt_R2L1N_5
        '
        Me.btt_R2L1N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_5.UseVisualStyleBackColor = False
        Me.btt_R2L1N_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R2L1N_5.Name = "btt_R2L1N_5"
        Me.btt_R2L1N_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_5.TabIndex = 5
        '
        'btt_R2L1N_6
        '
        Me.btt_R2L1N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_6.UseVisualStyleBackColor = False
        Me.btt_R2L1N_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R2L1N_6.Name = "btt_R2L1N_6"
        Me.btt_R2L1N_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_6.TabIndex = 6
        '
        'btt_R2L1N_7
        '
        Me.btt_R2L1N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_7.UseVisualStyleBackColor = False
        Me.btt_R2L1N_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R2L1N_7.Name = "btt_R2L1N_7"
        Me.btt_R2L1N_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_7.TabIndex = 7
        '
        'btt_R2L1N_8
        '
        Me.btt_R2L1N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_8.UseVisualStyleBackColor = False
        Me.btt_R2L1N_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R2L1N_8.Name = "btt_R2L1N_8"
        Me.btt_R2L1N_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_8.TabIndex = 8
        '
        'btt_R2L1N_9
        '
        Me.btt_R2L1N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_9.UseVisualStyleBackColor = False
        Me.btt_R2L1N_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R2L1N_9.Name = "btt_R2L1N_9"
        Me.btt_R2L1N_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_9.TabIndex = 9
        '
        'btt_R2L1N_10
        '
        Me.btt_R2L1N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_10.UseVisualStyleBackColor = False
        Me.btt_R2L1N_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R2L1N_10.Name = "btt_R2L1N_10"
        Me.btt_R2L1N_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_10.TabIndex = 10
        '
        'btt_R2L1N_11
        '
        Me.btt_R2L1N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_11.UseVisualStyleBackColor = False
        Me.btt_R2L1N_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R2L1N_11.Name = "btt_R2L1N_11"
        Me.btt_R2L1N_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_11.TabIndex = 11
        '
        'btt_R2L1N_12
        '
        Me.btt_R2L1N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_12.UseVisualStyleBackColor = False
        Me.btt_R2L1N_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R2L1N_12.Name = "btt_R2L1N_12"
        Me.btt_R2L1N_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_12.TabIndex = 12
        '
        'btt_R2L1N_13
        '
        Me.btt_R2L1N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_13.UseVisualStyleBackColor = False
        Me.btt_R2L1N_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R2L1N_13.Name = "btt_R2L1N_13"
        Me.btt_R2L1N_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_13.TabIndex = 13
        '
        'btt_R2L1N_14
        '
        Me.btt_R2L1N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_14.UseVisualStyleBackColor = False
        Me.btt_R2L1N_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R2L1N_14.Name = "btt_R2L1N_14"
        Me.btt_R2L1N_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_14.TabIndex = 14
        '
        'btt_R2L1N_15
        '
        Me.btt_R2L1N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_15.UseVisualStyleBackColor = False
        Me.btt_R2L1N_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R2L1N_15.Name = "btt_R2L1N_15"
        Me.btt_R2L1N_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L1N_15.TabIndex = 15
        '
        'PanelR2L2Signal
        '
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_0)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_1)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_2)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_3)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_4)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_5)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_6)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_7)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_8)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_9)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_10)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_11)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_12)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_13)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_14)
        Me.PanelR2L2Signal.Controls.Add(Me.btt_R2L2S_15)
        Me.PanelR2L2Signal.Location = New System.Drawing.Point(74, 2)
        Me.PanelR2L2Signal.Name = "PanelR2L2Signal"
        Me.PanelR2L2Signal.Size = New System.Drawing.Size(34, 226)
        Me.PanelR2L2Signal.TabIndex = 2
        '
        'btt_R2L2S_0
        '
        Me.btt_R2L2S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_0.UseVisualStyleBackColor = False
        Me.btt_R2L2S_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R2L2S_0.Name = "btt_R2L2S_0"
        Me.btt_R2L2S_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_0.TabIndex = 0
        '
        'btt_R2L2S_1
        '
        Me.btt_R2L2S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_1.UseVisualStyleBackColor = False
        Me.btt_R2L2S_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R2L2S_1.Name = "btt_R2L2S_1"
        Me.btt_R2L2S_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_1.TabIndex = 1
        '
        'btt_R2L2S_2
        '
        Me.btt_R2L2S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_2.UseVisualStyleBackColor = False
        Me.btt_R2L2S_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R2L2S_2.Name = "btt_R2L2S_2"
        Me.btt_R2L2S_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_2.TabIndex = 2
        '
        'btt_R2L2S_3
        '
        Me.btt_R2L2S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_3.UseVisualStyleBackColor = False
        Me.btt_R2L2S_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R2L2S_3.Name = "btt_R2L2S_3"
        Me.btt_R2L2S_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_3.TabIndex = 3
        '
        'btt_R2L2S_4
        '
        Me.btt_R2L2S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_4.UseVisualStyleBackColor = False
        Me.btt_R2L2S_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R2L2S_4.Name = "btt_R2L2S_4"
        Me.btt_R2L2S_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_4.TabIndex = 4
        '
        'btt_R2L2S_5
        '
        Me.btt_R2L2S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_5.UseVisualStyleBackColor = False
        Me.btt_R2L2S_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R2L2S_5.Name = "btt_R2L2S_5"
        Me.btt_R2L2S_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_5.TabIndex = 5
        '
        'btt_R2L2S_6
        '
        Me.btt_R2L2S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_6.UseVisualStyleBackColor = False
        Me.btt_R2L2S_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R2L2S_6.Name = "btt_R2L2S_6"
        Me.btt_R2L2S_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_6.TabIndex = 6
        '
        'btt_R2L2S_7
        '
        Me.btt_R2L2S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_7.UseVisualStyleBackColor = False
        Me.btt_R2L2S_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R2L2S_7.Name = "btt_R2L2S_7"
        Me.btt_R2L2S_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_7.TabIndex = 7
        '
        'btt_R2L2S_8
        '
        Me.btt_R2L2S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_8.UseVisualStyleBackColor = False
        Me.btt_R2L2S_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R2L2S_8.Name = "btt_R2L2S_8"
        Me.btt_R2L2S_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_8.TabIndex = 8
        '
        'btt_R2L2S_9
        '
        Me.btt_R2L2S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_9.UseVisualStyleBackColor = False
        Me.btt_R2L2S_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R2L2S_9.Name = "btt_R2L2S_9"
        Me.btt_R2L2S_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_9.TabIndex = 9
        '
        'btt_R2L2S_10
        '
        Me.btt_R2L2S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_10.UseVisualStyleBackColor = False
        Me.btt_R2L2S_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R2L2S_10.Name = "btt_R2L2S_10"
        Me.btt_R2L2S_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_10.TabIndex = 10
        '
        'btt_R2L2S_11
        '
        Me.btt_R2L2S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_11.UseVisualStyleBackColor = False
        Me.btt_R2L2S_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R2L2S_11.Name = "btt_R2L2S_11"
        Me.btt_R2L2S_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_11.TabIndex = 11
        '
        'btt_R2L2S_12
        '
        Me.btt_R2L2S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_12.UseVisualStyleBackColor = False
        Me.btt_R2L2S_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R2L2S_12.Name = "btt_R2L2S_12"
        Me.btt_R2L2S_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_12.TabIndex = 12
        '
        'btt_R2L2S_13
        '
        Me.btt_R2L2S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_13.UseVisualStyleBackColor = False
        Me.btt_R2L2S_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R2L2S_13.Name = "btt_R2L2S_13"
        Me.btt_R2L2S_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_13.TabIndex = 13
        '
        'btt_R2L2S_14
        '
        Me.btt_R2L2S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_14.UseVisualStyleBackColor = False
        Me.btt_R2L2S_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R2L2S_14.Name = "btt_R2L2S_14"
        Me.btt_R2L2S_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_14.TabIndex = 14
        '
        'btt_R2L2S_15
        '
        Me.btt_R2L2S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_15.UseVisualStyleBackColor = False
        Me.btt_R2L2S_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R2L2S_15.Name = "btt_R2L2S_15"
        Me.btt_R2L2S_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2S_15.TabIndex = 15
        '
        'PanelR2L2Noise
        '
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_0)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_1)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_2)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_3)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_4)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_5)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_6)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_7)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_8)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_9)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_10)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_11)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_12)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_13)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_14)
        Me.PanelR2L2Noise.Controls.Add(Me.btt_R2L2N_15)
        Me.PanelR2L2Noise.Location = New System.Drawing.Point(110, 2)
        Me.PanelR2L2Noise.Name = "PanelR2L2Noise"
        Me.PanelR2L2Noise.Size = New System.Drawing.Size(34, 226)
        Me.PanelR2L2Noise.TabIndex = 3
        '
        'btt_R2L2N_0
        '
        Me.btt_R2L2N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_0.UseVisualStyleBackColor = False
        Me.btt_R2L2N_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R2L2N_0.Name = "btt_R2L2N_0"
        Me.btt_R2L2N_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_0.TabIndex = 0
        '
        'btt_R2L2N_1
        '
        Me.btt_R2L2N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_1.UseVisualStyleBackColor = False
        Me.btt_R2L2N_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R2L2N_1.Name = "btt_R2L2N_1"
        Me.btt_R2L2N_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_1.TabIndex = 1
        '
        'btt_R2L2N_2
        '
        Me.btt_R2L2N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_2.UseVisualStyleBackColor = False
        Me.btt_R2L2N_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R2L2N_2.Name = "btt_R2L2N_2"
        Me.btt_R2L2N_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_2.TabIndex = 2
        '
        'btt_R2L2N_3
        '
        Me.btt_R2L2N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_3.UseVisualStyleBackColor = False
        Me.btt_R2L2N_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R2L2N_3.Name = "btt_R2L2N_3"
        Me.btt_R2L2N_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_3.TabIndex = 3
        '
        'btt_R2L2N_4
        '
        Me.btt_R2L2N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_4.UseVisualStyleBackColor = False
        Me.btt_R2L2N_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R2L2N_4.Name = "btt_R2L2N_4"
        Me.btt_R2L2N_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_4.TabIndex = 4
        '
        'btt_R2L2N_5
        '
        Me.btt_R2L2N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_5.UseVisualStyleBackColor = False
        Me.btt_R2L2N_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R2L2N_5.Name = "btt_R2L2N_5"
        Me.btt_R2L2N_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_5.TabIndex = 5
        '
        'btt_R2L2N_6
        '
        Me.btt_R2L2N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_6.UseVisualStyleBackColor = False
        Me.btt_R2L2N_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R2L2N_6.Name = "btt_R2L2N_6"
        Me.btt_R2L2N_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_6.TabIndex = 6
        '
        'btt_R2L2N_7
        '
        Me.btt_R2L2N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_7.UseVisualStyleBackColor = False
        Me.btt_R2L2N_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R2L2N_7.Name = "btt_R2L2N_7"
        Me.btt_R2L2N_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_7.TabIndex = 7
        '
        'btt_R2L2N_8
        '
        Me.btt_R2L2N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_8.UseVisualStyleBackColor = False
        Me.btt_R2L2N_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R2L2N_8.Name = "btt_R2L2N_8"
        Me.btt_R2L2N_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_8.TabIndex = 8
        '
        'btt_R2L2N_9
        '
        Me.btt_R2L2N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_9.UseVisualStyleBackColor = False
        Me.btt_R2L2N_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R2L2N_9.Name = "btt_R2L2N_9"
        Me.btt_R2L2N_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_9.TabIndex = 9
        '
        'btt_R2L2N_10
        '
        Me.btt_R2L2N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_10.UseVisualStyleBackColor = False
        Me.btt_R2L2N_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R2L2N_10.Name = "btt_R2L2N_10"
        Me.btt_R2L2N_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_10.TabIndex = 10
        '
        'btt_R2L2N_11
        '
        Me.btt_R2L2N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_11.UseVisualStyleBackColor = False
        Me.btt_R2L2N_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R2L2N_11.Name = "btt_R2L2N_11"
        Me.btt_R2L2N_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_11.TabIndex = 11
        '
        'btt_R2L2N_12
        '
        Me.btt_R2L2N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_12.UseVisualStyleBackColor = False
        Me.btt_R2L2N_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R2L2N_12.Name = "btt_R2L2N_12"
        Me.btt_R2L2N_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_12.TabIndex = 12
        '
        'btt_R2L2N_13
        '
        Me.btt_R2L2N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_13.UseVisualStyleBackColor = False
        Me.btt_R2L2N_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R2L2N_13.Name = "btt_R2L2N_13"
        Me.btt_R2L2N_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_13.TabIndex = 13
        '
        'btt_R2L2N_14
        '
        Me.btt_R2L2N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_14.UseVisualStyleBackColor = False
        Me.btt_R2L2N_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R2L2N_14.Name = "btt_R2L2N_14"
        Me.btt_R2L2N_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_14.TabIndex = 14
        '
        'btt_R2L2N_15
        '
        Me.btt_R2L2N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_15.UseVisualStyleBackColor = False
        Me.btt_R2L2N_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R2L2N_15.Name = "btt_R2L2N_15"
        Me.btt_R2L2N_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R2L2N_15.TabIndex = 15
        '
        'pnlDigitalValuesA2
        '
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblS1ValueAnt2)
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblN1ValueAnt2)
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblS2ValueAnt2)
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblN2ValueAnt2)
        Me.pnlDigitalValuesA2.Location = New System.Drawing.Point(160, 258)
        Me.pnlDigitalValuesA2.Name = "pnlDigitalValuesA2"
        Me.pnlDigitalValuesA2.Size = New System.Drawing.Size(148, 24)
        Me.pnlDigitalValuesA2.TabIndex = 3
        '
        'lblS1ValueAnt2
        '
        Me.lblS1ValueAnt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS1ValueAnt2.Location = New System.Drawing.Point(2, 2)
        Me.lblS1ValueAnt2.Name = "lblS1ValueAnt2"
        Me.lblS1ValueAnt2.Size = New System.Drawing.Size(34, 20)
        Me.lblS1ValueAnt2.TabIndex = 0
        Me.lblS1ValueAnt2.Text = ""
        '
        'lblN1ValueAnt2
        '
        Me.lblN1ValueAnt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN1ValueAnt2.Location = New System.Drawing.Point(38, 2)
        Me.lblN1ValueAnt2.Name = "lblN1ValueAnt2"
        Me.lblN1ValueAnt2.Size = New System.Drawing.Size(34, 20)
        Me.lblN1ValueAnt2.TabIndex = 1
        Me.lblN1ValueAnt2.Text = ""
        '
        'lblS2ValueAnt2
        '
        Me.lblS2ValueAnt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS2ValueAnt2.Location = New System.Drawing.Point(74, 2)
        Me.lblS2ValueAnt2.Name = "lblS2ValueAnt2"
        Me.lblS2ValueAnt2.Size = New System.Drawing.Size(34, 20)
        Me.lblS2ValueAnt2.TabIndex = 2
        Me.lblS2ValueAnt2.Text = ""
        '
        'lblN2ValueAnt2
        '
        Me.lblN2ValueAnt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN2ValueAnt2.Location = New System.Drawing.Point(110, 2)
        Me.lblN2ValueAnt2.Name = "lblN2ValueAnt2"
        Me.lblN2ValueAnt2.Size = New System.Drawing.Size(34, 20)
        Me.lblN2ValueAnt2.TabIndex = 3
        Me.lblN2ValueAnt2.Text = ""
        '
        'pnlRxLedsLevelsAnt3
        '
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L1Signal)
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L1Noise)
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L2Signal)
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L2Noise)
        Me.pnlRxLedsLevelsAnt3.Location = New System.Drawing.Point(312, 20)
        Me.pnlRxLedsLevelsAnt3.Name = "pnlRxLedsLevelsAnt3"
        Me.pnlRxLedsLevelsAnt3.Size = New System.Drawing.Size(148, 232)
        Me.pnlRxLedsLevelsAnt3.TabIndex = 4
        '
        'PanelR3L1Signal
        '
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_0)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_1)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_2)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_3)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_4)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_5)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_6)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_7)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_8)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_9)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_10)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_11)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_12)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_13)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_14)
        Me.PanelR3L1Signal.Controls.Add(Me.btt_R3L1S_15)
        Me.PanelR3L1Signal.Location = New System.Drawing.Point(2, 2)
        Me.PanelR3L1Signal.Name = "PanelR3L1Signal"
        Me.PanelR3L1Signal.Size = New System.Drawing.Size(34, 226)
        Me.PanelR3L1Signal.TabIndex = 0
        '
        'btt_R3L1S_0
        '
        Me.btt_R3L1S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_0.UseVisualStyleBackColor = False
        Me.btt_R3L1S_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R3L1S_0.Name = "btt_R3L1S_0"
        Me.btt_R3L1S_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_0.TabIndex = 0
        '
        'btt_R3L1S_1
        '
        Me.btt_R3L1S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_1.UseVisualStyleBackColor = False
        Me.btt_R3L1S_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R3L1S_1.Name = "btt_R3L1S_1"
        Me.btt_R3L1S_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_1.TabIndex = 1
        '
        'btt_R3L1S_2
        '
        Me.btt_R3L1S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_2.UseVisualStyleBackColor = False
        Me.btt_R3L1S_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R3L1S_2.Name = "btt_R3L1S_2"
        Me.btt_R3L1S_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_2.TabIndex = 2
        '
        'btt_R3L1S_3
        '
        Me.btt_R3L1S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_3.UseVisualStyleBackColor = False
        Me.btt_R3L1S_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R3L1S_3.Name = "btt_R3L1S_3"
        Me.btt_R3L1S_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_3.TabIndex = 3
        '
        'btt_R3L1S_4
        '
        Me.btt_R3L1S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_4.UseVisualStyleBackColor = False
        Me.btt_R3L1S_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R3L1S_4.Name = "btt_R3L1S_4"
        Me.btt_R3L1S_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_4.TabIndex = 4
        '
        'btt_R3L1S_5
        '
        Me.btt_R3L1S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_5.UseVisualStyleBackColor = False
        Me.btt_R3L1S_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R3L1S_5.Name = "btt_R3L1S_5"
        Me.btt_R3L1S_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_5.TabIndex = 5
        '
        'btt_R3L1S_6
        '
        Me.btt_R3L1S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_6.UseVisualStyleBackColor = False
        Me.btt_R3L1S_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R3L1S_6.Name = "btt_R3L1S_6"
        Me.btt_R3L1S_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_6.TabIndex = 6
        '
        'btt_R3L1S_7
        '
        Me.btt_R3L1S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_7.UseVisualStyleBackColor = False
        Me.btt_R3L1S_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R3L1S_7.Name = "btt_R3L1S_7"
        Me.btt_R3L1S_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_7.TabIndex = 7
        '
        'btt_R3L1S_8
        '
        Me.btt_R3L1S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_8.UseVisualStyleBackColor = False
        Me.btt_R3L1S_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R3L1S_8.Name = "btt_R3L1S_8"
        Me.btt_R3L1S_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_8.TabIndex = 8
        '
        'btt_R3L1S_9
        '
        Me.btt_R3L1S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_9.UseVisualStyleBackColor = False
        Me.btt_R3L1S_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R3L1S_9.Name = "btt_R3L1S_9"
        Me.btt_R3L1S_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_9.TabIndex = 9
        '
        'btt_R3L1S_10
        '
        Me.btt_R3L1S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_10.UseVisualStyleBackColor = False
        Me.btt_R3L1S_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R3L1S_10.Name = "btt_R3L1S_10"
        Me.btt_R3L1S_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_10.TabIndex = 10
        '
        'btt_R3L1S_11
        '
        Me.btt_R3L1S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_11.UseVisualStyleBackColor = False
        Me.btt_R3L1S_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R3L1S_11.Name = "btt_R3L1S_11"
        Me.btt_R3L1S_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_11.TabIndex = 11
        '
        'btt_R3L1S_12
        '
        Me.btt_R3L1S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_12.UseVisualStyleBackColor = False
        Me.btt_R3L1S_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R3L1S_12.Name = "btt_R3L1S_12"
        Me.btt_R3L1S_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_12.TabIndex = 12
        '
        'btt_R3L1S_13
        '
        Me.btt_R3L1S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_13.UseVisualStyleBackColor = False
        Me.btt_R3L1S_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R3L1S_13.Name = "btt_R3L1S_13"
        Me.btt_R3L1S_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_13.TabIndex = 13
        '
        'btt_R3L1S_14
        '
        Me.btt_R3L1S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_14.UseVisualStyleBackColor = False
        Me.btt_R3L1S_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R3L1S_14.Name = "btt_R3L1S_14"
        Me.btt_R3L1S_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_14.TabIndex = 14
        '
        'btt_R3L1S_15
        '
        Me.btt_R3L1S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_15.UseVisualStyleBackColor = False
        Me.btt_R3L1S_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R3L1S_15.Name = "btt_R3L1S_15"
        Me.btt_R3L1S_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1S_15.TabIndex = 15
        '
        'PanelR3L1Noise
        '
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_0)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_1)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_2)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_3)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_4)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_5)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_6)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_7)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_8)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_9)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_10)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_11)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_12)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_13)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_14)
        Me.PanelR3L1Noise.Controls.Add(Me.btt_R3L1N_15)
        Me.PanelR3L1Noise.Location = New System.Drawing.Point(38, 2)
        Me.PanelR3L1Noise.Name = "PanelR3L1Noise"
        Me.PanelR3L1Noise.Size = New System.Drawing.Size(34, 226)
        Me.PanelR3L1Noise.TabIndex = 1
        '
        'btt_R3L1N_0
        '
        Me.btt_R3L1N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_0.UseVisualStyleBackColor = False
        Me.btt_R3L1N_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R3L1N_0.Name = "btt_R3L1N_0"
        Me.btt_R3L1N_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_0.TabIndex = 0
        '
        'btt_R3L1N_1
        '
        Me.btt_R3L1N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_1.UseVisualStyleBackColor = False
        Me.btt_R3L1N_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R3L1N_1.Name = "btt_R3L1N_1"
        Me.btt_R3L1N_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_1.TabIndex = 1
        '
        'btt_R3L1N_2
        '
        Me.btt_R3L1N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_2.UseVisualStyleBackColor = False
        Me.btt_R3L1N_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R3L1N_2.Name = "btt_R3L1N_2"
        Me.btt_R3L1N_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_2.TabIndex = 2
        '
        'btt_R3L1N_3
        '
        Me.btt_R3L1N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_3.UseVisualStyleBackColor = False
        Me.btt_R3L1N_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R3L1N_3.Name = "btt_R3L1N_3"
        Me.btt_R3L1N_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_3.TabIndex = 3
        '
        'btt_R3L1N_4
        '
        Me.btt_R3L1N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_4.UseVisualStyleBackColor = False
        Me.btt_R3L1N_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R3L1N_4.Name = "btt_R3L1N_4"
        Me.btt_R3L1N_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_4.TabIndex = 4
        '
        'btt_R3L1N_5
        '
        Me.btt_R3L1N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_5.UseVisualStyleBackColor = False
        Me.btt_R3L1N_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R3L1N_5.Name = "btt_R3L1N_5"
        Me.btt_R3L1N_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_5.TabIndex = 5
        '
        'btt_R3L1N_6
        '
        Me.btt_R3L1N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_6.UseVisualStyleBackColor = False
        Me.btt_R3L1N_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R3L1N_6.Name = "btt_R3L1N_6"
        Me.btt_R3L1N_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_6.TabIndex = 6
        '
        'btt_R3L1N_7
        '
        Me.btt_R3L1N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_7.UseVisualStyleBackColor = False
        Me.btt_R3L1N_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R3L1N_7.Name = "btt_R3L1N_7"
        Me.btt_R3L1N_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_7.TabIndex = 7
        '
        'btt_R3L1N_8
        '
        Me.btt_R3L1N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_8.UseVisualStyleBackColor = False
        Me.btt_R3L1N_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R3L1N_8.Name = "btt_R3L1N_8"
        Me.btt_R3L1N_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_8.TabIndex = 8
        '
        'btt_R3L1N_9
        '
        Me.btt_R3L1N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_9.UseVisualStyleBackColor = False
        Me.btt_R3L1N_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R3L1N_9.Name = "btt_R3L1N_9"
        Me.btt_R3L1N_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_9.TabIndex = 9
        '
        'btt_R3L1N_10
        '
        Me.btt_R3L1N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_10.UseVisualStyleBackColor = False
        Me.btt_R3L1N_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R3L1N_10.Name = "btt_R3L1N_10"
        Me.btt_R3L1N_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_10.TabIndex = 10
        '
        'btt_R3L1N_11
        '
        Me.btt_R3L1N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_11.UseVisualStyleBackColor = False
        Me.btt_R3L1N_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R3L1N_11.Name = "btt_R3L1N_11"
        Me.btt_R3L1N_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_11.TabIndex = 11
        '
        'btt_R3L1N_12
        '
        Me.btt_R3L1N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_12.UseVisualStyleBackColor = False
        Me.btt_R3L1N_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R3L1N_12.Name = "btt_R3L1N_12"
        Me.btt_R3L1N_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_12.TabIndex = 12
        '
        'btt_R3L1N_13
        '
        Me.btt_R3L1N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_13.UseVisualStyleBackColor = False
        Me.btt_R3L1N_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R3L1N_13.Name = "btt_R3L1N_13"
        Me.btt_R3L1N_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_13.TabIndex = 13
        '
        'btt_R3L1N_14
        '
        Me.btt_R3L1N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_14.UseVisualStyleBackColor = False
        Me.btt_R3L1N_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R3L1N_14.Name = "btt_R3L1N_14"
        Me.btt_R3L1N_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_14.TabIndex = 14
        '
        'btt_R3L1N_15
        '
        Me.btt_R3L1N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_15.UseVisualStyleBackColor = False
        Me.btt_R3L1N_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R3L1N_15.Name = "btt_R3L1N_15"
        Me.btt_R3L1N_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L1N_15.TabIndex = 15
        '
        'PanelR3L2Signal
        '
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_0)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_1)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_2)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_3)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_4)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_5)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_6)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_7)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_8)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_9)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_10)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_11)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_12)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_13)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_14)
        Me.PanelR3L2Signal.Controls.Add(Me.btt_R3L2S_15)
        Me.PanelR3L2Signal.Location = New System.Drawing.Point(74, 2)
        Me.PanelR3L2Signal.Name = "PanelR3L2Signal"
        Me.PanelR3L2Signal.Size = New System.Drawing.Size(34, 226)
        Me.PanelR3L2Signal.TabIndex = 2
        '
        'btt_R3L2S_0
        '
        Me.btt_R3L2S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_0.UseVisualStyleBackColor = False
        Me.btt_R3L2S_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R3L2S_0.Name = "btt_R3L2S_0"
        Me.btt_R3L2S_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_0.TabIndex = 0
        '
        'btt_R3L2S_1
        '
        Me.btt_R3L2S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_1.UseVisualStyleBackColor = False
        Me.btt_R3L2S_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R3L2S_1.Name = "btt_R3L2S_1"
        Me.btt_R3L2S_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_1.TabIndex = 1
        '
        'btt_R3L2S_2
        '
        Me.btt_R3L2S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_2.UseVisualStyleBackColor = False
        Me.btt_R3L2S_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R3L2S_2.Name = "btt_R3L2S_2"
        Me.btt_R3L2S_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_2.TabIndex = 2
        '
        'btt_R3L2S_3
        '
        Me.btt_R3L2S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_3.UseVisualStyleBackColor = False
        Me.btt_R3L2S_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R3L2S_3.Name = "btt_R3L2S_3"
        Me.btt_R3L2S_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_3.TabIndex = 3
        '
        'btt_R3L2S_4
        '
        Me.btt_R3L2S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_4.UseVisualStyleBackColor = False
        Me.btt_R3L2S_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R3L2S_4.Name = "btt_R3L2S_4"
        Me.btt_R3L2S_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_4.TabIndex = 4
        '
        'btt_R3L2S_5
        '
        Me.btt_R3L2S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_5.UseVisualStyleBackColor = False
        Me.btt_R3L2S_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R3L2S_5.Name = "btt_R3L2S_5"
        Me.btt_R3L2S_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_5.TabIndex = 5
        '
        'btt_R3L2S_6
        '
        Me.btt_R3L2S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_6.UseVisualStyleBackColor = False
        Me.btt_R3L2S_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R3L2S_6.Name = "btt_R3L2S_6"
        Me.btt_R3L2S_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_6.TabIndex = 6
        '
        'btt_R3L2S_7
        '
        Me.btt_R3L2S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_7.UseVisualStyleBackColor = False
        Me.btt_R3L2S_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R3L2S_7.Name = "btt_R3L2S_7"
        Me.btt_R3L2S_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_7.TabIndex = 7
        '
        'btt_R3L2S_8
        '
        Me.btt_R3L2S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_8.UseVisualStyleBackColor = False
        Me.btt_R3L2S_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R3L2S_8.Name = "btt_R3L2S_8"
        Me.btt_R3L2S_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_8.TabIndex = 8
        '
        'btt_R3L2S_9
        '
        Me.btt_R3L2S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_9.UseVisualStyleBackColor = False
        Me.btt_R3L2S_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R3L2S_9.Name = "btt_R3L2S_9"
        Me.btt_R3L2S_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_9.TabIndex = 9
        '
        'btt_R3L2S_10
        '
        Me.btt_R3L2S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_10.UseVisualStyleBackColor = False
        Me.btt_R3L2S_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R3L2S_10.Name = "btt_R3L2S_10"
        Me.btt_R3L2S_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_10.TabIndex = 10
        '
        'btt_R3L2S_11
        '
        Me.btt_R3L2S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_11.UseVisualStyleBackColor = False
        Me.btt_R3L2S_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R3L2S_11.Name = "btt_R3L2S_11"
        Me.btt_R3L2S_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_11.TabIndex = 11
        '
        'btt_R3L2S_12
        '
        Me.btt_R3L2S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_12.UseVisualStyleBackColor = False
        Me.btt_R3L2S_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R3L2S_12.Name = "btt_R3L2S_12"
        Me.btt_R3L2S_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_12.TabIndex = 12
        '
        'btt_R3L2S_13
        '
        Me.btt_R3L2S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_13.UseVisualStyleBackColor = False
        Me.btt_R3L2S_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R3L2S_13.Name = "btt_R3L2S_13"
        Me.btt_R3L2S_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_13.TabIndex = 13
        '
        'btt_R3L2S_14
        '
        Me.btt_R3L2S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_14.UseVisualStyleBackColor = False
        Me.btt_R3L2S_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R3L2S_14.Name = "btt_R3L2S_14"
        Me.btt_R3L2S_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_14.TabIndex = 14
        '
        'btt_R3L2S_15
        '
        Me.btt_R3L2S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_15.UseVisualStyleBackColor = False
        Me.btt_R3L2S_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R3L2S_15.Name = "btt_R3L2S_15"
        Me.btt_R3L2S_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2S_15.TabIndex = 15
        '
        'PanelR3L2Noise
        '
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_0)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_1)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_2)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_3)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_4)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_5)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_6)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_7)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_8)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_9)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_10)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_11)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_12)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_13)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_14)
        Me.PanelR3L2Noise.Controls.Add(Me.btt_R3L2N_15)
        Me.PanelR3L2Noise.Location = New System.Drawing.Point(110, 2)
        Me.PanelR3L2Noise.Name = "PanelR3L2Noise"
        Me.PanelR3L2Noise.Size = New System.Drawing.Size(34, 226)
        Me.PanelR3L2Noise.TabIndex = 3
        '
        'btt_R3L2N_0
        '
        Me.btt_R3L2N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_0.UseVisualStyleBackColor = False
        Me.btt_R3L2N_0.Location = New System.Drawing.Point(2, 210)
        Me.btt_R3L2N_0.Name = "btt_R3L2N_0"
        Me.btt_R3L2N_0.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_0.TabIndex = 0
        '
        'btt_R3L2N_1
        '
        Me.btt_R3L2N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_1.UseVisualStyleBackColor = False
        Me.btt_R3L2N_1.Location = New System.Drawing.Point(2, 196)
        Me.btt_R3L2N_1.Name = "btt_R3L2N_1"
        Me.btt_R3L2N_1.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_1.TabIndex = 1
        '
        'btt_R3L2N_2
        '
        Me.btt_R3L2N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_2.UseVisualStyleBackColor = False
        Me.btt_R3L2N_2.Location = New System.Drawing.Point(2, 182)
        Me.btt_R3L2N_2.Name = "btt_R3L2N_2"
        Me.btt_R3L2N_2.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_2.TabIndex = 2
        '
        'btt_R3L2N_3
        '
        Me.btt_R3L2N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_3.UseVisualStyleBackColor = False
        Me.btt_R3L2N_3.Location = New System.Drawing.Point(2, 168)
        Me.btt_R3L2N_3.Name = "btt_R3L2N_3"
        Me.btt_R3L2N_3.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_3.TabIndex = 3
        '
        'btt_R3L2N_4
        '
        Me.btt_R3L2N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_4.UseVisualStyleBackColor = False
        Me.btt_R3L2N_4.Location = New System.Drawing.Point(2, 154)
        Me.btt_R3L2N_4.Name = "btt_R3L2N_4"
        Me.btt_R3L2N_4.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_4.TabIndex = 4
        '
        'btt_R3L2N_5
        '
        Me.btt_R3L2N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_5.UseVisualStyleBackColor = False
        Me.btt_R3L2N_5.Location = New System.Drawing.Point(2, 140)
        Me.btt_R3L2N_5.Name = "btt_R3L2N_5"
        Me.btt_R3L2N_5.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_5.TabIndex = 5
        '
        'btt_R3L2N_6
        '
        Me.btt_R3L2N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_6.UseVisualStyleBackColor = False
        Me.btt_R3L2N_6.Location = New System.Drawing.Point(2, 126)
        Me.btt_R3L2N_6.Name = "btt_R3L2N_6"
        Me.btt_R3L2N_6.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_6.TabIndex = 6
        '
        'btt_R3L2N_7
        '
        Me.btt_R3L2N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_7.UseVisualStyleBackColor = False
        Me.btt_R3L2N_7.Location = New System.Drawing.Point(2, 112)
        Me.btt_R3L2N_7.Name = "btt_R3L2N_7"
        Me.btt_R3L2N_7.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_7.TabIndex = 7
        '
        'btt_R3L2N_8
        '
        Me.btt_R3L2N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_8.UseVisualStyleBackColor = False
        Me.btt_R3L2N_8.Location = New System.Drawing.Point(2, 98)
        Me.btt_R3L2N_8.Name = "btt_R3L2N_8"
        Me.btt_R3L2N_8.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_8.TabIndex = 8
        '
        'btt_R3L2N_9
        '
        Me.btt_R3L2N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_9.UseVisualStyleBackColor = False
        Me.btt_R3L2N_9.Location = New System.Drawing.Point(2, 84)
        Me.btt_R3L2N_9.Name = "btt_R3L2N_9"
        Me.btt_R3L2N_9.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_9.TabIndex = 9
        '
        'btt_R3L2N_10
        '
        Me.btt_R3L2N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_10.UseVisualStyleBackColor = False
        Me.btt_R3L2N_10.Location = New System.Drawing.Point(2, 70)
        Me.btt_R3L2N_10.Name = "btt_R3L2N_10"
        Me.btt_R3L2N_10.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_10.TabIndex = 10
        '
        'btt_R3L2N_11
        '
        Me.btt_R3L2N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_11.UseVisualStyleBackColor = False
        Me.btt_R3L2N_11.Location = New System.Drawing.Point(2, 56)
        Me.btt_R3L2N_11.Name = "btt_R3L2N_11"
        Me.btt_R3L2N_11.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_11.TabIndex = 11
        '
        'btt_R3L2N_12
        '
        Me.btt_R3L2N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_12.UseVisualStyleBackColor = False
        Me.btt_R3L2N_12.Location = New System.Drawing.Point(2, 42)
        Me.btt_R3L2N_12.Name = "btt_R3L2N_12"
        Me.btt_R3L2N_12.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_12.TabIndex = 12
        '
        'btt_R3L2N_13
        '
        Me.btt_R3L2N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_13.UseVisualStyleBackColor = False
        Me.btt_R3L2N_13.Location = New System.Drawing.Point(2, 28)
        Me.btt_R3L2N_13.Name = "btt_R3L2N_13"
        Me.btt_R3L2N_13.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_13.TabIndex = 13
        '
        'btt_R3L2N_14
        '
        Me.btt_R3L2N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_14.UseVisualStyleBackColor = False
        Me.btt_R3L2N_14.Location = New System.Drawing.Point(2, 14)
        Me.btt_R3L2N_14.Name = "btt_R3L2N_14"
        Me.btt_R3L2N_14.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_14.TabIndex = 14
        '
        'btt_R3L2N_15
        '
        Me.btt_R3L2N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_15.UseVisualStyleBackColor = False
        Me.btt_R3L2N_15.Location = New System.Drawing.Point(2, 0)
        Me.btt_R3L2N_15.Name = "btt_R3L2N_15"
        Me.btt_R3L2N_15.Size = New System.Drawing.Size(30, 12)
        Me.btt_R3L2N_15.TabIndex = 15
        '
        'pnlDigitalValuesA3
        '
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblS1ValueAnt3)
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblN1ValueAnt3)
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblS2ValueAnt3)
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblN2ValueAnt3)
        Me.pnlDigitalValuesA3.Location = New System.Drawing.Point(312, 258)
        Me.pnlDigitalValuesA3.Name = "pnlDigitalValuesA3"
        Me.pnlDigitalValuesA3.Size = New System.Drawing.Size(148, 24)
        Me.pnlDigitalValuesA3.TabIndex = 5
        '
        'lblS1ValueAnt3
        '
        Me.lblS1ValueAnt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS1ValueAnt3.Location = New System.Drawing.Point(2, 2)
        Me.lblS1ValueAnt3.Name = "lblS1ValueAnt3"
        Me.lblS1ValueAnt3.Size = New System.Drawing.Size(34, 20)
        Me.lblS1ValueAnt3.TabIndex = 0
        Me.lblS1ValueAnt3.Text = ""
        '
        'lblN1ValueAnt3
        '
        Me.lblN1ValueAnt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN1ValueAnt3.Location = New System.Drawing.Point(38, 2)
        Me.lblN1ValueAnt3.Name = "lblN1ValueAnt3"
        Me.lblN1ValueAnt3.Size = New System.Drawing.Size(34, 20)
        Me.lblN1ValueAnt3.TabIndex = 1
        Me.lblN1ValueAnt3.Text = ""
        '
        'lblS2ValueAnt3
        '
        Me.lblS2ValueAnt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS2ValueAnt3.Location = New System.Drawing.Point(74, 2)
        Me.lblS2ValueAnt3.Name = "lblS2ValueAnt3"
        Me.lblS2ValueAnt3.Size = New System.Drawing.Size(34, 20)
        Me.lblS2ValueAnt3.TabIndex = 2
        Me.lblS2ValueAnt3.Text = ""
        '
        'lblN2ValueAnt3
        '
        Me.lblN2ValueAnt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblN2ValueAnt3.Location = New System.Drawing.Point(110, 2)
        Me.lblN2ValueAnt3.Name = "lblN2ValueAnt3"
        Me.lblN2ValueAnt3.Size = New System.Drawing.Size(34, 20)
        Me.lblN2ValueAnt3.TabIndex = 3
        Me.lblN2ValueAnt3.Text = ""
        '
        'TabPageScope
        '
        Me.TabPageScope.Controls.Add(Me.lblRxScope)
        Me.TabPageScope.Controls.Add(Me.lblDeactivatorScope)
        Me.TabPageScope.UseVisualStyleBackColor = True
        Me.TabPageScope.Location = New System.Drawing.Point(4, 22)
        Me.TabPageScope.Name = "TabPageScope"
        Me.TabPageScope.Size = New System.Drawing.Size(476, 574)
        Me.TabPageScope.TabIndex = 1
        Me.TabPageScope.Text = "Scope"
        '
        'lblRxScope
        '
        Me.lblRxScope.BackColor = System.Drawing.Color.Black
        Me.lblRxScope.Location = New System.Drawing.Point(8, 8)
        Me.lblRxScope.Name = "lblRxScope"
        Me.lblRxScope.Size = New System.Drawing.Size(460, 260)
        Me.lblRxScope.TabIndex = 0
        '
        'lblDeactivatorScope
        '
        Me.lblDeactivatorScope.BackColor = System.Drawing.Color.Black
        Me.lblDeactivatorScope.Location = New System.Drawing.Point(8, 280)
        Me.lblDeactivatorScope.Name = "lblDeactivatorScope"
        Me.lblDeactivatorScope.Size = New System.Drawing.Size(460, 260)
        Me.lblDeactivatorScope.TabIndex = 1
        '
        'TabPageAlarms
        '
        Me.TabPageAlarms.Controls.Add(Me.GroupBoxAlarmsSound)
        Me.TabPageAlarms.Controls.Add(Me.GroupBoxRxAnt1Blinks)
        Me.TabPageAlarms.Controls.Add(Me.GroupBoxRxAnt2Blinks)
        Me.TabPageAlarms.Controls.Add(Me.GroupBoxRxAnt3Blinks)
        Me.TabPageAlarms.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAlarms.UseVisualStyleBackColor = True
        Me.TabPageAlarms.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAlarms.Name = "TabPageAlarms"
        Me.TabPageAlarms.Size = New System.Drawing.Size(748, 620)
        Me.TabPageAlarms.TabIndex = 3
        Me.TabPageAlarms.Text = "Alarms"
        '
        'GroupBoxAlarmsSound
        '
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblColumnTimes)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblColumnFirstBeepTime)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblColumnOffTime)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblColumnEvensBeepTime)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblColumnOddsBeepTime)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblAlarmTagAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbTimesTagAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbFirstBeepTimeTagAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOffTimeTagAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbEvensBeepTagAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOddsBeepTagAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.chkSilenceTagAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblAlarmNearTag)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbTimesNearTag)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbFirstBeepTimeNearTag)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOffTimeNearTag)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbEvensBeepTimeNearTag)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOddsBeepTimeNearTag)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblAlarmJammerAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbTimesJammerAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbFirstBeepTimeJammerAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOffTimeJammerAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbEvensBeepTimeJammerAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOddsBeepTimeJammerAlarm)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblAlarmIns)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbTimesIns)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbFirstBeepTimeIns)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOffTimeIns)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbEvensBeepTimeIns)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOddsBeepTimeIns)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblAlarmOuts)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbTimesOuts)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbFirstBeepTimeOuts)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOffTimeOuts)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbEvensBeepTimeOuts)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOddsBeepTimeOuts)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblAlarmBadSync)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbTimesBadSync)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbFirstBeepTimeBadSync)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOffTimeBadSync)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbEvensBeepTimeBadSync)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOddsBeepTimeBadSync)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.lblAlarmPCounterLocked)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbTimesPCounterLocked)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbFirstBeepTimePCounterLocked)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOffTimePCounterLocked)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbEvensBeepTimePCounterLocked)
        Me.GroupBoxAlarmsSound.Controls.Add(Me.cmbOddsBeepTimePCounterLocked)
        Me.GroupBoxAlarmsSound.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxAlarmsSound.Name = "GroupBoxAlarmsSound"
        Me.GroupBoxAlarmsSound.Size = New System.Drawing.Size(730, 276)
        Me.GroupBoxAlarmsSound.TabIndex = 0
        Me.GroupBoxAlarmsSound.Text = "Alarms"
        '
        'lblColumnTimes
        '
        Me.lblColumnTimes.Location = New System.Drawing.Point(150, 20)
        Me.lblColumnTimes.Name = "lblColumnTimes"
        Me.lblColumnTimes.Size = New System.Drawing.Size(92, 18)
        Me.lblColumnTimes.TabIndex = 0
        Me.lblColumnTimes.Text = "Times"
        '
        'lblColumnFirstBeepTime
        '
        Me.lblColumnFirstBeepTime.Location = New System.Drawing.Point(250, 20)
        Me.lblColumnFirstBeepTime.Name = "lblColumnFirstBeepTime"
        Me.lblColumnFirstBeepTime.Size = New System.Drawing.Size(92, 18)
        Me.lblColumnFirstBeepTime.TabIndex = 1
        Me.lblColumnFirstBeepTime.Text = "First beep (s)"
        '
        'lblColumnOffTime
        '
        Me.lblColumnOffTime.Location = New System.Drawing.Point(350, 20)
        Me.lblColumnOffTime.Name = "lblColumnOffTime"
        Me.lblColumnOffTime.Size = New System.Drawing.Size(92, 18)
        Me.lblColumnOffTime.TabIndex = 2
        Me.lblColumnOffTime.Text = "Off time (s)"
        '
        'lblColumnEvensBeepTime
        '
        Me.lblColumnEvensBeepTime.Location = New System.Drawing.Point(450, 20)
        Me.lblColumnEvensBeepTime.Name = "lblColumnEvensBeepTime"
        Me.lblColumnEvensBeepTime.Size = New System.Drawing.Size(92, 18)
        Me.lblColumnEvensBeepTime.TabIndex = 3
        Me.lblColumnEvensBeepTime.Text = "Evens beep (s)"
        '
        'lblColumnOddsBeepTime
        '
        Me.lblColumnOddsBeepTime.Location = New System.Drawing.Point(550, 20)
        Me.lblColumnOddsBeepTime.Name = "lblColumnOddsBeepTime"
        Me.lblColumnOddsBeepTime.Size = New System.Drawing.Size(92, 18)
        Me.lblColumnOddsBeepTime.TabIndex = 4
        Me.lblColumnOddsBeepTime.Text = "Odds beep (s)"
        '
        'lblAlarmTagAlarm
        '
        Me.lblAlarmTagAlarm.Location = New System.Drawing.Point(10, 45)
        Me.lblAlarmTagAlarm.Name = "lblAlarmTagAlarm"
        Me.lblAlarmTagAlarm.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmTagAlarm.TabIndex = 5
        Me.lblAlarmTagAlarm.Text = "Tag alarm"
        '
        'cmbTimesTagAlarm
        '
        Me.cmbTimesTagAlarm.FormattingEnabled = True
        Me.cmbTimesTagAlarm.Location = New System.Drawing.Point(150, 42)
        Me.cmbTimesTagAlarm.Name = "cmbTimesTagAlarm"
        Me.cmbTimesTagAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbTimesTagAlarm.TabIndex = 6
        '
        'cmbFirstBeepTimeTagAlarm
        '
        Me.cmbFirstBeepTimeTagAlarm.FormattingEnabled = True
        Me.cmbFirstBeepTimeTagAlarm.Location = New System.Drawing.Point(250, 42)
        Me.cmbFirstBeepTimeTagAlarm.Name = "cmbFirstBeepTimeTagAlarm"
        Me.cmbFirstBeepTimeTagAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbFirstBeepTimeTagAlarm.TabIndex = 7
        '
        'cmbOffTimeTagAlarm
        '
        Me.cmbOffTimeTagAlarm.FormattingEnabled = True
        Me.cmbOffTimeTagAlarm.Location = New System.Drawing.Point(350, 42)
        Me.cmbOffTimeTagAlarm.Name = "cmbOffTimeTagAlarm"
        Me.cmbOffTimeTagAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbOffTimeTagAlarm.TabIndex = 8
        '
        'cmbEvensBeepTagAlarm
        '
        Me.cmbEvensBeepTagAlarm.FormattingEnabled = True
        Me.cmbEvensBeepTagAlarm.Location = New System.Drawing.Point(450, 42)
        Me.cmbEvensBeepTagAlarm.Name = "cmbEvensBeepTagAlarm"
        Me.cmbEvensBeepTagAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbEvensBeepTagAlarm.TabIndex = 9
        '
        'cmbOddsBeepTagAlarm
        '
        Me.cmbOddsBeepTagAlarm.FormattingEnabled = True
        Me.cmbOddsBeepTagAlarm.Location = New System.Drawing.Point(550, 42)
        Me.cmbOddsBeepTagAlarm.Name = "cmbOddsBeepTagAlarm"
        Me.cmbOddsBeepTagAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbOddsBeepTagAlarm.TabIndex = 10
        '
        'chkSilenceTagAlarm
        '
        Me.chkSilenceTagAlarm.UseVisualStyleBackColor = True
        Me.chkSilenceTagAlarm.Location = New System.Drawing.Point(652, 42)
        Me.chkSilenceTagAlarm.Name = "chkSilenceTagAlarm"
        Me.chkSilenceTagAlarm.Size = New System.Drawing.Size(72, 24)
        Me.chkSilenceTagAlarm.TabIndex = 11
        Me.chkSilenceTagAlarm.Text = "Silence"
        '
        'lblAlarmNearTag
        '
        Me.lblAlarmNearTag.Location = New System.Drawing.Point(10, 77)
        Me.lblAlarmNearTag.Name = "lblAlarmNearTag"
        Me.lblAlarmNearTag.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmNearTag.TabIndex = 12
        Me.lblAlarmNearTag.Text = "Near tag"
        '
        'cmbTimesNearTag
        '
        Me.cmbTimesNearTag.FormattingEnabled = True
        Me.cmbTimesNearTag.Location = New System.Drawing.Point(150, 74)
        Me.cmbTimesNearTag.Name = "cmbTimesNearTag"
        Me.cmbTimesNearTag.Size = New System.Drawing.Size(92, 21)
        Me.cmbTimesNearTag.TabIndex = 13
        '
        'cmbFirstBeepTimeNearTag
        '
        Me.cmbFirstBeepTimeNearTag.FormattingEnabled = True
        Me.cmbFirstBeepTimeNearTag.Location = New System.Drawing.Point(250, 74)
        Me.cmbFirstBeepTimeNearTag.Name = "cmbFirstBeepTimeNearTag"
        Me.cmbFirstBeepTimeNearTag.Size = New System.Drawing.Size(92, 21)
        Me.cmbFirstBeepTimeNearTag.TabIndex = 14
        '
        'cmbOffTimeNearTag
        '
        Me.cmbOffTimeNearTag.FormattingEnabled = True
        Me.cmbOffTimeNearTag.Location = New System.Drawing.Point(350, 74)
        Me.cmbOffTimeNearTag.Name = "cmbOffTimeNearTag"
        Me.cmbOffTimeNearTag.Size = New System.Drawing.Size(92, 21)
        Me.cmbOffTimeNearTag.TabIndex = 15
        '
        'cmbEvensBeepTimeNearTag
        '
        Me.cmbEvensBeepTimeNearTag.FormattingEnabled = True
        Me.cmbEvensBeepTimeNearTag.Location = New System.Drawing.Point(450, 74)
        Me.cmbEvensBeepTimeNearTag.Name = "cmbEvensBeepTimeNearTag"
        Me.cmbEvensBeepTimeNearTag.Size = New System.Drawing.Size(92, 21)
        Me.cmbEvensBeepTimeNearTag.TabIndex = 16
        '
        'cmbOddsBeepTimeNearTag
        '
        Me.cmbOddsBeepTimeNearTag.FormattingEnabled = True
        Me.cmbOddsBeepTimeNearTag.Location = New System.Drawing.Point(550, 74)
        Me.cmbOddsBeepTimeNearTag.Name = "cmbOddsBeepTimeNearTag"
        Me.cmbOddsBeepTimeNearTag.Size = New System.Drawing.Size(92, 21)
        Me.cmbOddsBeepTimeNearTag.TabIndex = 17
        '
        'lblAlarmJammerAlarm
        '
        Me.lblAlarmJammerAlarm.Location = New System.Drawing.Point(10, 109)
        Me.lblAlarmJammerAlarm.Name = "lblAlarmJammerAlarm"
        Me.lblAlarmJammerAlarm.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmJammerAlarm.TabIndex = 18
        Me.lblAlarmJammerAlarm.Text = "Jammer"
        '
        'cmbTimesJammerAlarm
        '
        Me.cmbTimesJammerAlarm.FormattingEnabled = True
        Me.cmbTimesJammerAlarm.Location = New System.Drawing.Point(150, 106)
        Me.cmbTimesJammerAlarm.Name = "cmbTimesJammerAlarm"
        Me.cmbTimesJammerAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbTimesJammerAlarm.TabIndex = 19
        '
        'cmbFirstBeepTimeJammerAlarm
        '
        Me.cmbFirstBeepTimeJammerAlarm.FormattingEnabled = True
        Me.cmbFirstBeepTimeJammerAlarm.Location = New System.Drawing.Point(250, 106)
        Me.cmbFirstBeepTimeJammerAlarm.Name = "cmbFirstBeepTimeJammerAlarm"
        Me.cmbFirstBeepTimeJammerAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbFirstBeepTimeJammerAlarm.TabIndex = 20
        '
        'cmbOffTimeJammerAlarm
        '
        Me.cmbOffTimeJammerAlarm.FormattingEnabled = True
        Me.cmbOffTimeJammerAlarm.Location = New System.Drawing.Point(350, 106)
        Me.cmbOffTimeJammerAlarm.Name = "cmbOffTimeJammerAlarm"
        Me.cmbOffTimeJammerAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbOffTimeJammerAlarm.TabIndex = 21
        '
        'cmbEvensBeepTimeJammerAlarm
        '
        Me.cmbEvensBeepTimeJammerAlarm.FormattingEnabled = True
        Me.cmbEvensBeepTimeJammerAlarm.Location = New System.Drawing.Point(450, 106)
        Me.cmbEvensBeepTimeJammerAlarm.Name = "cmbEvensBeepTimeJammerAlarm"
        Me.cmbEvensBeepTimeJammerAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbEvensBeepTimeJammerAlarm.TabIndex = 22
        '
        'cmbOddsBeepTimeJammerAlarm
        '
        Me.cmbOddsBeepTimeJammerAlarm.FormattingEnabled = True
        Me.cmbOddsBeepTimeJammerAlarm.Location = New System.Drawing.Point(550, 106)
        Me.cmbOddsBeepTimeJammerAlarm.Name = "cmbOddsBeepTimeJammerAlarm"
        Me.cmbOddsBeepTimeJammerAlarm.Size = New System.Drawing.Size(92, 21)
        Me.cmbOddsBeepTimeJammerAlarm.TabIndex = 23
        '
        'lblAlarmIns
        '
        Me.lblAlarmIns.Location = New System.Drawing.Point(10, 141)
        Me.lblAlarmIns.Name = "lblAlarmIns"
        Me.lblAlarmIns.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmIns.TabIndex = 24
        Me.lblAlarmIns.Text = "Ins"
        '
        'cmbTimesIns
        '
        Me.cmbTimesIns.FormattingEnabled = True
        Me.cmbTimesIns.Location = New System.Drawing.Point(150, 138)
        Me.cmbTimesIns.Name = "cmbTimesIns"
        Me.cmbTimesIns.Size = New System.Drawing.Size(92, 21)
        Me.cmbTimesIns.TabIndex = 25
        '
        'cmbFirstBeepTimeIns
        '
        Me.cmbFirstBeepTimeIns.FormattingEnabled = True
        Me.cmbFirstBeepTimeIns.Location = New System.Drawing.Point(250, 138)
        Me.cmbFirstBeepTimeIns.Name = "cmbFirstBeepTimeIns"
        Me.cmbFirstBeepTimeIns.Size = New System.Drawing.Size(92, 21)
        Me.cmbFirstBeepTimeIns.TabIndex = 26
        '
        'cmbOffTimeIns
        '
        Me.cmbOffTimeIns.FormattingEnabled = True
        Me.cmbOffTimeIns.Location = New System.Drawing.Point(350, 138)
        Me.cmbOffTimeIns.Name = "cmbOffTimeIns"
        Me.cmbOffTimeIns.Size = New System.Drawing.Size(92, 21)
        Me.cmbOffTimeIns.TabIndex = 27
        '
        'cmbEvensBeepTimeIns
        '
        Me.cmbEvensBeepTimeIns.FormattingEnabled = True
        Me.cmbEvensBeepTimeIns.Location = New System.Drawing.Point(450, 138)
        Me.cmbEvensBeepTimeIns.Name = "cmbEvensBeepTimeIns"
        Me.cmbEvensBeepTimeIns.Size = New System.Drawing.Size(92, 21)
        Me.cmbEvensBeepTimeIns.TabIndex = 28
        '
        'cmbOddsBeepTimeIns
        '
        Me.cmbOddsBeepTimeIns.FormattingEnabled = True
        Me.cmbOddsBeepTimeIns.Location = New System.Drawing.Point(550, 138)
        Me.cmbOddsBeepTimeIns.Name = "cmbOddsBeepTimeIns"
        Me.cmbOddsBeepTimeIns.Size = New System.Drawing.Size(92, 21)
        Me.cmbOddsBeepTimeIns.TabIndex = 29
        '
        'lblAlarmOuts
        '
        Me.lblAlarmOuts.Location = New System.Drawing.Point(10, 173)
        Me.lblAlarmOuts.Name = "lblAlarmOuts"
        Me.lblAlarmOuts.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmOuts.TabIndex = 30
        Me.lblAlarmOuts.Text = "Outs"
        '
        'cmbTimesOuts
        '
        Me.cmbTimesOuts.FormattingEnabled = True
        Me.cmbTimesOuts.Location = New System.Drawing.Point(150, 170)
        Me.cmbTimesOuts.Name = "cmbTimesOuts"
        Me.cmbTimesOuts.Size = New System.Drawing.Size(92, 21)
        Me.cmbTimesOuts.TabIndex = 31
        '
        'cmbFirstBeepTimeOuts
        '
        Me.cmbFirstBeepTimeOuts.FormattingEnabled = True
        Me.cmbFirstBeepTimeOuts.Location = New System.Drawing.Point(250, 170)
        Me.cmbFirstBeepTimeOuts.Name = "cmbFirstBeepTimeOuts"
        Me.cmbFirstBeepTimeOuts.Size = New System.Drawing.Size(92, 21)
        Me.cmbFirstBeepTimeOuts.TabIndex = 32
        '
        'cmbOffTimeOuts
        '
        Me.cmbOffTimeOuts.FormattingEnabled = True
        Me.cmbOffTimeOuts.Location = New System.Drawing.Point(350, 170)
        Me.cmbOffTimeOuts.Name = "cmbOffTimeOuts"
        Me.cmbOffTimeOuts.Size = New System.Drawing.Size(92, 21)
        Me.cmbOffTimeOuts.TabIndex = 33
        '
        'cmbEvensBeepTimeOuts
        '
        Me.cmbEvensBeepTimeOuts.FormattingEnabled = True
        Me.cmbEvensBeepTimeOuts.Location = New System.Drawing.Point(450, 170)
        Me.cmbEvensBeepTimeOuts.Name = "cmbEvensBeepTimeOuts"
        Me.cmbEvensBeepTimeOuts.Size = New System.Drawing.Size(92, 21)
        Me.cmbEvensBeepTimeOuts.TabIndex = 34
        '
        'cmbOddsBeepTimeOuts
        '
        Me.cmbOddsBeepTimeOuts.FormattingEnabled = True
        Me.cmbOddsBeepTimeOuts.Location = New System.Drawing.Point(550, 170)
        Me.cmbOddsBeepTimeOuts.Name = "cmbOddsBeepTimeOuts"
        Me.cmbOddsBeepTimeOuts.Size = New System.Drawing.Size(92, 21)
        Me.cmbOddsBeepTimeOuts.TabIndex = 35
        '
        'lblAlarmBadSync
        '
        Me.lblAlarmBadSync.Location = New System.Drawing.Point(10, 205)
        Me.lblAlarmBadSync.Name = "lblAlarmBadSync"
        Me.lblAlarmBadSync.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmBadSync.TabIndex = 36
        Me.lblAlarmBadSync.Text = "Synchronism"
        '
        'cmbTimesBadSync
        '
        Me.cmbTimesBadSync.FormattingEnabled = True
        Me.cmbTimesBadSync.Location = New System.Drawing.Point(150, 202)
        Me.cmbTimesBadSync.Name = "cmbTimesBadSync"
        Me.cmbTimesBadSync.Size = New System.Drawing.Size(92, 21)
        Me.cmbTimesBadSync.TabIndex = 37
        '
        'cmbFirstBeepTimeBadSync
        '
        Me.cmbFirstBeepTimeBadSync.FormattingEnabled = True
        Me.cmbFirstBeepTimeBadSync.Location = New System.Drawing.Point(250, 202)
        Me.cmbFirstBeepTimeBadSync.Name = "cmbFirstBeepTimeBadSync"
        Me.cmbFirstBeepTimeBadSync.Size = New System.Drawing.Size(92, 21)
        Me.cmbFirstBeepTimeBadSync.TabIndex = 38
        '
        'cmbOffTimeBadSync
        '
        Me.cmbOffTimeBadSync.FormattingEnabled = True
        Me.cmbOffTimeBadSync.Location = New System.Drawing.Point(350, 202)
        Me.cmbOffTimeBadSync.Name = "cmbOffTimeBadSync"
        Me.cmbOffTimeBadSync.Size = New System.Drawing.Size(92, 21)
        Me.cmbOffTimeBadSync.TabIndex = 39
        '
        'cmbEvensBeepTimeBadSync
        '
        Me.cmbEvensBeepTimeBadSync.FormattingEnabled = True
        Me.cmbEvensBeepTimeBadSync.Location = New System.Drawing.Point(450, 202)
        Me.cmbEvensBeepTimeBadSync.Name = "cmbEvensBeepTimeBadSync"
        Me.cmbEvensBeepTimeBadSync.Size = New System.Drawing.Size(92, 21)
        Me.cmbEvensBeepTimeBadSync.TabIndex = 40
        '
        'cmbOddsBeepTimeBadSync
        '
        Me.cmbOddsBeepTimeBadSync.FormattingEnabled = True
        Me.cmbOddsBeepTimeBadSync.Location = New System.Drawing.Point(550, 202)
        Me.cmbOddsBeepTimeBadSync.Name = "cmbOddsBeepTimeBadSync"
        Me.cmbOddsBeepTimeBadSync.Size = New System.Drawing.Size(92, 21)
        Me.cmbOddsBeepTimeBadSync.TabIndex = 41
        '
        'lblAlarmPCounterLocked
        '
        Me.lblAlarmPCounterLocked.Location = New System.Drawing.Point(10, 237)
        Me.lblAlarmPCounterLocked.Name = "lblAlarmPCounterLocked"
        Me.lblAlarmPCounterLocked.Size = New System.Drawing.Size(135, 20)
        Me.lblAlarmPCounterLocked.TabIndex = 42
        Me.lblAlarmPCounterLocked.Text = "People counter locked"
        '
        'cmbTimesPCounterLocked
        '
        Me.cmbTimesPCounterLocked.FormattingEnabled = True
        Me.cmbTimesPCounterLocked.Location = New System.Drawing.Point(150, 234)
        Me.cmbTimesPCounterLocked.Name = "cmbTimesPCounterLocked"
        Me.cmbTimesPCounterLocked.Size = New System.Drawing.Size(92, 21)
        Me.cmbTimesPCounterLocked.TabIndex = 43
        '
        'cmbFirstBeepTimePCounterLocked
        '
        Me.cmbFirstBeepTimePCounterLocked.FormattingEnabled = True
        Me.cmbFirstBeepTimePCounterLocked.Location = New System.Drawing.Point(250, 234)
        Me.cmbFirstBeepTimePCounterLocked.Name = "cmbFirstBeepTimePCounterLocked"
        Me.cmbFirstBeepTimePCounterLocked.Size = New System.Drawing.Size(92, 21)
        Me.cmbFirstBeepTimePCounterLocked.TabIndex = 44
        '
        'cmbOffTimePCounterLocked
        '
        Me.cmbOffTimePCounterLocked.FormattingEnabled = True
        Me.cmbOffTimePCounterLocked.Location = New System.Drawing.Point(350, 234)
        Me.cmbOffTimePCounterLocked.Name = "cmbOffTimePCounterLocked"
        Me.cmbOffTimePCounterLocked.Size = New System.Drawing.Size(92, 21)
        Me.cmbOffTimePCounterLocked.TabIndex = 45
        '
        'cmbEvensBeepTimePCounterLocked
        '
        Me.cmbEvensBeepTimePCounterLocked.FormattingEnabled = True
        Me.cmbEvensBeepTimePCounterLocked.Location = New System.Drawing.Point(450, 234)
        Me.cmbEvensBeepTimePCounterLocked.Name = "cmbEvensBeepTimePCounterLocked"
        Me.cmbEvensBeepTimePCounterLocked.Size = New System.Drawing.Size(92, 21)
        Me.cmbEvensBeepTimePCounterLocked.TabIndex = 46
        '
        'cmbOddsBeepTimePCounterLocked
        '
        Me.cmbOddsBeepTimePCounterLocked.FormattingEnabled = True
        Me.cmbOddsBeepTimePCounterLocked.Location = New System.Drawing.Point(550, 234)
        Me.cmbOddsBeepTimePCounterLocked.Name = "cmbOddsBeepTimePCounterLocked"
        Me.cmbOddsBeepTimePCounterLocked.Size = New System.Drawing.Size(92, 21)
        Me.cmbOddsBeepTimePCounterLocked.TabIndex = 47
        '
        'GroupBoxRxAnt1Blinks
        '
        Me.GroupBoxRxAnt1Blinks.Controls.Add(Me.lblLevelOnTime_Ant1)
        Me.GroupBoxRxAnt1Blinks.Controls.Add(Me.cmbOnTimeRxAnt1)
        Me.GroupBoxRxAnt1Blinks.Controls.Add(Me.lblLevelOffTime_Ant1)
        Me.GroupBoxRxAnt1Blinks.Controls.Add(Me.cmbOffTimeRxAnt1)
        Me.GroupBoxRxAnt1Blinks.Controls.Add(Me.lblLevelBlinks_Ant1)
        Me.GroupBoxRxAnt1Blinks.Controls.Add(Me.cmbBlinksRxAnt1)
        Me.GroupBoxRxAnt1Blinks.Location = New System.Drawing.Point(8, 292)
        Me.GroupBoxRxAnt1Blinks.Name = "GroupBoxRxAnt1Blinks"
        Me.GroupBoxRxAnt1Blinks.Size = New System.Drawing.Size(236, 110)
        Me.GroupBoxRxAnt1Blinks.TabIndex = 1
        Me.GroupBoxRxAnt1Blinks.Text = "Tag alarm flashes, antenna 1"
        '
        'lblLevelOnTime_Ant1
        '
        Me.lblLevelOnTime_Ant1.Location = New System.Drawing.Point(10, 24)
        Me.lblLevelOnTime_Ant1.Name = "lblLevelOnTime_Ant1"
        Me.lblLevelOnTime_Ant1.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelOnTime_Ant1.TabIndex = 0
        Me.lblLevelOnTime_Ant1.Text = "On time (s)"
        '
        'cmbOnTimeRxAnt1
        '
        Me.cmbOnTimeRxAnt1.FormattingEnabled = True
        Me.cmbOnTimeRxAnt1.Location = New System.Drawing.Point(116, 21)
        Me.cmbOnTimeRxAnt1.Name = "cmbOnTimeRxAnt1"
        Me.cmbOnTimeRxAnt1.Size = New System.Drawing.Size(100, 21)
        Me.cmbOnTimeRxAnt1.TabIndex = 1
        '
        'lblLevelOffTime_Ant1
        '
        Me.lblLevelOffTime_Ant1.Location = New System.Drawing.Point(10, 51)
        Me.lblLevelOffTime_Ant1.Name = "lblLevelOffTime_Ant1"
        Me.lblLevelOffTime_Ant1.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelOffTime_Ant1.TabIndex = 2
        Me.lblLevelOffTime_Ant1.Text = "Off time (s)"
        '
        'cmbOffTimeRxAnt1
        '
        Me.cmbOffTimeRxAnt1.FormattingEnabled = True
        Me.cmbOffTimeRxAnt1.Location = New System.Drawing.Point(116, 48)
        Me.cmbOffTimeRxAnt1.Name = "cmbOffTimeRxAnt1"
        Me.cmbOffTimeRxAnt1.Size = New System.Drawing.Size(100, 21)
        Me.cmbOffTimeRxAnt1.TabIndex = 3
        '
        'lblLevelBlinks_Ant1
        '
        Me.lblLevelBlinks_Ant1.Location = New System.Drawing.Point(10, 78)
        Me.lblLevelBlinks_Ant1.Name = "lblLevelBlinks_Ant1"
        Me.lblLevelBlinks_Ant1.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelBlinks_Ant1.TabIndex = 4
        Me.lblLevelBlinks_Ant1.Text = "Blinks"
        '
        'cmbBlinksRxAnt1
        '
        Me.cmbBlinksRxAnt1.FormattingEnabled = True
        Me.cmbBlinksRxAnt1.Location = New System.Drawing.Point(116, 75)
        Me.cmbBlinksRxAnt1.Name = "cmbBlinksRxAnt1"
        Me.cmbBlinksRxAnt1.Size = New System.Drawing.Size(100, 21)
        Me.cmbBlinksRxAnt1.TabIndex = 5
        '
        'GroupBoxRxAnt2Blinks
        '
        Me.GroupBoxRxAnt2Blinks.Controls.Add(Me.lblLevelOnTime_Ant2)
        Me.GroupBoxRxAnt2Blinks.Controls.Add(Me.cmbOnTimeRxAnt2)
        Me.GroupBoxRxAnt2Blinks.Controls.Add(Me.lblLevelOffTime_Ant2)
        Me.GroupBoxRxAnt2Blinks.Controls.Add(Me.cmbOffTimeRxAnt2)
        Me.GroupBoxRxAnt2Blinks.Controls.Add(Me.lblLevelBlinks_Ant2)
        Me.GroupBoxRxAnt2Blinks.Controls.Add(Me.cmbBlinksRxAnt2)
        Me.GroupBoxRxAnt2Blinks.Location = New System.Drawing.Point(252, 292)
        Me.GroupBoxRxAnt2Blinks.Name = "GroupBoxRxAnt2Blinks"
        Me.GroupBoxRxAnt2Blinks.Size = New System.Drawing.Size(236, 110)
        Me.GroupBoxRxAnt2Blinks.TabIndex = 2
        Me.GroupBoxRxAnt2Blinks.Text = "Tag alarm flashes, antenna 2"
        '
        'lblLevelOnTime_Ant2
        '
        Me.lblLevelOnTime_Ant2.Location = New System.Drawing.Point(10, 24)
        Me.lblLevelOnTime_Ant2.Name = "lblLevelOnTime_Ant2"
        Me.lblLevelOnTime_Ant2.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelOnTime_Ant2.TabIndex = 0
        Me.lblLevelOnTime_Ant2.Text = "On time (s)"
        '
        'cmbOnTimeRxAnt2
        '
        Me.cmbOnTimeRxAnt2.FormattingEnabled = True
        Me.cmbOnTimeRxAnt2.Location = New System.Drawing.Point(116, 21)
        Me.cmbOnTimeRxAnt2.Name = "cmbOnTimeRxAnt2"
        Me.cmbOnTimeRxAnt2.Size = New System.Drawing.Size(100, 21)
        Me.cmbOnTimeRxAnt2.TabIndex = 1
        '
        'lblLevelOffTime_Ant2
        '
        Me.lblLevelOffTime_Ant2.Location = New System.Drawing.Point(10, 51)
        Me.lblLevelOffTime_Ant2.Name = "lblLevelOffTime_Ant2"
        Me.lblLevelOffTime_Ant2.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelOffTime_Ant2.TabIndex = 2
        Me.lblLevelOffTime_Ant2.Text = "Off time (s)"
        '
        'cmbOffTimeRxAnt2
        '
        Me.cmbOffTimeRxAnt2.FormattingEnabled = True
        Me.cmbOffTimeRxAnt2.Location = New System.Drawing.Point(116, 48)
        Me.cmbOffTimeRxAnt2.Name = "cmbOffTimeRxAnt2"
        Me.cmbOffTimeRxAnt2.Size = New System.Drawing.Size(100, 21)
        Me.cmbOffTimeRxAnt2.TabIndex = 3
        '
        'lblLevelBlinks_Ant2
        '
        Me.lblLevelBlinks_Ant2.Location = New System.Drawing.Point(10, 78)
        Me.lblLevelBlinks_Ant2.Name = "lblLevelBlinks_Ant2"
        Me.lblLevelBlinks_Ant2.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelBlinks_Ant2.TabIndex = 4
        Me.lblLevelBlinks_Ant2.Text = "Blinks"
        '
        'cmbBlinksRxAnt2
        '
        Me.cmbBlinksRxAnt2.FormattingEnabled = True
        Me.cmbBlinksRxAnt2.Location = New System.Drawing.Point(116, 75)
        Me.cmbBlinksRxAnt2.Name = "cmbBlinksRxAnt2"
        Me.cmbBlinksRxAnt2.Size = New System.Drawing.Size(100, 21)
        Me.cmbBlinksRxAnt2.TabIndex = 5
        '
        'GroupBoxRxAnt3Blinks
        '
        Me.GroupBoxRxAnt3Blinks.Controls.Add(Me.lblLevelOnTime_Ant3)
        Me.GroupBoxRxAnt3Blinks.Controls.Add(Me.cmbOnTimeRxAnt3)
        Me.GroupBoxRxAnt3Blinks.Controls.Add(Me.lblLevelOffTime_Ant3)
        Me.GroupBoxRxAnt3Blinks.Controls.Add(Me.cmbOffTimeRxAnt3)
        Me.GroupBoxRxAnt3Blinks.Controls.Add(Me.lblLevelBlinks_Ant3)
        Me.GroupBoxRxAnt3Blinks.Controls.Add(Me.cmbBlinksRxAnt3)
        Me.GroupBoxRxAnt3Blinks.Location = New System.Drawing.Point(496, 292)
        Me.GroupBoxRxAnt3Blinks.Name = "GroupBoxRxAnt3Blinks"
        Me.GroupBoxRxAnt3Blinks.Size = New System.Drawing.Size(236, 110)
        Me.GroupBoxRxAnt3Blinks.TabIndex = 3
        Me.GroupBoxRxAnt3Blinks.Text = "Tag alarm flashes, antenna 3"
        '
        'lblLevelOnTime_Ant3
        '
        Me.lblLevelOnTime_Ant3.Location = New System.Drawing.Point(10, 24)
        Me.lblLevelOnTime_Ant3.Name = "lblLevelOnTime_Ant3"
        Me.lblLevelOnTime_Ant3.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelOnTime_Ant3.TabIndex = 0
        Me.lblLevelOnTime_Ant3.Text = "On time (s)"
        '
        'cmbOnTimeRxAnt3
        '
        Me.cmbOnTimeRxAnt3.FormattingEnabled = True
        Me.cmbOnTimeRxAnt3.Location = New System.Drawing.Point(116, 21)
        Me.cmbOnTimeRxAnt3.Name = "cmbOnTimeRxAnt3"
        Me.cmbOnTimeRxAnt3.Size = New System.Drawing.Size(100, 21)
        Me.cmbOnTimeRxAnt3.TabIndex = 1
        '
        'lblLevelOffTime_Ant3
        '
        Me.lblLevelOffTime_Ant3.Location = New System.Drawing.Point(10, 51)
        Me.lblLevelOffTime_Ant3.Name = "lblLevelOffTime_Ant3"
        Me.lblLevelOffTime_Ant3.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelOffTime_Ant3.TabIndex = 2
        Me.lblLevelOffTime_Ant3.Text = "Off time (s)"
        '
        'cmbOffTimeRxAnt3
        '
        Me.cmbOffTimeRxAnt3.FormattingEnabled = True
        Me.cmbOffTimeRxAnt3.Location = New System.Drawing.Point(116, 48)
        Me.cmbOffTimeRxAnt3.Name = "cmbOffTimeRxAnt3"
        Me.cmbOffTimeRxAnt3.Size = New System.Drawing.Size(100, 21)
        Me.cmbOffTimeRxAnt3.TabIndex = 3
        '
        'lblLevelBlinks_Ant3
        '
        Me.lblLevelBlinks_Ant3.Location = New System.Drawing.Point(10, 78)
        Me.lblLevelBlinks_Ant3.Name = "lblLevelBlinks_Ant3"
        Me.lblLevelBlinks_Ant3.Size = New System.Drawing.Size(100, 20)
        Me.lblLevelBlinks_Ant3.TabIndex = 4
        Me.lblLevelBlinks_Ant3.Text = "Blinks"
        '
        'cmbBlinksRxAnt3
        '
        Me.cmbBlinksRxAnt3.FormattingEnabled = True
        Me.cmbBlinksRxAnt3.Location = New System.Drawing.Point(116, 75)
        Me.cmbBlinksRxAnt3.Name = "cmbBlinksRxAnt3"
        Me.cmbBlinksRxAnt3.Size = New System.Drawing.Size(100, 21)
        Me.cmbBlinksRxAnt3.TabIndex = 5
        '
        'TabPagePCounter
        '
        Me.TabPagePCounter.Controls.Add(Me.GroupBoxPC1)
        Me.TabPagePCounter.Controls.Add(Me.GroupBoxPC2)
        Me.TabPagePCounter.Controls.Add(Me.pnlPCPicture)
        Me.TabPagePCounter.Controls.Add(Me.bttPCAutoConfig)
        Me.TabPagePCounter.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePCounter.UseVisualStyleBackColor = True
        Me.TabPagePCounter.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePCounter.Name = "TabPagePCounter"
        Me.TabPagePCounter.Size = New System.Drawing.Size(748, 620)
        Me.TabPagePCounter.TabIndex = 4
        Me.TabPagePCounter.Text = "People counter"
        '
        'GroupBoxPC1
        '
        Me.GroupBoxPC1.Controls.Add(Me.lblInsHoursCounter1)
        Me.GroupBoxPC1.Controls.Add(Me.lblTxtInsHoursCounter1)
        Me.GroupBoxPC1.Controls.Add(Me.lblOutsHoursCounter1)
        Me.GroupBoxPC1.Controls.Add(Me.lblTxtOutsHoursCounter1)
        Me.GroupBoxPC1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxPC1.Name = "GroupBoxPC1"
        Me.GroupBoxPC1.Size = New System.Drawing.Size(240, 90)
        Me.GroupBoxPC1.TabIndex = 0
        Me.GroupBoxPC1.Text = "People counter 1"
        '
        'lblInsHoursCounter1
        '
        Me.lblInsHoursCounter1.Location = New System.Drawing.Point(10, 24)
        Me.lblInsHoursCounter1.Name = "lblInsHoursCounter1"
        Me.lblInsHoursCounter1.Size = New System.Drawing.Size(120, 20)
        Me.lblInsHoursCounter1.TabIndex = 0
        Me.lblInsHoursCounter1.Text = "Ins"
        '
        'lblTxtInsHoursCounter1
        '
        Me.lblTxtInsHoursCounter1.Location = New System.Drawing.Point(136, 24)
        Me.lblTxtInsHoursCounter1.Name = "lblTxtInsHoursCounter1"
        Me.lblTxtInsHoursCounter1.Size = New System.Drawing.Size(90, 20)
        Me.lblTxtInsHoursCounter1.TabIndex = 1
        Me.lblTxtInsHoursCounter1.Text = ""
        '
        'lblOutsHoursCounter1
        '
        Me.lblOutsHoursCounter1.Location = New System.Drawing.Point(10, 52)
        Me.lblOutsHoursCounter1.Name = "lblOutsHoursCounter1"
        Me.lblOutsHoursCounter1.Size = New System.Drawing.Size(120, 20)
        Me.lblOutsHoursCounter1.TabIndex = 2
        Me.lblOutsHoursCounter1.Text = "Outs"
        '
        'lblTxtOutsHoursCounter1
        '
        Me.lblTxtOutsHoursCounter1.Location = New System.Drawing.Point(136, 52)
        Me.lblTxtOutsHoursCounter1.Name = "lblTxtOutsHoursCounter1"
        Me.lblTxtOutsHoursCounter1.Size = New System.Drawing.Size(90, 20)
        Me.lblTxtOutsHoursCounter1.TabIndex = 3
        Me.lblTxtOutsHoursCounter1.Text = ""
        '
        'GroupBoxPC2
        '
        Me.GroupBoxPC2.Controls.Add(Me.lblInsHoursCounter2)
        Me.GroupBoxPC2.Controls.Add(Me.lblTxtInsHoursCounter2)
        Me.GroupBoxPC2.Controls.Add(Me.lblOutsHoursCounter2)
        Me.GroupBoxPC2.Controls.Add(Me.lblTxtOutsHoursCounter2)
        Me.GroupBoxPC2.Location = New System.Drawing.Point(8, 108)
        Me.GroupBoxPC2.Name = "GroupBoxPC2"
        Me.GroupBoxPC2.Size = New System.Drawing.Size(240, 90)
        Me.GroupBoxPC2.TabIndex = 1
        Me.GroupBoxPC2.Text = "People counter 2"
        '
        'lblInsHoursCounter2
        '
        Me.lblInsHoursCounter2.Location = New System.Drawing.Point(10, 24)
        Me.lblInsHoursCounter2.Name = "lblInsHoursCounter2"
        Me.lblInsHoursCounter2.Size = New System.Drawing.Size(120, 20)
        Me.lblInsHoursCounter2.TabIndex = 0
        Me.lblInsHoursCounter2.Text = "Ins"
        '
        'lblTxtInsHoursCounter2
        '
        Me.lblTxtInsHoursCounter2.Location = New System.Drawing.Point(136, 24)
        Me.lblTxtInsHoursCounter2.Name = "lblTxtInsHoursCounter2"
        Me.lblTxtInsHoursCounter2.Size = New System.Drawing.Size(90, 20)
        Me.lblTxtInsHoursCounter2.TabIndex = 1
        Me.lblTxtInsHoursCounter2.Text = ""
        '
        'lblOutsHoursCounter2
        '
        Me.lblOutsHoursCounter2.Location = New System.Drawing.Point(10, 52)
        Me.lblOutsHoursCounter2.Name = "lblOutsHoursCounter2"
        Me.lblOutsHoursCounter2.Size = New System.Drawing.Size(120, 20)
        Me.lblOutsHoursCounter2.TabIndex = 2
        Me.lblOutsHoursCounter2.Text = "Outs"
        '
        'lblTxtOutsHoursCounter2
        '
        Me.lblTxtOutsHoursCounter2.Location = New System.Drawing.Point(136, 52)
        Me.lblTxtOutsHoursCounter2.Name = "lblTxtOutsHoursCounter2"
        Me.lblTxtOutsHoursCounter2.Size = New System.Drawing.Size(90, 20)
        Me.lblTxtOutsHoursCounter2.TabIndex = 3
        Me.lblTxtOutsHoursCounter2.Text = ""
        '
        'pnlPCPicture
        '
        Me.pnlPCPicture.Controls.Add(Me.lblIcoPCounter1)
        Me.pnlPCPicture.Controls.Add(Me.lblIcoPCounter2)
        Me.pnlPCPicture.Controls.Add(Me.lblAntRx1Side1)
        Me.pnlPCPicture.Controls.Add(Me.lblAntRx1Side2)
        Me.pnlPCPicture.Controls.Add(Me.lblAntRx2Side1)
        Me.pnlPCPicture.Controls.Add(Me.lblAntRx2Side2)
        Me.pnlPCPicture.Controls.Add(Me.lblAntTxSide1)
        Me.pnlPCPicture.Controls.Add(Me.lblAntTxSide2)
        Me.pnlPCPicture.Controls.Add(Me.lblTX)
        Me.pnlPCPicture.Controls.Add(Me.lblRX1)
        Me.pnlPCPicture.Controls.Add(Me.lblRX2)
        Me.pnlPCPicture.Controls.Add(Me.pctSystems)
        Me.pnlPCPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPCPicture.Location = New System.Drawing.Point(256, 8)
        Me.pnlPCPicture.Name = "pnlPCPicture"
        Me.pnlPCPicture.Size = New System.Drawing.Size(484, 320)
        Me.pnlPCPicture.TabIndex = 2
        '
        'lblIcoPCounter1
        '
        Me.lblIcoPCounter1.ImageList = Me.ImageListAntennas
        Me.lblIcoPCounter1.Location = New System.Drawing.Point(385, 17)
        Me.lblIcoPCounter1.Name = "lblIcoPCounter1"
        Me.lblIcoPCounter1.Size = New System.Drawing.Size(16, 16)
        Me.lblIcoPCounter1.TabIndex = 0
        '
        'lblIcoPCounter2
        '
        Me.lblIcoPCounter2.ImageList = Me.ImageListAntennas
        Me.lblIcoPCounter2.Location = New System.Drawing.Point(263, 17)
        Me.lblIcoPCounter2.Name = "lblIcoPCounter2"
        Me.lblIcoPCounter2.Size = New System.Drawing.Size(16, 16)
        Me.lblIcoPCounter2.TabIndex = 1
        '
        'lblAntRx1Side1
        '
        Me.lblAntRx1Side1.ImageList = Me.ImageListAntennas
        Me.lblAntRx1Side1.Tag = "OFF"
        Me.lblAntRx1Side1.Location = New System.Drawing.Point(385, 60)
        Me.lblAntRx1Side1.Name = "lblAntRx1Side1"
        Me.lblAntRx1Side1.Size = New System.Drawing.Size(16, 16)
        Me.lblAntRx1Side1.TabIndex = 2
        '
        'lblAntRx1Side2
        '
        Me.lblAntRx1Side2.ImageList = Me.ImageListAntennas
        Me.lblAntRx1Side2.Tag = "OFF"
        Me.lblAntRx1Side2.Location = New System.Drawing.Point(293, 60)
        Me.lblAntRx1Side2.Name = "lblAntRx1Side2"
        Me.lblAntRx1Side2.Size = New System.Drawing.Size(16, 16)
        Me.lblAntRx1Side2.TabIndex = 3
        '
        'lblAntRx2Side1
        '
        Me.lblAntRx2Side1.ImageList = Me.ImageListAntennas
        Me.lblAntRx2Side1.Tag = "OFF"
        Me.lblAntRx2Side1.Location = New System.Drawing.Point(385, 100)
        Me.lblAntRx2Side1.Name = "lblAntRx2Side1"
        Me.lblAntRx2Side1.Size = New System.Drawing.Size(16, 16)
        Me.lblAntRx2Side1.TabIndex = 4
        '
        'lblAntRx2Side2
        '
        Me.lblAntRx2Side2.ImageList = Me.ImageListAntennas
        Me.lblAntRx2Side2.Tag = "OFF"
        Me.lblAntRx2Side2.Location = New System.Drawing.Point(293, 100)
        Me.lblAntRx2Side2.Name = "lblAntRx2Side2"
        Me.lblAntRx2Side2.Size = New System.Drawing.Size(16, 16)
        Me.lblAntRx2Side2.TabIndex = 5
        '
        'lblAntTxSide1
        '
        Me.lblAntTxSide1.ImageList = Me.ImageListAntennas
        Me.lblAntTxSide1.Location = New System.Drawing.Point(293, 33)
        Me.lblAntTxSide1.Name = "lblAntTxSide1"
        Me.lblAntTxSide1.Size = New System.Drawing.Size(16, 16)
        Me.lblAntTxSide1.TabIndex = 7
        '
        'lblAntTxSide2
        '
        Me.lblAntTxSide2.ImageList = Me.ImageListAntennas
        Me.lblAntTxSide2.Location = New System.Drawing.Point(385, 33)
        Me.lblAntTxSide2.Name = "lblAntTxSide2"
        Me.lblAntTxSide2.Size = New System.Drawing.Size(16, 16)
        Me.lblAntTxSide2.TabIndex = 8
        '
        'lblTX
        '
        Me.lblTX.AutoSize = True
        Me.lblTX.Location = New System.Drawing.Point(280, 120)
        Me.lblTX.Name = "lblTX"
        Me.lblTX.TabIndex = 9
        Me.lblTX.Text = "TX"
        '
        'lblRX1
        '
        Me.lblRX1.AutoSize = True
        Me.lblRX1.Location = New System.Drawing.Point(133, 120)
        Me.lblRX1.Name = "lblRX1"
        Me.lblRX1.TabIndex = 10
        Me.lblRX1.Text = "RX1"
        Me.lblRX1.Visible = False
        '
        'lblRX2
        '
        Me.lblRX2.AutoSize = True
        Me.lblRX2.Location = New System.Drawing.Point(463, 120)
        Me.lblRX2.Name = "lblRX2"
        Me.lblRX2.TabIndex = 11
        Me.lblRX2.Text = "RX2"
        Me.lblRX2.Visible = False
        '
        'pctSystems
        '
        Me.pctSystems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctSystems.TabStop = False
        Me.pctSystems.Location = New System.Drawing.Point(0, 0)
        Me.pctSystems.Name = "pctSystems"
        Me.pctSystems.Size = New System.Drawing.Size(482, 318)
        Me.pctSystems.TabIndex = 6
        '
        'bttPCAutoConfig
        '
        Me.bttPCAutoConfig.UseVisualStyleBackColor = True
        Me.bttPCAutoConfig.Location = New System.Drawing.Point(256, 336)
        Me.bttPCAutoConfig.Name = "bttPCAutoConfig"
        Me.bttPCAutoConfig.Size = New System.Drawing.Size(160, 26)
        Me.bttPCAutoConfig.TabIndex = 3
        Me.bttPCAutoConfig.Text = "Auto configuration"
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.pnlSearchSystems)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.TabControlID)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.MenuStripMain)
        Me.MainMenuStrip = Me.MenuStripMain
        Me.Name = "FormMain"
        Me.Text = "Tuning"
        CType(Me.pctSystems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPCPicture.ResumeLayout(False)
        Me.pnlPCPicture.PerformLayout()
        Me.GroupBoxPC2.ResumeLayout(False)
        Me.GroupBoxPC2.PerformLayout()
        Me.GroupBoxPC1.ResumeLayout(False)
        Me.GroupBoxPC1.PerformLayout()
        Me.TabPagePCounter.ResumeLayout(False)
        Me.TabPagePCounter.PerformLayout()
        Me.GroupBoxRxAnt3Blinks.ResumeLayout(False)
        Me.GroupBoxRxAnt3Blinks.PerformLayout()
        Me.GroupBoxRxAnt2Blinks.ResumeLayout(False)
        Me.GroupBoxRxAnt2Blinks.PerformLayout()
        Me.GroupBoxRxAnt1Blinks.ResumeLayout(False)
        Me.GroupBoxRxAnt1Blinks.PerformLayout()
        Me.GroupBoxAlarmsSound.ResumeLayout(False)
        Me.GroupBoxAlarmsSound.PerformLayout()
        Me.TabPageAlarms.ResumeLayout(False)
        Me.TabPageAlarms.PerformLayout()
        Me.TabPageScope.ResumeLayout(False)
        Me.TabPageScope.PerformLayout()
        Me.pnlDigitalValuesA3.ResumeLayout(False)
        Me.pnlDigitalValuesA3.PerformLayout()
        Me.PanelR3L2Noise.ResumeLayout(False)
        Me.PanelR3L2Noise.PerformLayout()
        Me.PanelR3L2Signal.ResumeLayout(False)
        Me.PanelR3L2Signal.PerformLayout()
        Me.PanelR3L1Noise.ResumeLayout(False)
        Me.PanelR3L1Noise.PerformLayout()
        Me.PanelR3L1Signal.ResumeLayout(False)
        Me.PanelR3L1Signal.PerformLayout()
        Me.pnlRxLedsLevelsAnt3.ResumeLayout(False)
        Me.pnlRxLedsLevelsAnt3.PerformLayout()
        Me.pnlDigitalValuesA2.ResumeLayout(False)
        Me.pnlDigitalValuesA2.PerformLayout()
        Me.PanelR2L2Noise.ResumeLayout(False)
        Me.PanelR2L2Noise.PerformLayout()
        Me.PanelR2L2Signal.ResumeLayout(False)
        Me.PanelR2L2Signal.PerformLayout()
        Me.PanelR2L1Noise.ResumeLayout(False)
        Me.PanelR2L1Noise.PerformLayout()
        Me.PanelR2L1Signal.ResumeLayout(False)
        Me.PanelR2L1Signal.PerformLayout()
        Me.pnlRxLedsLevelsAnt2.ResumeLayout(False)
        Me.pnlRxLedsLevelsAnt2.PerformLayout()
        Me.pnlDigitalValuesA1.ResumeLayout(False)
        Me.pnlDigitalValuesA1.PerformLayout()
        Me.PanelR1L2Noise.ResumeLayout(False)
        Me.PanelR1L2Noise.PerformLayout()
        Me.PanelR1L2Signal.ResumeLayout(False)
        Me.PanelR1L2Signal.PerformLayout()
        Me.PanelR1L1Noise.ResumeLayout(False)
        Me.PanelR1L1Noise.PerformLayout()
        Me.PanelR1L1Signal.ResumeLayout(False)
        Me.PanelR1L1Signal.PerformLayout()
        Me.pnlRxLedsLevelsAnt1.ResumeLayout(False)
        Me.pnlRxLedsLevelsAnt1.PerformLayout()
        Me.GroupBoxSlideBarsRx.ResumeLayout(False)
        Me.GroupBoxSlideBarsRx.PerformLayout()
        Me.TabPageSlideBars.ResumeLayout(False)
        Me.TabPageSlideBars.PerformLayout()
        Me.TabControlRxVisualization.ResumeLayout(False)
        Me.TabPageRx1Ant3.ResumeLayout(False)
        Me.TabPageRx1Ant3.PerformLayout()
        Me.TabPageRx1Ant2.ResumeLayout(False)
        Me.TabPageRx1Ant2.PerformLayout()
        Me.TabPageRx1Ant1.ResumeLayout(False)
        Me.TabPageRx1Ant1.PerformLayout()
        Me.TabControlAntennasRX.ResumeLayout(False)
        Me.TabPageReceiver.ResumeLayout(False)
        Me.TabPageReceiver.PerformLayout()
        Me.pnlTempButtons.ResumeLayout(False)
        Me.pnlTempButtons.PerformLayout()
        Me.pnlV2Buttons.ResumeLayout(False)
        Me.pnlV2Buttons.PerformLayout()
        Me.pnlV1Buttons.ResumeLayout(False)
        Me.pnlV1Buttons.PerformLayout()
        Me.GroupBoxVoltagesTemp.ResumeLayout(False)
        Me.GroupBoxVoltagesTemp.PerformLayout()
        Me.GroupBoxScopeDiscovery.ResumeLayout(False)
        Me.GroupBoxScopeDiscovery.PerformLayout()
        Me.TabPageTransmitter.ResumeLayout(False)
        Me.TabPageTransmitter.PerformLayout()
        Me.GroupBoxTimes.ResumeLayout(False)
        Me.GroupBoxTimes.PerformLayout()
        Me.GroupBoxClock.ResumeLayout(False)
        Me.GroupBoxClock.PerformLayout()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        Me.TabPageSystem.ResumeLayout(False)
        Me.TabPageSystem.PerformLayout()
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPageID.ResumeLayout(False)
        Me.TabPageID.PerformLayout()
        Me.TabControlID.ResumeLayout(False)
        Me.pnlSearchSystems.ResumeLayout(False)
        Me.pnlSearchSystems.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.MenuStripMain.ResumeLayout(False)
        Me.MenuStripMain.PerformLayout()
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
