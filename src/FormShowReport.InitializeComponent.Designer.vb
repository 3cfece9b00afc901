Partial Class FormShowReport
    Inherits System.Windows.Forms.Form

    'The four view items of the people-counter picture (FormShowReport.Events.vb: ToolStripSplitView1_Click ...).
    Friend WithEvents ToolStripSplitView1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitView2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDualView1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDualView2 As System.Windows.Forms.ToolStripMenuItem

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Only the controls that the code reads or writes (the LED buttons by name, in DrawSlidebars) are created; the other declared fields stay Nothing.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerReport1seg = New System.Windows.Forms.Timer(Me.components)
        Me.TabControlMain = New System.Windows.Forms.TabControl
        Me.TabPageSystem = New System.Windows.Forms.TabPage
        Me.pnlSystem1 = New System.Windows.Forms.Panel
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox
        Me.lblTxtSerial = New System.Windows.Forms.Label
        Me.lblTxtHardLevel = New System.Windows.Forms.Label
        Me.lblTxtSoftLevel = New System.Windows.Forms.Label
        Me.lblTxtId = New System.Windows.Forms.Label
        Me.GroupBoxTimes = New System.Windows.Forms.GroupBox
        Me.pnlAlarmsTotals = New System.Windows.Forms.Panel
        Me.lblTxtAlarms = New System.Windows.Forms.Label
        Me.pnlAlarmsTotalsV3 = New System.Windows.Forms.Panel
        Me.lblTxtAlarmsAnt1 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsDayAnt1 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsHourAnt1 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsAnt2 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsDayAnt2 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsHourAnt2 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsAnt3 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsDayAnt3 = New System.Windows.Forms.Label
        Me.lblTxtAlarmsHourAnt3 = New System.Windows.Forms.Label
        Me.lblTotalHourNearTagAlarms = New System.Windows.Forms.Label
        Me.lblTxtTotalHourNearTagAlarms = New System.Windows.Forms.Label
        Me.GroupBoxPowerOnTotals = New System.Windows.Forms.GroupBox
        Me.lblTxtPowerOnTimes = New System.Windows.Forms.Label
        Me.lblTxtPowerOnHours = New System.Windows.Forms.Label
        Me.GroupBoxClock = New System.Windows.Forms.GroupBox
        Me.pickerDate = New System.Windows.Forms.DateTimePicker
        Me.pickerTime = New System.Windows.Forms.DateTimePicker
        Me.GroupBoxLeds = New System.Windows.Forms.GroupBox
        Me.optLedsRx = New System.Windows.Forms.RadioButton
        Me.optLedsV1 = New System.Windows.Forms.RadioButton
        Me.optLedsV2 = New System.Windows.Forms.RadioButton
        Me.optLedsT1 = New System.Windows.Forms.RadioButton
        Me.GroupBoxSaveEnergy = New System.Windows.Forms.GroupBox
        Me.UpDownFrom = New System.Windows.Forms.DomainUpDown
        Me.UpDownTo = New System.Windows.Forms.DomainUpDown
        Me.chkAliveSignal = New System.Windows.Forms.CheckBox
        Me.chkMaster = New System.Windows.Forms.CheckBox
        Me.chkNet = New System.Windows.Forms.CheckBox
        Me.chkIgnoreSwitches = New System.Windows.Forms.CheckBox
        Me.chkHardFilter = New System.Windows.Forms.CheckBox
        Me.chkNarrowFilter = New System.Windows.Forms.CheckBox
        Me.chkSkipTest1 = New System.Windows.Forms.CheckBox
        Me.chkSkipTest2 = New System.Windows.Forms.CheckBox
        Me.chkSkipTest3 = New System.Windows.Forms.CheckBox
        Me.chkSkipTest4 = New System.Windows.Forms.CheckBox
        Me.TabPageTransmitter = New System.Windows.Forms.TabPage
        Me.bttTxStart = New System.Windows.Forms.Button
        Me.optStartTx = New System.Windows.Forms.RadioButton
        Me.bttTxStop = New System.Windows.Forms.Button
        Me.optStopTx = New System.Windows.Forms.RadioButton
        Me.GroupBoxTx1Transmitters = New System.Windows.Forms.GroupBox
        Me.chkTransmitterTx1 = New System.Windows.Forms.CheckBox
        Me.chkTransmitterTx2 = New System.Windows.Forms.CheckBox
        Me.GroupBoxTx1Multimono = New System.Windows.Forms.GroupBox
        Me.optMultimodoOn = New System.Windows.Forms.RadioButton
        Me.optMultimodoOff = New System.Windows.Forms.RadioButton
        Me.GroupBoxTx1PowerFreq = New System.Windows.Forms.GroupBox
        Me.opt50Hz = New System.Windows.Forms.RadioButton
        Me.opt60Hz = New System.Windows.Forms.RadioButton
        Me.GroupBoxTx1Mode = New System.Windows.Forms.GroupBox
        Me.optMode0 = New System.Windows.Forms.RadioButton
        Me.optMode1 = New System.Windows.Forms.RadioButton
        Me.optMode2 = New System.Windows.Forms.RadioButton
        Me.optMode3 = New System.Windows.Forms.RadioButton
        Me.GroupBoxTx1Voltage = New System.Windows.Forms.GroupBox
        Me.cmbTxt1Voltage = New System.Windows.Forms.ComboBox
        Me.GroupBoxTX1Capacitors = New System.Windows.Forms.GroupBox
        Me.cmbCapLoop1 = New System.Windows.Forms.ComboBox
        Me.GroupBoxTX1Turns = New System.Windows.Forms.GroupBox
        Me.cmbCoilLoop1 = New System.Windows.Forms.ComboBox
        Me.GroupBoxVoltagesTemp = New System.Windows.Forms.GroupBox
        Me.lblVL1 = New System.Windows.Forms.Label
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
        Me.lblVoltageLoop2 = New System.Windows.Forms.Label
        Me.lblVL2 = New System.Windows.Forms.Label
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
        Me.lblTemp = New System.Windows.Forms.Label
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
        Me.GroupBoxScopeDiscovery = New System.Windows.Forms.GroupBox
        Me.optLinear = New System.Windows.Forms.RadioButton
        Me.optGraphical = New System.Windows.Forms.RadioButton
        Me.chkSynchro = New System.Windows.Forms.CheckBox
        Me.cmbSetDelay = New System.Windows.Forms.ComboBox
        Me.lblColorSystemTx = New System.Windows.Forms.Label
        Me.lblColorOtherSystems = New System.Windows.Forms.Label
        Me.lblColorNoise = New System.Windows.Forms.Label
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
        Me.Line0ms = New System.Windows.Forms.Label
        Me.Line5ms = New System.Windows.Forms.Label
        Me.Line10ms = New System.Windows.Forms.Label
        Me.Line15ms = New System.Windows.Forms.Label
        Me.lblDisc_10ms = New System.Windows.Forms.Label
        Me.lblDisc_20ms = New System.Windows.Forms.Label
        Me.TabPageReceiver = New System.Windows.Forms.TabPage
        Me.TabControlRxMono = New System.Windows.Forms.TabControl
        Me.TabPageMono = New System.Windows.Forms.TabPage
        Me.GroupBoxRxNoiseMono = New System.Windows.Forms.GroupBox
        Me.chkNoise = New System.Windows.Forms.CheckBox
        Me.TrackBarGain = New System.Windows.Forms.TrackBar
        Me.cmbMultThreshold = New System.Windows.Forms.ComboBox
        Me.TrackBarThreshold = New System.Windows.Forms.TrackBar
        Me.optUSB = New System.Windows.Forms.RadioButton
        Me.optLSB = New System.Windows.Forms.RadioButton
        Me.TabControlAntennasRX = New System.Windows.Forms.TabControl
        Me.TabPageRx1Ant1 = New System.Windows.Forms.TabPage
        Me.chkBackGroundAnt1 = New System.Windows.Forms.CheckBox
        Me.cmbNoiseRxAnt1 = New System.Windows.Forms.ComboBox
        Me.TrackBarGainAnt1 = New System.Windows.Forms.TrackBar
        Me.cmbMultThresholdAnt1 = New System.Windows.Forms.ComboBox
        Me.TrackBarThresholdAnt1 = New System.Windows.Forms.TrackBar
        Me.chkReceiverLoop1Ant1 = New System.Windows.Forms.CheckBox
        Me.chkReceiverLoop2Ant1 = New System.Windows.Forms.CheckBox
        Me.optUSBAnt1 = New System.Windows.Forms.RadioButton
        Me.optLSBAnt1 = New System.Windows.Forms.RadioButton
        Me.TabPageRx1Ant2 = New System.Windows.Forms.TabPage
        Me.chkBackGroundAnt2 = New System.Windows.Forms.CheckBox
        Me.cmbNoiseRxAnt2 = New System.Windows.Forms.ComboBox
        Me.TrackBarGainAnt2 = New System.Windows.Forms.TrackBar
        Me.cmbMultThresholdAnt2 = New System.Windows.Forms.ComboBox
        Me.TrackBarThresholdAnt2 = New System.Windows.Forms.TrackBar
        Me.chkReceiverLoop1Ant2 = New System.Windows.Forms.CheckBox
        Me.chkReceiverLoop2Ant2 = New System.Windows.Forms.CheckBox
        Me.cmbCapacitorsRxAnt2 = New System.Windows.Forms.ComboBox
        Me.optRemoteReceiverONAnt2 = New System.Windows.Forms.RadioButton
        Me.optRemoteReceiverOFFAnt2 = New System.Windows.Forms.RadioButton
        Me.TabPageRx1Ant3 = New System.Windows.Forms.TabPage
        Me.chkBackGroundAnt3 = New System.Windows.Forms.CheckBox
        Me.cmbNoiseRxAnt3 = New System.Windows.Forms.ComboBox
        Me.TrackBarGainAnt3 = New System.Windows.Forms.TrackBar
        Me.cmbMultThresholdAnt3 = New System.Windows.Forms.ComboBox
        Me.TrackBarThresholdAnt3 = New System.Windows.Forms.TrackBar
        Me.chkReceiverLoop1Ant3 = New System.Windows.Forms.CheckBox
        Me.chkReceiverLoop2Ant3 = New System.Windows.Forms.CheckBox
        Me.cmbCapacitorsRxAnt3 = New System.Windows.Forms.ComboBox
        Me.optRemoteReceiverONAnt3 = New System.Windows.Forms.RadioButton
        Me.optRemoteReceiverOFFAnt3 = New System.Windows.Forms.RadioButton
        Me.GroupBoxSlideBarsRx = New System.Windows.Forms.GroupBox
        Me.pnlRxLabels = New System.Windows.Forms.Panel
        Me.lblS2 = New System.Windows.Forms.Label
        Me.lblN2 = New System.Windows.Forms.Label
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
        Me.pnlDigitalValuesA1 = New System.Windows.Forms.Panel
        Me.lblS1ValueAnt1 = New System.Windows.Forms.Label
        Me.lblN1ValueAnt1 = New System.Windows.Forms.Label
        Me.lblS2ValueAnt1 = New System.Windows.Forms.Label
        Me.lblN2ValueAnt1 = New System.Windows.Forms.Label
        Me.pnlDigitalValuesA2 = New System.Windows.Forms.Panel
        Me.lblS1ValueAnt2 = New System.Windows.Forms.Label
        Me.lblN1ValueAnt2 = New System.Windows.Forms.Label
        Me.lblS2ValueAnt2 = New System.Windows.Forms.Label
        Me.lblN2ValueAnt2 = New System.Windows.Forms.Label
        Me.pnlDigitalValuesA3 = New System.Windows.Forms.Panel
        Me.lblS1ValueAnt3 = New System.Windows.Forms.Label
        Me.lblN1ValueAnt3 = New System.Windows.Forms.Label
        Me.lblS2ValueAnt3 = New System.Windows.Forms.Label
        Me.lblN2ValueAnt3 = New System.Windows.Forms.Label
        Me.TabPagePCounter = New System.Windows.Forms.TabPage
        Me.pnlPeopleCounter = New System.Windows.Forms.Panel
        Me.tblPeopleCounter = New System.Windows.Forms.TableLayoutPanel
        Me.tblPC1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBoxPC1 = New System.Windows.Forms.GroupBox
        Me.chkPeopleCounter1Order = New System.Windows.Forms.CheckBox
        Me.lblTxtInsCounter1 = New System.Windows.Forms.Label
        Me.lblTxtOutsCounter1 = New System.Windows.Forms.Label
        Me.lblTxtInsHoursCounter1 = New System.Windows.Forms.Label
        Me.lblTxtOutsHoursCounter1 = New System.Windows.Forms.Label
        Me.GroupBoxPC2 = New System.Windows.Forms.GroupBox
        Me.chkPeopleCounter2Order = New System.Windows.Forms.CheckBox
        Me.lblTxtInsCounter2 = New System.Windows.Forms.Label
        Me.lblTxtOutsCounter2 = New System.Windows.Forms.Label
        Me.lblTxtInsHoursCounter2 = New System.Windows.Forms.Label
        Me.lblTxtOutsHoursCounter2 = New System.Windows.Forms.Label
        Me.pctSystems = New System.Windows.Forms.PictureBox
        Me.lblPeopleCounterTitle = New System.Windows.Forms.Label
        Me.lblIcoPCounter1 = New System.Windows.Forms.Label
        Me.lblIcoPCounter2 = New System.Windows.Forms.Label
        Me.lblAntRx1Side1 = New System.Windows.Forms.Label
        Me.lblAntRx1Side2 = New System.Windows.Forms.Label
        Me.lblAntRx2Side1 = New System.Windows.Forms.Label
        Me.lblAntRx2Side2 = New System.Windows.Forms.Label
        Me.bttPCAutoConfig = New System.Windows.Forms.Button
        Me.TabPageAlarms = New System.Windows.Forms.TabPage
        Me.pnlAlarmsConfiguration1 = New System.Windows.Forms.Panel
        Me.pnlTagAlarms = New System.Windows.Forms.Panel
        Me.tblTagAlarmSound = New System.Windows.Forms.TableLayoutPanel
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.TagAlarmSoundMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TagAlarmBlinksMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlTagAlarmAndSound = New System.Windows.Forms.Panel
        Me.pnlTagAlarmSound = New System.Windows.Forms.Panel
        Me.cmbTimesTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbTimeRele = New System.Windows.Forms.ComboBox
        Me.lblFirstBeepTimeTagAlarm = New System.Windows.Forms.Label
        Me.cmbFirstBeepTimeTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTagAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTagAlarm = New System.Windows.Forms.ComboBox
        Me.pnlTagAlarmFlashes = New System.Windows.Forms.Panel
        Me.cmbBlinksRxAnt1 = New System.Windows.Forms.ComboBox
        Me.cmbOnTimeRxAnt1 = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeRxAnt1 = New System.Windows.Forms.ComboBox
        Me.cmbBlinksRxAnt2 = New System.Windows.Forms.ComboBox
        Me.cmbOnTimeRxAnt2 = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeRxAnt2 = New System.Windows.Forms.ComboBox
        Me.cmbBlinksRxAnt3 = New System.Windows.Forms.ComboBox
        Me.cmbOnTimeRxAnt3 = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeRxAnt3 = New System.Windows.Forms.ComboBox
        Me.pnlJammerAlarm = New System.Windows.Forms.Panel
        Me.cmbTimesJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeJammerAlarm = New System.Windows.Forms.ComboBox
        Me.cmbThresholdJammer = New System.Windows.Forms.ComboBox
        Me.chkEnableJammerAlarm = New System.Windows.Forms.CheckBox
        Me.pnlNearTagAlarm = New System.Windows.Forms.Panel
        Me.cmbTimesNearTag = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeNearTag = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeNearTag = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeNearTag = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeNearTag = New System.Windows.Forms.ComboBox
        Me.chkEnableNearTag = New System.Windows.Forms.CheckBox
        Me.pnlBadSync = New System.Windows.Forms.Panel
        Me.cmbTimesBadSync = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeBadSync = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeBadSync = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeBadSync = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeBadSync = New System.Windows.Forms.ComboBox
        Me.pnlInsBeep = New System.Windows.Forms.Panel
        Me.cmbTimesIns = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeIns = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeIns = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeIns = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeIns = New System.Windows.Forms.ComboBox
        Me.chkSilenceInsPC2 = New System.Windows.Forms.CheckBox
        Me.pnlOutsBeep = New System.Windows.Forms.Panel
        Me.cmbTimesOuts = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimeOuts = New System.Windows.Forms.ComboBox
        Me.cmbOffTimeOuts = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimeOuts = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimeOuts = New System.Windows.Forms.ComboBox
        Me.chkSilenceOutsPC2 = New System.Windows.Forms.CheckBox
        Me.pnlPCounterLocked = New System.Windows.Forms.Panel
        Me.cmbTimesPCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbFirstBeepTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbOffTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbEvensBeepTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.cmbOddsBeepTimePCounterLocked = New System.Windows.Forms.ComboBox
        Me.pnlAlarmsConfiguration2 = New System.Windows.Forms.Panel
        Me.pnlMessageTagAlarm = New System.Windows.Forms.Panel
        Me.txtLCDLine1TagAlarm = New System.Windows.Forms.TextBox
        Me.txtLCDLine2TagAlarm = New System.Windows.Forms.TextBox
        Me.pnlMessageJammerAlarm = New System.Windows.Forms.Panel
        Me.txtLCDLine1JammerAlarm = New System.Windows.Forms.TextBox
        Me.txtLCDLine2JammerAlarm = New System.Windows.Forms.TextBox
        Me.pnlMessageNearTagAlarm = New System.Windows.Forms.Panel
        Me.txtLCDLine1NearTagAlarm = New System.Windows.Forms.TextBox
        Me.txtLCDLine2NearTagAlarm = New System.Windows.Forms.TextBox
        Me.pnlMessageSyncAlarm = New System.Windows.Forms.Panel
        Me.txtLCDLine1SyncAlarm = New System.Windows.Forms.TextBox
        Me.txtLCDLine2SyncAlarm = New System.Windows.Forms.TextBox
        Me.pnlMessageIns = New System.Windows.Forms.Panel
        Me.txtLCDLine1Ins = New System.Windows.Forms.TextBox
        Me.txtLCDLine2Ins = New System.Windows.Forms.TextBox
        Me.pnlMessageOuts = New System.Windows.Forms.Panel
        Me.txtLCDLine1Outs = New System.Windows.Forms.TextBox
        Me.txtLCDLine2Outs = New System.Windows.Forms.TextBox
        Me.pnlMessagePCounterLocked = New System.Windows.Forms.Panel
        Me.txtLCDLine1PCounterLocked = New System.Windows.Forms.TextBox
        Me.txtLCDLine2PCounterLocked = New System.Windows.Forms.TextBox
        Me.pnlMessagePagerTitle = New System.Windows.Forms.Panel
        Me.lblMessageToDisplayBeeper = New System.Windows.Forms.Label
        Me.chkRs232TagAlarm = New System.Windows.Forms.CheckBox
        Me.chkRs232NearTagAlarm = New System.Windows.Forms.CheckBox
        Me.chkRs232JammerAlarm = New System.Windows.Forms.CheckBox
        Me.chkRs232BadSyncAlarm = New System.Windows.Forms.CheckBox
        Me.chkRs232InsAlarm = New System.Windows.Forms.CheckBox
        Me.chkRs232OutsAlarm = New System.Windows.Forms.CheckBox
        Me.chkRs232PCounterLockedAlarm = New System.Windows.Forms.CheckBox
        Me.pnlAlarmsTitles = New System.Windows.Forms.Panel
        Me.lblTitleAlarms = New System.Windows.Forms.Label
        Me.chkSilenceTagAlarm = New System.Windows.Forms.CheckBox
        Me.chkSilenceNearTagAlarm = New System.Windows.Forms.CheckBox
        Me.chkSilenceJammerAlarm = New System.Windows.Forms.CheckBox
        Me.chkSilenceBadSyncAlarm = New System.Windows.Forms.CheckBox
        Me.chkSilenceInsPC1 = New System.Windows.Forms.CheckBox
        Me.chkSilenceOutsPC1 = New System.Windows.Forms.CheckBox
        Me.chkSilencePCounterLockedAlarm = New System.Windows.Forms.CheckBox
        Me.TreeViewAlarms_report = New System.Windows.Forms.TreeView
        Me.TabControlReport = New System.Windows.Forms.TabControl
        Me.TabPageStore = New System.Windows.Forms.TabPage
        Me.txtStore = New System.Windows.Forms.Label
        Me.txtStoreLocation = New System.Windows.Forms.Label
        Me.txtAntenasModel = New System.Windows.Forms.Label
        Me.txtAntenasDistance = New System.Windows.Forms.Label
        Me.txtTag = New System.Windows.Forms.Label
        Me.txtTechnicianName = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.Label
        Me.txtProblemDescription = New System.Windows.Forms.Label
        Me.MenuStripMain = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSplitView1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSplitView2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDualView1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDualView2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControlMain.SuspendLayout()
        Me.TabPageSystem.SuspendLayout()
        Me.pnlSystem1.SuspendLayout()
        Me.GroupBoxStatus.SuspendLayout()
        Me.GroupBoxTimes.SuspendLayout()
        Me.pnlAlarmsTotals.SuspendLayout()
        Me.pnlAlarmsTotalsV3.SuspendLayout()
        Me.GroupBoxPowerOnTotals.SuspendLayout()
        Me.GroupBoxClock.SuspendLayout()
        Me.GroupBoxLeds.SuspendLayout()
        Me.GroupBoxSaveEnergy.SuspendLayout()
        Me.TabPageTransmitter.SuspendLayout()
        Me.GroupBoxTx1Transmitters.SuspendLayout()
        Me.GroupBoxTx1Multimono.SuspendLayout()
        Me.GroupBoxTx1PowerFreq.SuspendLayout()
        Me.GroupBoxTx1Mode.SuspendLayout()
        Me.GroupBoxTx1Voltage.SuspendLayout()
        Me.GroupBoxTX1Capacitors.SuspendLayout()
        Me.GroupBoxTX1Turns.SuspendLayout()
        Me.GroupBoxVoltagesTemp.SuspendLayout()
        Me.pnlV1Buttons.SuspendLayout()
        Me.pnlV2Buttons.SuspendLayout()
        Me.pnlTempButtons.SuspendLayout()
        Me.GroupBoxScopeDiscovery.SuspendLayout()
        Me.TabPageReceiver.SuspendLayout()
        Me.TabControlRxMono.SuspendLayout()
        Me.TabPageMono.SuspendLayout()
        Me.GroupBoxRxNoiseMono.SuspendLayout()
        Me.TabControlAntennasRX.SuspendLayout()
        Me.TabPageRx1Ant1.SuspendLayout()
        Me.TabPageRx1Ant2.SuspendLayout()
        Me.TabPageRx1Ant3.SuspendLayout()
        Me.GroupBoxSlideBarsRx.SuspendLayout()
        Me.pnlRxLabels.SuspendLayout()
        Me.pnlRxLedsLevelsAnt1.SuspendLayout()
        Me.PanelR1L1Signal.SuspendLayout()
        Me.PanelR1L1Noise.SuspendLayout()
        Me.PanelR1L2Signal.SuspendLayout()
        Me.PanelR1L2Noise.SuspendLayout()
        Me.pnlRxLedsLevelsAnt2.SuspendLayout()
        Me.PanelR2L1Signal.SuspendLayout()
        Me.PanelR2L1Noise.SuspendLayout()
        Me.PanelR2L2Signal.SuspendLayout()
        Me.PanelR2L2Noise.SuspendLayout()
        Me.pnlRxLedsLevelsAnt3.SuspendLayout()
        Me.PanelR3L1Signal.SuspendLayout()
        Me.PanelR3L1Noise.SuspendLayout()
        Me.PanelR3L2Signal.SuspendLayout()
        Me.PanelR3L2Noise.SuspendLayout()
        Me.pnlDigitalValuesA1.SuspendLayout()
        Me.pnlDigitalValuesA2.SuspendLayout()
        Me.pnlDigitalValuesA3.SuspendLayout()
        Me.TabPagePCounter.SuspendLayout()
        Me.pnlPeopleCounter.SuspendLayout()
        Me.tblPeopleCounter.SuspendLayout()
        Me.tblPC1.SuspendLayout()
        Me.GroupBoxPC1.SuspendLayout()
        Me.GroupBoxPC2.SuspendLayout()
        Me.pctSystems.SuspendLayout()
        Me.TabPageAlarms.SuspendLayout()
        Me.pnlAlarmsConfiguration1.SuspendLayout()
        Me.pnlTagAlarms.SuspendLayout()
        Me.tblTagAlarmSound.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.pnlTagAlarmAndSound.SuspendLayout()
        Me.pnlTagAlarmSound.SuspendLayout()
        Me.pnlTagAlarmFlashes.SuspendLayout()
        Me.pnlJammerAlarm.SuspendLayout()
        Me.pnlNearTagAlarm.SuspendLayout()
        Me.pnlBadSync.SuspendLayout()
        Me.pnlInsBeep.SuspendLayout()
        Me.pnlOutsBeep.SuspendLayout()
        Me.pnlPCounterLocked.SuspendLayout()
        Me.pnlAlarmsConfiguration2.SuspendLayout()
        Me.pnlMessageTagAlarm.SuspendLayout()
        Me.pnlMessageJammerAlarm.SuspendLayout()
        Me.pnlMessageNearTagAlarm.SuspendLayout()
        Me.pnlMessageSyncAlarm.SuspendLayout()
        Me.pnlMessageIns.SuspendLayout()
        Me.pnlMessageOuts.SuspendLayout()
        Me.pnlMessagePCounterLocked.SuspendLayout()
        Me.pnlMessagePagerTitle.SuspendLayout()
        Me.pnlAlarmsTitles.SuspendLayout()
        Me.TabControlReport.SuspendLayout()
        Me.TabPageStore.SuspendLayout()
        Me.MenuStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList2: antenna icons in ModuleAntenas order (0 right on, 1 left on, 2 right off, 3 left off)
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList2.Images.Add("ICO_RIGHT_ON", New System.Drawing.Bitmap(32, 32))
        Me.ImageList2.Images.Add("ICO_LEFT_ON", New System.Drawing.Bitmap(32, 32))
        Me.ImageList2.Images.Add("ICO_RIGHT_OFF", New System.Drawing.Bitmap(32, 32))
        Me.ImageList2.Images.Add("ICO_LEFT_OFF", New System.Drawing.Bitmap(32, 32))
        '
        'TimerReport1seg
        '
        Me.TimerReport1seg.Interval = 500
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.TabPageSystem)
        Me.TabControlMain.Controls.Add(Me.TabPageTransmitter)
        Me.TabControlMain.Controls.Add(Me.TabPageReceiver)
        Me.TabControlMain.Controls.Add(Me.TabPagePCounter)
        Me.TabControlMain.Controls.Add(Me.TabPageAlarms)
        Me.TabControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlMain.Name = "TabControlMain"
        '
        'TabPageSystem
        '
        Me.TabPageSystem.Controls.Add(Me.pnlSystem1)
        Me.TabPageSystem.Controls.Add(Me.chkAliveSignal)
        Me.TabPageSystem.Controls.Add(Me.chkMaster)
        Me.TabPageSystem.Controls.Add(Me.chkNet)
        Me.TabPageSystem.Controls.Add(Me.chkIgnoreSwitches)
        Me.TabPageSystem.Controls.Add(Me.chkHardFilter)
        Me.TabPageSystem.Controls.Add(Me.chkNarrowFilter)
        Me.TabPageSystem.Controls.Add(Me.chkSkipTest1)
        Me.TabPageSystem.Controls.Add(Me.chkSkipTest2)
        Me.TabPageSystem.Controls.Add(Me.chkSkipTest3)
        Me.TabPageSystem.Controls.Add(Me.chkSkipTest4)
        Me.TabPageSystem.UseVisualStyleBackColor = True
        Me.TabPageSystem.Name = "TabPageSystem"
        Me.TabPageSystem.Text = "System"
        '
        'pnlSystem1
        '
        Me.pnlSystem1.Controls.Add(Me.GroupBoxStatus)
        Me.pnlSystem1.Controls.Add(Me.GroupBoxTimes)
        Me.pnlSystem1.Controls.Add(Me.GroupBoxPowerOnTotals)
        Me.pnlSystem1.Controls.Add(Me.GroupBoxClock)
        Me.pnlSystem1.Controls.Add(Me.GroupBoxLeds)
        Me.pnlSystem1.Controls.Add(Me.GroupBoxSaveEnergy)
        Me.pnlSystem1.Location = New System.Drawing.Point(5, 5)
        Me.pnlSystem1.Name = "pnlSystem1"
        Me.pnlSystem1.Size = New System.Drawing.Size(320, 540)
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.lblTxtSerial)
        Me.GroupBoxStatus.Controls.Add(Me.lblTxtHardLevel)
        Me.GroupBoxStatus.Controls.Add(Me.lblTxtSoftLevel)
        Me.GroupBoxStatus.Controls.Add(Me.lblTxtId)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(10, 10)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(300, 100)
        Me.GroupBoxStatus.Text = "Status"
        '
        'lblTxtSerial
        '
        Me.lblTxtSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtSerial.Location = New System.Drawing.Point(10, 18)
        Me.lblTxtSerial.Name = "lblTxtSerial"
        Me.lblTxtSerial.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtSerial.AutoSize = False
        '
        'lblTxtHardLevel
        '
        Me.lblTxtHardLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtHardLevel.Location = New System.Drawing.Point(10, 42)
        Me.lblTxtHardLevel.Name = "lblTxtHardLevel"
        Me.lblTxtHardLevel.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtHardLevel.AutoSize = False
        '
        'lblTxtSoftLevel
        '
        Me.lblTxtSoftLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtSoftLevel.Location = New System.Drawing.Point(10, 66)
        Me.lblTxtSoftLevel.Name = "lblTxtSoftLevel"
        Me.lblTxtSoftLevel.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtSoftLevel.AutoSize = False
        '
        'lblTxtId
        '
        Me.lblTxtId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtId.Location = New System.Drawing.Point(150, 18)
        Me.lblTxtId.Name = "lblTxtId"
        Me.lblTxtId.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtId.AutoSize = False
        '
        'GroupBoxTimes
        '
        Me.GroupBoxTimes.Controls.Add(Me.pnlAlarmsTotals)
        Me.GroupBoxTimes.Controls.Add(Me.pnlAlarmsTotalsV3)
        Me.GroupBoxTimes.Location = New System.Drawing.Point(10, 120)
        Me.GroupBoxTimes.Name = "GroupBoxTimes"
        Me.GroupBoxTimes.Size = New System.Drawing.Size(300, 110)
        Me.GroupBoxTimes.Text = "Alarms"
        '
        'pnlAlarmsTotals
        '
        Me.pnlAlarmsTotals.Controls.Add(Me.lblTxtAlarms)
        Me.pnlAlarmsTotals.Location = New System.Drawing.Point(50, 15)
        Me.pnlAlarmsTotals.Name = "pnlAlarmsTotals"
        Me.pnlAlarmsTotals.Size = New System.Drawing.Size(200, 50)
        '
        'lblTxtAlarms
        '
        Me.lblTxtAlarms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarms.Location = New System.Drawing.Point(60, 15)
        Me.lblTxtAlarms.Name = "lblTxtAlarms"
        Me.lblTxtAlarms.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtAlarms.AutoSize = False
        '
        'pnlAlarmsTotalsV3
        '
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsAnt1)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsDayAnt1)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsHourAnt1)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsAnt2)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsDayAnt2)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsHourAnt2)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsAnt3)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsDayAnt3)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtAlarmsHourAnt3)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTotalHourNearTagAlarms)
        Me.pnlAlarmsTotalsV3.Controls.Add(Me.lblTxtTotalHourNearTagAlarms)
        Me.pnlAlarmsTotalsV3.Location = New System.Drawing.Point(10, 15)
        Me.pnlAlarmsTotalsV3.Name = "pnlAlarmsTotalsV3"
        Me.pnlAlarmsTotalsV3.Size = New System.Drawing.Size(280, 90)
        '
        'lblTxtAlarmsAnt1
        '
        Me.lblTxtAlarmsAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsAnt1.Location = New System.Drawing.Point(5, 2)
        Me.lblTxtAlarmsAnt1.Name = "lblTxtAlarmsAnt1"
        Me.lblTxtAlarmsAnt1.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsAnt1.AutoSize = False
        '
        'lblTxtAlarmsDayAnt1
        '
        Me.lblTxtAlarmsDayAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsDayAnt1.Location = New System.Drawing.Point(5, 24)
        Me.lblTxtAlarmsDayAnt1.Name = "lblTxtAlarmsDayAnt1"
        Me.lblTxtAlarmsDayAnt1.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsDayAnt1.AutoSize = False
        '
        'lblTxtAlarmsHourAnt1
        '
        Me.lblTxtAlarmsHourAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsHourAnt1.Location = New System.Drawing.Point(5, 46)
        Me.lblTxtAlarmsHourAnt1.Name = "lblTxtAlarmsHourAnt1"
        Me.lblTxtAlarmsHourAnt1.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsHourAnt1.AutoSize = False
        '
        'lblTxtAlarmsAnt2
        '
        Me.lblTxtAlarmsAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsAnt2.Location = New System.Drawing.Point(95, 2)
        Me.lblTxtAlarmsAnt2.Name = "lblTxtAlarmsAnt2"
        Me.lblTxtAlarmsAnt2.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsAnt2.AutoSize = False
        '
        'lblTxtAlarmsDayAnt2
        '
        Me.lblTxtAlarmsDayAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsDayAnt2.Location = New System.Drawing.Point(95, 24)
        Me.lblTxtAlarmsDayAnt2.Name = "lblTxtAlarmsDayAnt2"
        Me.lblTxtAlarmsDayAnt2.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsDayAnt2.AutoSize = False
        '
        'lblTxtAlarmsHourAnt2
        '
        Me.lblTxtAlarmsHourAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsHourAnt2.Location = New System.Drawing.Point(95, 46)
        Me.lblTxtAlarmsHourAnt2.Name = "lblTxtAlarmsHourAnt2"
        Me.lblTxtAlarmsHourAnt2.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsHourAnt2.AutoSize = False
        '
        'lblTxtAlarmsAnt3
        '
        Me.lblTxtAlarmsAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsAnt3.Location = New System.Drawing.Point(185, 2)
        Me.lblTxtAlarmsAnt3.Name = "lblTxtAlarmsAnt3"
        Me.lblTxtAlarmsAnt3.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsAnt3.AutoSize = False
        '
        'lblTxtAlarmsDayAnt3
        '
        Me.lblTxtAlarmsDayAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsDayAnt3.Location = New System.Drawing.Point(185, 24)
        Me.lblTxtAlarmsDayAnt3.Name = "lblTxtAlarmsDayAnt3"
        Me.lblTxtAlarmsDayAnt3.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsDayAnt3.AutoSize = False
        '
        'lblTxtAlarmsHourAnt3
        '
        Me.lblTxtAlarmsHourAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtAlarmsHourAnt3.Location = New System.Drawing.Point(185, 46)
        Me.lblTxtAlarmsHourAnt3.Name = "lblTxtAlarmsHourAnt3"
        Me.lblTxtAlarmsHourAnt3.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtAlarmsHourAnt3.AutoSize = False
        '
        'lblTotalHourNearTagAlarms
        '
        Me.lblTotalHourNearTagAlarms.Location = New System.Drawing.Point(5, 68)
        Me.lblTotalHourNearTagAlarms.Name = "lblTotalHourNearTagAlarms"
        Me.lblTotalHourNearTagAlarms.Size = New System.Drawing.Size(175, 20)
        Me.lblTotalHourNearTagAlarms.Text = "Near tag alarms (hour)"
        Me.lblTotalHourNearTagAlarms.AutoSize = False
        '
        'lblTxtTotalHourNearTagAlarms
        '
        Me.lblTxtTotalHourNearTagAlarms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtTotalHourNearTagAlarms.Location = New System.Drawing.Point(185, 68)
        Me.lblTxtTotalHourNearTagAlarms.Name = "lblTxtTotalHourNearTagAlarms"
        Me.lblTxtTotalHourNearTagAlarms.Size = New System.Drawing.Size(85, 20)
        Me.lblTxtTotalHourNearTagAlarms.AutoSize = False
        '
        'GroupBoxPowerOnTotals
        '
        Me.GroupBoxPowerOnTotals.Controls.Add(Me.lblTxtPowerOnTimes)
        Me.GroupBoxPowerOnTotals.Controls.Add(Me.lblTxtPowerOnHours)
        Me.GroupBoxPowerOnTotals.Location = New System.Drawing.Point(10, 240)
        Me.GroupBoxPowerOnTotals.Name = "GroupBoxPowerOnTotals"
        Me.GroupBoxPowerOnTotals.Size = New System.Drawing.Size(300, 50)
        Me.GroupBoxPowerOnTotals.Text = "Power on (times / hours)"
        '
        'lblTxtPowerOnTimes
        '
        Me.lblTxtPowerOnTimes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtPowerOnTimes.Location = New System.Drawing.Point(10, 20)
        Me.lblTxtPowerOnTimes.Name = "lblTxtPowerOnTimes"
        Me.lblTxtPowerOnTimes.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtPowerOnTimes.AutoSize = False
        '
        'lblTxtPowerOnHours
        '
        Me.lblTxtPowerOnHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtPowerOnHours.Location = New System.Drawing.Point(150, 20)
        Me.lblTxtPowerOnHours.Name = "lblTxtPowerOnHours"
        Me.lblTxtPowerOnHours.Size = New System.Drawing.Size(70, 20)
        Me.lblTxtPowerOnHours.AutoSize = False
        '
        'GroupBoxClock
        '
        Me.GroupBoxClock.Controls.Add(Me.pickerDate)
        Me.GroupBoxClock.Controls.Add(Me.pickerTime)
        Me.GroupBoxClock.Location = New System.Drawing.Point(10, 300)
        Me.GroupBoxClock.Name = "GroupBoxClock"
        Me.GroupBoxClock.Size = New System.Drawing.Size(300, 50)
        Me.GroupBoxClock.Text = "Clock"
        '
        'pickerDate
        '
        Me.pickerDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.pickerDate.Location = New System.Drawing.Point(10, 20)
        Me.pickerDate.Name = "pickerDate"
        Me.pickerDate.Size = New System.Drawing.Size(140, 20)
        '
        'pickerTime
        '
        Me.pickerTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.pickerTime.Location = New System.Drawing.Point(155, 20)
        Me.pickerTime.Name = "pickerTime"
        Me.pickerTime.Size = New System.Drawing.Size(135, 20)
        '
        'GroupBoxLeds
        '
        Me.GroupBoxLeds.Controls.Add(Me.optLedsRx)
        Me.GroupBoxLeds.Controls.Add(Me.optLedsV1)
        Me.GroupBoxLeds.Controls.Add(Me.optLedsV2)
        Me.GroupBoxLeds.Controls.Add(Me.optLedsT1)
        Me.GroupBoxLeds.Location = New System.Drawing.Point(10, 360)
        Me.GroupBoxLeds.Name = "GroupBoxLeds"
        Me.GroupBoxLeds.Size = New System.Drawing.Size(145, 70)
        Me.GroupBoxLeds.Text = "LEDs"
        '
        'optLedsRx
        '
        Me.optLedsRx.Location = New System.Drawing.Point(10, 18)
        Me.optLedsRx.Name = "optLedsRx"
        Me.optLedsRx.Size = New System.Drawing.Size(60, 22)
        Me.optLedsRx.Text = "RX"
        '
        'optLedsV1
        '
        Me.optLedsV1.Location = New System.Drawing.Point(75, 18)
        Me.optLedsV1.Name = "optLedsV1"
        Me.optLedsV1.Size = New System.Drawing.Size(60, 22)
        Me.optLedsV1.Text = "V1"
        '
        'optLedsV2
        '
        Me.optLedsV2.Location = New System.Drawing.Point(10, 42)
        Me.optLedsV2.Name = "optLedsV2"
        Me.optLedsV2.Size = New System.Drawing.Size(60, 22)
        Me.optLedsV2.Text = "V2"
        '
        'optLedsT1
        '
        Me.optLedsT1.Location = New System.Drawing.Point(75, 42)
        Me.optLedsT1.Name = "optLedsT1"
        Me.optLedsT1.Size = New System.Drawing.Size(60, 22)
        Me.optLedsT1.Text = "T1"
        '
        'GroupBoxSaveEnergy
        '
        Me.GroupBoxSaveEnergy.Controls.Add(Me.UpDownFrom)
        Me.GroupBoxSaveEnergy.Controls.Add(Me.UpDownTo)
        Me.GroupBoxSaveEnergy.Location = New System.Drawing.Point(165, 360)
        Me.GroupBoxSaveEnergy.Name = "GroupBoxSaveEnergy"
        Me.GroupBoxSaveEnergy.Size = New System.Drawing.Size(145, 70)
        Me.GroupBoxSaveEnergy.Text = "Save energy (h)"
        '
        'UpDownFrom
        '
        Me.UpDownFrom.Location = New System.Drawing.Point(10, 20)
        Me.UpDownFrom.Name = "UpDownFrom"
        Me.UpDownFrom.Size = New System.Drawing.Size(55, 20)
        '
        'UpDownTo
        '
        Me.UpDownTo.Location = New System.Drawing.Point(75, 20)
        Me.UpDownTo.Name = "UpDownTo"
        Me.UpDownTo.Size = New System.Drawing.Size(55, 20)
        '
        'chkAliveSignal
        '
        Me.chkAliveSignal.Location = New System.Drawing.Point(350, 20)
        Me.chkAliveSignal.Name = "chkAliveSignal"
        Me.chkAliveSignal.Size = New System.Drawing.Size(280, 22)
        Me.chkAliveSignal.Text = "Alive signal"
        '
        'chkMaster
        '
        Me.chkMaster.Location = New System.Drawing.Point(350, 45)
        Me.chkMaster.Name = "chkMaster"
        Me.chkMaster.Size = New System.Drawing.Size(280, 22)
        Me.chkMaster.Text = "Master"
        '
        'chkNet
        '
        Me.chkNet.Location = New System.Drawing.Point(350, 70)
        Me.chkNet.Name = "chkNet"
        Me.chkNet.Size = New System.Drawing.Size(280, 22)
        Me.chkNet.Text = "Net"
        '
        'chkIgnoreSwitches
        '
        Me.chkIgnoreSwitches.Location = New System.Drawing.Point(350, 95)
        Me.chkIgnoreSwitches.Name = "chkIgnoreSwitches"
        Me.chkIgnoreSwitches.Size = New System.Drawing.Size(280, 22)
        Me.chkIgnoreSwitches.Text = "Ignore switches"
        '
        'chkHardFilter
        '
        Me.chkHardFilter.Location = New System.Drawing.Point(350, 150)
        Me.chkHardFilter.Name = "chkHardFilter"
        Me.chkHardFilter.Size = New System.Drawing.Size(280, 22)
        Me.chkHardFilter.Text = "Hard filter"
        '
        'chkNarrowFilter
        '
        Me.chkNarrowFilter.Location = New System.Drawing.Point(350, 175)
        Me.chkNarrowFilter.Name = "chkNarrowFilter"
        Me.chkNarrowFilter.Size = New System.Drawing.Size(280, 22)
        Me.chkNarrowFilter.Text = "Narrow filter"
        '
        'chkSkipTest1
        '
        Me.chkSkipTest1.Location = New System.Drawing.Point(350, 200)
        Me.chkSkipTest1.Name = "chkSkipTest1"
        Me.chkSkipTest1.Size = New System.Drawing.Size(280, 22)
        Me.chkSkipTest1.Text = "Skip test 1"
        '
        'chkSkipTest2
        '
        Me.chkSkipTest2.Location = New System.Drawing.Point(350, 225)
        Me.chkSkipTest2.Name = "chkSkipTest2"
        Me.chkSkipTest2.Size = New System.Drawing.Size(280, 22)
        Me.chkSkipTest2.Text = "Skip test 2"
        '
        'chkSkipTest3
        '
        Me.chkSkipTest3.Location = New System.Drawing.Point(350, 250)
        Me.chkSkipTest3.Name = "chkSkipTest3"
        Me.chkSkipTest3.Size = New System.Drawing.Size(280, 22)
        Me.chkSkipTest3.Text = "Skip test 3"
        '
        'chkSkipTest4
        '
        Me.chkSkipTest4.Location = New System.Drawing.Point(350, 275)
        Me.chkSkipTest4.Name = "chkSkipTest4"
        Me.chkSkipTest4.Size = New System.Drawing.Size(280, 22)
        Me.chkSkipTest4.Text = "Skip test 4"
        '
        'TabPageTransmitter
        '
        Me.TabPageTransmitter.Controls.Add(Me.bttTxStart)
        Me.TabPageTransmitter.Controls.Add(Me.optStartTx)
        Me.TabPageTransmitter.Controls.Add(Me.bttTxStop)
        Me.TabPageTransmitter.Controls.Add(Me.optStopTx)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxTx1Transmitters)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxTx1Multimono)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxTx1PowerFreq)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxTx1Mode)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxTx1Voltage)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxTX1Capacitors)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxTX1Turns)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxVoltagesTemp)
        Me.TabPageTransmitter.Controls.Add(Me.GroupBoxScopeDiscovery)
        Me.TabPageTransmitter.Controls.Add(Me.cmbSetDelay)
        Me.TabPageTransmitter.Controls.Add(Me.lblColorSystemTx)
        Me.TabPageTransmitter.Controls.Add(Me.lblColorOtherSystems)
        Me.TabPageTransmitter.Controls.Add(Me.lblColorNoise)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscoverySystem)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYP6)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYP5)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYP4)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYP3)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYP2)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYP1)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYP0)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYN1)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYN2)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYN3)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYN4)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYN5)
        Me.TabPageTransmitter.Controls.Add(Me.lblDiscYN6)
        Me.TabPageTransmitter.Controls.Add(Me.Line0ms)
        Me.TabPageTransmitter.Controls.Add(Me.Line5ms)
        Me.TabPageTransmitter.Controls.Add(Me.Line10ms)
        Me.TabPageTransmitter.Controls.Add(Me.Line15ms)
        Me.TabPageTransmitter.Controls.Add(Me.lblDisc_10ms)
        Me.TabPageTransmitter.Controls.Add(Me.lblDisc_20ms)
        Me.TabPageTransmitter.UseVisualStyleBackColor = True
        Me.TabPageTransmitter.Name = "TabPageTransmitter"
        Me.TabPageTransmitter.Text = "Transmitter"
        '
        'bttTxStart
        '
        Me.bttTxStart.Location = New System.Drawing.Point(10, 10)
        Me.bttTxStart.Name = "bttTxStart"
        Me.bttTxStart.Size = New System.Drawing.Size(25, 25)
        '
        'optStartTx
        '
        Me.optStartTx.Location = New System.Drawing.Point(40, 12)
        Me.optStartTx.Name = "optStartTx"
        Me.optStartTx.Size = New System.Drawing.Size(70, 22)
        Me.optStartTx.Text = "Start"
        '
        'bttTxStop
        '
        Me.bttTxStop.Location = New System.Drawing.Point(115, 10)
        Me.bttTxStop.Name = "bttTxStop"
        Me.bttTxStop.Size = New System.Drawing.Size(25, 25)
        '
        'optStopTx
        '
        Me.optStopTx.Location = New System.Drawing.Point(145, 12)
        Me.optStopTx.Name = "optStopTx"
        Me.optStopTx.Size = New System.Drawing.Size(70, 22)
        Me.optStopTx.Text = "Stop"
        '
        'GroupBoxTx1Transmitters
        '
        Me.GroupBoxTx1Transmitters.Controls.Add(Me.chkTransmitterTx1)
        Me.GroupBoxTx1Transmitters.Controls.Add(Me.chkTransmitterTx2)
        Me.GroupBoxTx1Transmitters.Location = New System.Drawing.Point(10, 45)
        Me.GroupBoxTx1Transmitters.Name = "GroupBoxTx1Transmitters"
        Me.GroupBoxTx1Transmitters.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxTx1Transmitters.Text = "Transmitters"
        '
        'chkTransmitterTx1
        '
        Me.chkTransmitterTx1.Location = New System.Drawing.Point(10, 20)
        Me.chkTransmitterTx1.Name = "chkTransmitterTx1"
        Me.chkTransmitterTx1.Size = New System.Drawing.Size(100, 22)
        Me.chkTransmitterTx1.Text = "TX1"
        '
        'chkTransmitterTx2
        '
        Me.chkTransmitterTx2.Location = New System.Drawing.Point(115, 20)
        Me.chkTransmitterTx2.Name = "chkTransmitterTx2"
        Me.chkTransmitterTx2.Size = New System.Drawing.Size(100, 22)
        Me.chkTransmitterTx2.Text = "TX2"
        '
        'GroupBoxTx1Multimono
        '
        Me.GroupBoxTx1Multimono.Controls.Add(Me.optMultimodoOn)
        Me.GroupBoxTx1Multimono.Controls.Add(Me.optMultimodoOff)
        Me.GroupBoxTx1Multimono.Location = New System.Drawing.Point(10, 100)
        Me.GroupBoxTx1Multimono.Name = "GroupBoxTx1Multimono"
        Me.GroupBoxTx1Multimono.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxTx1Multimono.Text = "Multimode"
        '
        'optMultimodoOn
        '
        Me.optMultimodoOn.Location = New System.Drawing.Point(10, 20)
        Me.optMultimodoOn.Name = "optMultimodoOn"
        Me.optMultimodoOn.Size = New System.Drawing.Size(100, 22)
        Me.optMultimodoOn.Text = "On"
        '
        'optMultimodoOff
        '
        Me.optMultimodoOff.Location = New System.Drawing.Point(115, 20)
        Me.optMultimodoOff.Name = "optMultimodoOff"
        Me.optMultimodoOff.Size = New System.Drawing.Size(100, 22)
        Me.optMultimodoOff.Text = "Off"
        '
        'GroupBoxTx1PowerFreq
        '
        Me.GroupBoxTx1PowerFreq.Controls.Add(Me.opt50Hz)
        Me.GroupBoxTx1PowerFreq.Controls.Add(Me.opt60Hz)
        Me.GroupBoxTx1PowerFreq.Location = New System.Drawing.Point(10, 155)
        Me.GroupBoxTx1PowerFreq.Name = "GroupBoxTx1PowerFreq"
        Me.GroupBoxTx1PowerFreq.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxTx1PowerFreq.Text = "Mains frequency"
        '
        'opt50Hz
        '
        Me.opt50Hz.Location = New System.Drawing.Point(10, 20)
        Me.opt50Hz.Name = "opt50Hz"
        Me.opt50Hz.Size = New System.Drawing.Size(100, 22)
        Me.opt50Hz.Text = "50 Hz"
        '
        'opt60Hz
        '
        Me.opt60Hz.Location = New System.Drawing.Point(115, 20)
        Me.opt60Hz.Name = "opt60Hz"
        Me.opt60Hz.Size = New System.Drawing.Size(100, 22)
        Me.opt60Hz.Text = "60 Hz"
        '
        'GroupBoxTx1Mode
        '
        Me.GroupBoxTx1Mode.Controls.Add(Me.optMode0)
        Me.GroupBoxTx1Mode.Controls.Add(Me.optMode1)
        Me.GroupBoxTx1Mode.Controls.Add(Me.optMode2)
        Me.GroupBoxTx1Mode.Controls.Add(Me.optMode3)
        Me.GroupBoxTx1Mode.Visible = False
        Me.GroupBoxTx1Mode.Location = New System.Drawing.Point(10, 100)
        Me.GroupBoxTx1Mode.Name = "GroupBoxTx1Mode"
        Me.GroupBoxTx1Mode.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxTx1Mode.Text = "Mode"
        '
        'optMode0
        '
        Me.optMode0.Location = New System.Drawing.Point(10, 20)
        Me.optMode0.Name = "optMode0"
        Me.optMode0.Size = New System.Drawing.Size(50, 22)
        Me.optMode0.Text = "0"
        '
        'optMode1
        '
        Me.optMode1.Location = New System.Drawing.Point(60, 20)
        Me.optMode1.Name = "optMode1"
        Me.optMode1.Size = New System.Drawing.Size(50, 22)
        Me.optMode1.Text = "1"
        '
        'optMode2
        '
        Me.optMode2.Location = New System.Drawing.Point(110, 20)
        Me.optMode2.Name = "optMode2"
        Me.optMode2.Size = New System.Drawing.Size(50, 22)
        Me.optMode2.Text = "2"
        '
        'optMode3
        '
        Me.optMode3.Location = New System.Drawing.Point(160, 20)
        Me.optMode3.Name = "optMode3"
        Me.optMode3.Size = New System.Drawing.Size(50, 22)
        Me.optMode3.Text = "3"
        '
        'GroupBoxTx1Voltage
        '
        Me.GroupBoxTx1Voltage.Controls.Add(Me.cmbTxt1Voltage)
        Me.GroupBoxTx1Voltage.Visible = False
        Me.GroupBoxTx1Voltage.Location = New System.Drawing.Point(10, 100)
        Me.GroupBoxTx1Voltage.Name = "GroupBoxTx1Voltage"
        Me.GroupBoxTx1Voltage.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxTx1Voltage.Text = "Voltage"
        '
        'cmbTxt1Voltage
        '
        Me.cmbTxt1Voltage.Location = New System.Drawing.Point(10, 20)
        Me.cmbTxt1Voltage.Name = "cmbTxt1Voltage"
        Me.cmbTxt1Voltage.Size = New System.Drawing.Size(70, 21)
        '
        'GroupBoxTX1Capacitors
        '
        Me.GroupBoxTX1Capacitors.Controls.Add(Me.cmbCapLoop1)
        Me.GroupBoxTX1Capacitors.Visible = False
        Me.GroupBoxTX1Capacitors.Location = New System.Drawing.Point(10, 155)
        Me.GroupBoxTX1Capacitors.Name = "GroupBoxTX1Capacitors"
        Me.GroupBoxTX1Capacitors.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxTX1Capacitors.Text = "Capacitors"
        '
        'cmbCapLoop1
        '
        Me.cmbCapLoop1.Location = New System.Drawing.Point(10, 20)
        Me.cmbCapLoop1.Name = "cmbCapLoop1"
        Me.cmbCapLoop1.Size = New System.Drawing.Size(70, 21)
        '
        'GroupBoxTX1Turns
        '
        Me.GroupBoxTX1Turns.Controls.Add(Me.cmbCoilLoop1)
        Me.GroupBoxTX1Turns.Visible = False
        Me.GroupBoxTX1Turns.Location = New System.Drawing.Point(10, 100)
        Me.GroupBoxTX1Turns.Name = "GroupBoxTX1Turns"
        Me.GroupBoxTX1Turns.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxTX1Turns.Text = "Turns"
        '
        'cmbCoilLoop1
        '
        Me.cmbCoilLoop1.Location = New System.Drawing.Point(10, 20)
        Me.cmbCoilLoop1.Name = "cmbCoilLoop1"
        Me.cmbCoilLoop1.Size = New System.Drawing.Size(70, 21)
        '
        'GroupBoxVoltagesTemp
        '
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblVL1)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.pnlV1Buttons)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblVoltageLoop2)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblVL2)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.pnlV2Buttons)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.lblTemp)
        Me.GroupBoxVoltagesTemp.Controls.Add(Me.pnlTempButtons)
        Me.GroupBoxVoltagesTemp.Location = New System.Drawing.Point(10, 215)
        Me.GroupBoxVoltagesTemp.Name = "GroupBoxVoltagesTemp"
        Me.GroupBoxVoltagesTemp.Size = New System.Drawing.Size(230, 215)
        Me.GroupBoxVoltagesTemp.Text = "Voltages / temperature"
        '
        'lblVL1
        '
        Me.lblVL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVL1.Location = New System.Drawing.Point(10, 20)
        Me.lblVL1.Name = "lblVL1"
        Me.lblVL1.Size = New System.Drawing.Size(70, 20)
        Me.lblVL1.AutoSize = False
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
        Me.pnlV1Buttons.Location = New System.Drawing.Point(10, 42)
        Me.pnlV1Buttons.Name = "pnlV1Buttons"
        Me.pnlV1Buttons.Size = New System.Drawing.Size(210, 16)
        '
        'btt_V1_0
        '
        Me.btt_V1_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_0.TabStop = False
        Me.btt_V1_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_V1_0.Name = "btt_V1_0"
        Me.btt_V1_0.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_1
        '
        Me.btt_V1_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_1.TabStop = False
        Me.btt_V1_1.Location = New System.Drawing.Point(14, 1)
        Me.btt_V1_1.Name = "btt_V1_1"
        Me.btt_V1_1.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_2
        '
        Me.btt_V1_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_2.TabStop = False
        Me.btt_V1_2.Location = New System.Drawing.Point(27, 1)
        Me.btt_V1_2.Name = "btt_V1_2"
        Me.btt_V1_2.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_3
        '
        Me.btt_V1_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_3.TabStop = False
        Me.btt_V1_3.Location = New System.Drawing.Point(40, 1)
        Me.btt_V1_3.Name = "btt_V1_3"
        Me.btt_V1_3.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_4
        '
        Me.btt_V1_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_4.TabStop = False
        Me.btt_V1_4.Location = New System.Drawing.Point(53, 1)
        Me.btt_V1_4.Name = "btt_V1_4"
        Me.btt_V1_4.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_5
        '
        Me.btt_V1_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_5.TabStop = False
        Me.btt_V1_5.Location = New System.Drawing.Point(66, 1)
        Me.btt_V1_5.Name = "btt_V1_5"
        Me.btt_V1_5.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_6
        '
        Me.btt_V1_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_6.TabStop = False
        Me.btt_V1_6.Location = New System.Drawing.Point(79, 1)
        Me.btt_V1_6.Name = "btt_V1_6"
        Me.btt_V1_6.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_7
        '
        Me.btt_V1_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_7.TabStop = False
        Me.btt_V1_7.Location = New System.Drawing.Point(92, 1)
        Me.btt_V1_7.Name = "btt_V1_7"
        Me.btt_V1_7.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_8
        '
        Me.btt_V1_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_8.TabStop = False
        Me.btt_V1_8.Location = New System.Drawing.Point(105, 1)
        Me.btt_V1_8.Name = "btt_V1_8"
        Me.btt_V1_8.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_9
        '
        Me.btt_V1_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_9.TabStop = False
        Me.btt_V1_9.Location = New System.Drawing.Point(118, 1)
        Me.btt_V1_9.Name = "btt_V1_9"
        Me.btt_V1_9.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_10
        '
        Me.btt_V1_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_10.TabStop = False
        Me.btt_V1_10.Location = New System.Drawing.Point(131, 1)
        Me.btt_V1_10.Name = "btt_V1_10"
        Me.btt_V1_10.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_11
        '
        Me.btt_V1_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_11.TabStop = False
        Me.btt_V1_11.Location = New System.Drawing.Point(144, 1)
        Me.btt_V1_11.Name = "btt_V1_11"
        Me.btt_V1_11.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_12
        '
        Me.btt_V1_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_12.TabStop = False
        Me.btt_V1_12.Location = New System.Drawing.Point(157, 1)
        Me.btt_V1_12.Name = "btt_V1_12"
        Me.btt_V1_12.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_13
        '
        Me.btt_V1_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_13.TabStop = False
        Me.btt_V1_13.Location = New System.Drawing.Point(170, 1)
        Me.btt_V1_13.Name = "btt_V1_13"
        Me.btt_V1_13.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_14
        '
        Me.btt_V1_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_14.TabStop = False
        Me.btt_V1_14.Location = New System.Drawing.Point(183, 1)
        Me.btt_V1_14.Name = "btt_V1_14"
        Me.btt_V1_14.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V1_15
        '
        Me.btt_V1_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V1_15.TabStop = False
        Me.btt_V1_15.Location = New System.Drawing.Point(196, 1)
        Me.btt_V1_15.Name = "btt_V1_15"
        Me.btt_V1_15.Size = New System.Drawing.Size(12, 12)
        '
        'lblVoltageLoop2
        '
        Me.lblVoltageLoop2.Location = New System.Drawing.Point(10, 68)
        Me.lblVoltageLoop2.Name = "lblVoltageLoop2"
        Me.lblVoltageLoop2.Size = New System.Drawing.Size(60, 20)
        Me.lblVoltageLoop2.Text = "Loop 2"
        Me.lblVoltageLoop2.AutoSize = False
        '
        'lblVL2
        '
        Me.lblVL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVL2.Location = New System.Drawing.Point(75, 68)
        Me.lblVL2.Name = "lblVL2"
        Me.lblVL2.Size = New System.Drawing.Size(70, 20)
        Me.lblVL2.AutoSize = False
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
        Me.pnlV2Buttons.Location = New System.Drawing.Point(10, 90)
        Me.pnlV2Buttons.Name = "pnlV2Buttons"
        Me.pnlV2Buttons.Size = New System.Drawing.Size(210, 16)
        '
        'btt_V2_0
        '
        Me.btt_V2_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_0.TabStop = False
        Me.btt_V2_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_V2_0.Name = "btt_V2_0"
        Me.btt_V2_0.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_1
        '
        Me.btt_V2_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_1.TabStop = False
        Me.btt_V2_1.Location = New System.Drawing.Point(14, 1)
        Me.btt_V2_1.Name = "btt_V2_1"
        Me.btt_V2_1.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_2
        '
        Me.btt_V2_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_2.TabStop = False
        Me.btt_V2_2.Location = New System.Drawing.Point(27, 1)
        Me.btt_V2_2.Name = "btt_V2_2"
        Me.btt_V2_2.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_3
        '
        Me.btt_V2_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_3.TabStop = False
        Me.btt_V2_3.Location = New System.Drawing.Point(40, 1)
        Me.btt_V2_3.Name = "btt_V2_3"
        Me.btt_V2_3.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_4
        '
        Me.btt_V2_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_4.TabStop = False
        Me.btt_V2_4.Location = New System.Drawing.Point(53, 1)
        Me.btt_V2_4.Name = "btt_V2_4"
        Me.btt_V2_4.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_5
        '
        Me.btt_V2_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_5.TabStop = False
        Me.btt_V2_5.Location = New System.Drawing.Point(66, 1)
        Me.btt_V2_5.Name = "btt_V2_5"
        Me.btt_V2_5.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_6
        '
        Me.btt_V2_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_6.TabStop = False
        Me.btt_V2_6.Location = New System.Drawing.Point(79, 1)
        Me.btt_V2_6.Name = "btt_V2_6"
        Me.btt_V2_6.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_7
        '
        Me.btt_V2_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_7.TabStop = False
        Me.btt_V2_7.Location = New System.Drawing.Point(92, 1)
        Me.btt_V2_7.Name = "btt_V2_7"
        Me.btt_V2_7.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_8
        '
        Me.btt_V2_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_8.TabStop = False
        Me.btt_V2_8.Location = New System.Drawing.Point(105, 1)
        Me.btt_V2_8.Name = "btt_V2_8"
        Me.btt_V2_8.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_9
        '
        Me.btt_V2_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_9.TabStop = False
        Me.btt_V2_9.Location = New System.Drawing.Point(118, 1)
        Me.btt_V2_9.Name = "btt_V2_9"
        Me.btt_V2_9.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_10
        '
        Me.btt_V2_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_10.TabStop = False
        Me.btt_V2_10.Location = New System.Drawing.Point(131, 1)
        Me.btt_V2_10.Name = "btt_V2_10"
        Me.btt_V2_10.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_11
        '
        Me.btt_V2_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_11.TabStop = False
        Me.btt_V2_11.Location = New System.Drawing.Point(144, 1)
        Me.btt_V2_11.Name = "btt_V2_11"
        Me.btt_V2_11.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_12
        '
        Me.btt_V2_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_12.TabStop = False
        Me.btt_V2_12.Location = New System.Drawing.Point(157, 1)
        Me.btt_V2_12.Name = "btt_V2_12"
        Me.btt_V2_12.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_13
        '
        Me.btt_V2_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_13.TabStop = False
        Me.btt_V2_13.Location = New System.Drawing.Point(170, 1)
        Me.btt_V2_13.Name = "btt_V2_13"
        Me.btt_V2_13.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_14
        '
        Me.btt_V2_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_14.TabStop = False
        Me.btt_V2_14.Location = New System.Drawing.Point(183, 1)
        Me.btt_V2_14.Name = "btt_V2_14"
        Me.btt_V2_14.Size = New System.Drawing.Size(12, 12)
        '
        'btt_V2_15
        '
        Me.btt_V2_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_V2_15.TabStop = False
        Me.btt_V2_15.Location = New System.Drawing.Point(196, 1)
        Me.btt_V2_15.Name = "btt_V2_15"
        Me.btt_V2_15.Size = New System.Drawing.Size(12, 12)
        '
        'lblTemp
        '
        Me.lblTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemp.Location = New System.Drawing.Point(10, 120)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(70, 20)
        Me.lblTemp.AutoSize = False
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
        Me.pnlTempButtons.Location = New System.Drawing.Point(10, 142)
        Me.pnlTempButtons.Name = "pnlTempButtons"
        Me.pnlTempButtons.Size = New System.Drawing.Size(210, 16)
        '
        'btt_Temp_0
        '
        Me.btt_Temp_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_0.TabStop = False
        Me.btt_Temp_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_Temp_0.Name = "btt_Temp_0"
        Me.btt_Temp_0.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_1
        '
        Me.btt_Temp_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_1.TabStop = False
        Me.btt_Temp_1.Location = New System.Drawing.Point(14, 1)
        Me.btt_Temp_1.Name = "btt_Temp_1"
        Me.btt_Temp_1.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_2
        '
        Me.btt_Temp_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_2.TabStop = False
        Me.btt_Temp_2.Location = New System.Drawing.Point(27, 1)
        Me.btt_Temp_2.Name = "btt_Temp_2"
        Me.btt_Temp_2.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_3
        '
        Me.btt_Temp_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_3.TabStop = False
        Me.btt_Temp_3.Location = New System.Drawing.Point(40, 1)
        Me.btt_Temp_3.Name = "btt_Temp_3"
        Me.btt_Temp_3.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_4
        '
        Me.btt_Temp_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_4.TabStop = False
        Me.btt_Temp_4.Location = New System.Drawing.Point(53, 1)
        Me.btt_Temp_4.Name = "btt_Temp_4"
        Me.btt_Temp_4.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_5
        '
        Me.btt_Temp_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_5.TabStop = False
        Me.btt_Temp_5.Location = New System.Drawing.Point(66, 1)
        Me.btt_Temp_5.Name = "btt_Temp_5"
        Me.btt_Temp_5.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_6
        '
        Me.btt_Temp_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_6.TabStop = False
        Me.btt_Temp_6.Location = New System.Drawing.Point(79, 1)
        Me.btt_Temp_6.Name = "btt_Temp_6"
        Me.btt_Temp_6.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_7
        '
        Me.btt_Temp_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_7.TabStop = False
        Me.btt_Temp_7.Location = New System.Drawing.Point(92, 1)
        Me.btt_Temp_7.Name = "btt_Temp_7"
        Me.btt_Temp_7.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_8
        '
        Me.btt_Temp_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_8.TabStop = False
        Me.btt_Temp_8.Location = New System.Drawing.Point(105, 1)
        Me.btt_Temp_8.Name = "btt_Temp_8"
        Me.btt_Temp_8.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_9
        '
        Me.btt_Temp_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_9.TabStop = False
        Me.btt_Temp_9.Location = New System.Drawing.Point(118, 1)
        Me.btt_Temp_9.Name = "btt_Temp_9"
        Me.btt_Temp_9.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_10
        '
        Me.btt_Temp_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_10.TabStop = False
        Me.btt_Temp_10.Location = New System.Drawing.Point(131, 1)
        Me.btt_Temp_10.Name = "btt_Temp_10"
        Me.btt_Temp_10.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_11
        '
        Me.btt_Temp_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_11.TabStop = False
        Me.btt_Temp_11.Location = New System.Drawing.Point(144, 1)
        Me.btt_Temp_11.Name = "btt_Temp_11"
        Me.btt_Temp_11.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_12
        '
        Me.btt_Temp_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_12.TabStop = False
        Me.btt_Temp_12.Location = New System.Drawing.Point(157, 1)
        Me.btt_Temp_12.Name = "btt_Temp_12"
        Me.btt_Temp_12.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_13
        '
        Me.btt_Temp_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_13.TabStop = False
        Me.btt_Temp_13.Location = New System.Drawing.Point(170, 1)
        Me.btt_Temp_13.Name = "btt_Temp_13"
        Me.btt_Temp_13.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_14
        '
        Me.btt_Temp_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_14.TabStop = False
        Me.btt_Temp_14.Location = New System.Drawing.Point(183, 1)
        Me.btt_Temp_14.Name = "btt_Temp_14"
        Me.btt_Temp_14.Size = New System.Drawing.Size(12, 12)
        '
        'btt_Temp_15
        '
        Me.btt_Temp_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_Temp_15.TabStop = False
        Me.btt_Temp_15.Location = New System.Drawing.Point(196, 1)
        Me.btt_Temp_15.Name = "btt_Temp_15"
        Me.btt_Temp_15.Size = New System.Drawing.Size(12, 12)
        '
        'GroupBoxScopeDiscovery
        '
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.optLinear)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.optGraphical)
        Me.GroupBoxScopeDiscovery.Controls.Add(Me.chkSynchro)
        Me.GroupBoxScopeDiscovery.Location = New System.Drawing.Point(260, 10)
        Me.GroupBoxScopeDiscovery.Name = "GroupBoxScopeDiscovery"
        Me.GroupBoxScopeDiscovery.Size = New System.Drawing.Size(420, 50)
        Me.GroupBoxScopeDiscovery.Text = "Discovery"
        '
        'optLinear
        '
        Me.optLinear.Location = New System.Drawing.Point(10, 20)
        Me.optLinear.Name = "optLinear"
        Me.optLinear.Size = New System.Drawing.Size(90, 22)
        Me.optLinear.Text = "Linear"
        '
        'optGraphical
        '
        Me.optGraphical.Location = New System.Drawing.Point(105, 20)
        Me.optGraphical.Name = "optGraphical"
        Me.optGraphical.Size = New System.Drawing.Size(100, 22)
        Me.optGraphical.Text = "Graphical"
        '
        'chkSynchro
        '
        Me.chkSynchro.Location = New System.Drawing.Point(215, 20)
        Me.chkSynchro.Name = "chkSynchro"
        Me.chkSynchro.Size = New System.Drawing.Size(100, 22)
        Me.chkSynchro.Text = "Synchro"
        '
        'cmbSetDelay
        '
        Me.cmbSetDelay.Location = New System.Drawing.Point(700, 30)
        Me.cmbSetDelay.Name = "cmbSetDelay"
        Me.cmbSetDelay.Size = New System.Drawing.Size(70, 21)
        '
        'lblColorSystemTx
        '
        Me.lblColorSystemTx.BackColor = System.Drawing.Color.LimeGreen
        Me.lblColorSystemTx.Location = New System.Drawing.Point(300, 70)
        Me.lblColorSystemTx.Name = "lblColorSystemTx"
        Me.lblColorSystemTx.Size = New System.Drawing.Size(40, 12)
        Me.lblColorSystemTx.AutoSize = False
        '
        'lblColorOtherSystems
        '
        Me.lblColorOtherSystems.BackColor = System.Drawing.Color.Blue
        Me.lblColorOtherSystems.Location = New System.Drawing.Point(400, 70)
        Me.lblColorOtherSystems.Name = "lblColorOtherSystems"
        Me.lblColorOtherSystems.Size = New System.Drawing.Size(40, 12)
        Me.lblColorOtherSystems.AutoSize = False
        '
        'lblColorNoise
        '
        Me.lblColorNoise.BackColor = System.Drawing.Color.Red
        Me.lblColorNoise.Location = New System.Drawing.Point(500, 70)
        Me.lblColorNoise.Name = "lblColorNoise"
        Me.lblColorNoise.Size = New System.Drawing.Size(40, 12)
        Me.lblColorNoise.AutoSize = False
        '
        'lblDiscoverySystem
        '
        Me.lblDiscoverySystem.BackColor = System.Drawing.Color.Black
        Me.lblDiscoverySystem.Location = New System.Drawing.Point(300, 90)
        Me.lblDiscoverySystem.Name = "lblDiscoverySystem"
        Me.lblDiscoverySystem.Size = New System.Drawing.Size(384, 312)
        Me.lblDiscoverySystem.AutoSize = False
        '
        'lblDiscYP6
        '
        Me.lblDiscYP6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP6.Location = New System.Drawing.Point(255, 90)
        Me.lblDiscYP6.Name = "lblDiscYP6"
        Me.lblDiscYP6.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYP6.AutoSize = False
        '
        'lblDiscYP5
        '
        Me.lblDiscYP5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP5.Location = New System.Drawing.Point(255, 114)
        Me.lblDiscYP5.Name = "lblDiscYP5"
        Me.lblDiscYP5.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYP5.AutoSize = False
        '
        'lblDiscYP4
        '
        Me.lblDiscYP4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP4.Location = New System.Drawing.Point(255, 138)
        Me.lblDiscYP4.Name = "lblDiscYP4"
        Me.lblDiscYP4.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYP4.AutoSize = False
        '
        'lblDiscYP3
        '
        Me.lblDiscYP3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP3.Location = New System.Drawing.Point(255, 162)
        Me.lblDiscYP3.Name = "lblDiscYP3"
        Me.lblDiscYP3.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYP3.AutoSize = False
        '
        'lblDiscYP2
        '
        Me.lblDiscYP2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP2.Location = New System.Drawing.Point(255, 186)
        Me.lblDiscYP2.Name = "lblDiscYP2"
        Me.lblDiscYP2.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYP2.AutoSize = False
        '
        'lblDiscYP1
        '
        Me.lblDiscYP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP1.Location = New System.Drawing.Point(255, 210)
        Me.lblDiscYP1.Name = "lblDiscYP1"
        Me.lblDiscYP1.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYP1.AutoSize = False
        '
        'lblDiscYP0
        '
        Me.lblDiscYP0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYP0.Location = New System.Drawing.Point(255, 234)
        Me.lblDiscYP0.Name = "lblDiscYP0"
        Me.lblDiscYP0.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYP0.AutoSize = False
        '
        'lblDiscYN1
        '
        Me.lblDiscYN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN1.Location = New System.Drawing.Point(255, 258)
        Me.lblDiscYN1.Name = "lblDiscYN1"
        Me.lblDiscYN1.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYN1.AutoSize = False
        '
        'lblDiscYN2
        '
        Me.lblDiscYN2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN2.Location = New System.Drawing.Point(255, 282)
        Me.lblDiscYN2.Name = "lblDiscYN2"
        Me.lblDiscYN2.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYN2.AutoSize = False
        '
        'lblDiscYN3
        '
        Me.lblDiscYN3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN3.Location = New System.Drawing.Point(255, 306)
        Me.lblDiscYN3.Name = "lblDiscYN3"
        Me.lblDiscYN3.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYN3.AutoSize = False
        '
        'lblDiscYN4
        '
        Me.lblDiscYN4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN4.Location = New System.Drawing.Point(255, 330)
        Me.lblDiscYN4.Name = "lblDiscYN4"
        Me.lblDiscYN4.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYN4.AutoSize = False
        '
        'lblDiscYN5
        '
        Me.lblDiscYN5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN5.Location = New System.Drawing.Point(255, 354)
        Me.lblDiscYN5.Name = "lblDiscYN5"
        Me.lblDiscYN5.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYN5.AutoSize = False
        '
        'lblDiscYN6
        '
        Me.lblDiscYN6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiscYN6.Location = New System.Drawing.Point(255, 378)
        Me.lblDiscYN6.Name = "lblDiscYN6"
        Me.lblDiscYN6.Size = New System.Drawing.Size(40, 14)
        Me.lblDiscYN6.AutoSize = False
        '
        'Line0ms
        '
        Me.Line0ms.BackColor = System.Drawing.Color.Gray
        Me.Line0ms.Location = New System.Drawing.Point(300, 402)
        Me.Line0ms.Name = "Line0ms"
        Me.Line0ms.Size = New System.Drawing.Size(1, 6)
        Me.Line0ms.AutoSize = False
        '
        'Line5ms
        '
        Me.Line5ms.BackColor = System.Drawing.Color.Gray
        Me.Line5ms.Location = New System.Drawing.Point(396, 402)
        Me.Line5ms.Name = "Line5ms"
        Me.Line5ms.Size = New System.Drawing.Size(1, 6)
        Me.Line5ms.AutoSize = False
        '
        'Line10ms
        '
        Me.Line10ms.BackColor = System.Drawing.Color.Gray
        Me.Line10ms.Location = New System.Drawing.Point(492, 402)
        Me.Line10ms.Name = "Line10ms"
        Me.Line10ms.Size = New System.Drawing.Size(1, 6)
        Me.Line10ms.AutoSize = False
        '
        'Line15ms
        '
        Me.Line15ms.BackColor = System.Drawing.Color.Gray
        Me.Line15ms.Location = New System.Drawing.Point(588, 402)
        Me.Line15ms.Name = "Line15ms"
        Me.Line15ms.Size = New System.Drawing.Size(1, 6)
        Me.Line15ms.AutoSize = False
        '
        'lblDisc_10ms
        '
        Me.lblDisc_10ms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDisc_10ms.Location = New System.Drawing.Point(472, 410)
        Me.lblDisc_10ms.Name = "lblDisc_10ms"
        Me.lblDisc_10ms.Size = New System.Drawing.Size(40, 14)
        Me.lblDisc_10ms.Text = "10 ms"
        Me.lblDisc_10ms.AutoSize = False
        '
        'lblDisc_20ms
        '
        Me.lblDisc_20ms.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDisc_20ms.Location = New System.Drawing.Point(644, 410)
        Me.lblDisc_20ms.Name = "lblDisc_20ms"
        Me.lblDisc_20ms.Size = New System.Drawing.Size(40, 14)
        Me.lblDisc_20ms.Text = "20 ms"
        Me.lblDisc_20ms.AutoSize = False
        '
        'TabPageReceiver
        '
        Me.TabPageReceiver.Controls.Add(Me.TabControlRxMono)
        Me.TabPageReceiver.Controls.Add(Me.TabControlAntennasRX)
        Me.TabPageReceiver.Controls.Add(Me.GroupBoxSlideBarsRx)
        Me.TabPageReceiver.UseVisualStyleBackColor = True
        Me.TabPageReceiver.Name = "TabPageReceiver"
        Me.TabPageReceiver.Text = "Receiver"
        '
        'TabControlRxMono
        '
        Me.TabControlRxMono.Controls.Add(Me.TabPageMono)
        Me.TabControlRxMono.Visible = False
        Me.TabControlRxMono.Location = New System.Drawing.Point(10, 10)
        Me.TabControlRxMono.Name = "TabControlRxMono"
        Me.TabControlRxMono.Size = New System.Drawing.Size(320, 240)
        '
        'TabPageMono
        '
        Me.TabPageMono.Controls.Add(Me.GroupBoxRxNoiseMono)
        Me.TabPageMono.Controls.Add(Me.TrackBarGain)
        Me.TabPageMono.Controls.Add(Me.cmbMultThreshold)
        Me.TabPageMono.Controls.Add(Me.TrackBarThreshold)
        Me.TabPageMono.Controls.Add(Me.optUSB)
        Me.TabPageMono.Controls.Add(Me.optLSB)
        Me.TabPageMono.UseVisualStyleBackColor = True
        Me.TabPageMono.Name = "TabPageMono"
        Me.TabPageMono.Text = "Antenna"
        '
        'GroupBoxRxNoiseMono
        '
        Me.GroupBoxRxNoiseMono.Controls.Add(Me.chkNoise)
        Me.GroupBoxRxNoiseMono.Location = New System.Drawing.Point(220, 5)
        Me.GroupBoxRxNoiseMono.Name = "GroupBoxRxNoiseMono"
        Me.GroupBoxRxNoiseMono.Size = New System.Drawing.Size(90, 45)
        Me.GroupBoxRxNoiseMono.Text = "Noise"
        '
        'chkNoise
        '
        Me.chkNoise.Location = New System.Drawing.Point(10, 18)
        Me.chkNoise.Name = "chkNoise"
        Me.chkNoise.Size = New System.Drawing.Size(70, 22)
        Me.chkNoise.Text = "On"
        '
        'TrackBarGain
        '
        Me.TrackBarGain.Maximum = 6
        Me.TrackBarGain.Location = New System.Drawing.Point(10, 40)
        Me.TrackBarGain.Name = "TrackBarGain"
        Me.TrackBarGain.Size = New System.Drawing.Size(200, 45)
        '
        'cmbMultThreshold
        '
        Me.cmbMultThreshold.Location = New System.Drawing.Point(220, 95)
        Me.cmbMultThreshold.Name = "cmbMultThreshold"
        Me.cmbMultThreshold.Size = New System.Drawing.Size(70, 21)
        '
        'TrackBarThreshold
        '
        Me.TrackBarThreshold.Maximum = 5
        Me.TrackBarThreshold.Location = New System.Drawing.Point(10, 90)
        Me.TrackBarThreshold.Name = "TrackBarThreshold"
        Me.TrackBarThreshold.Size = New System.Drawing.Size(200, 45)
        '
        'optUSB
        '
        Me.optUSB.Location = New System.Drawing.Point(10, 175)
        Me.optUSB.Name = "optUSB"
        Me.optUSB.Size = New System.Drawing.Size(70, 22)
        Me.optUSB.Text = "USB"
        '
        'optLSB
        '
        Me.optLSB.Location = New System.Drawing.Point(90, 175)
        Me.optLSB.Name = "optLSB"
        Me.optLSB.Size = New System.Drawing.Size(70, 22)
        Me.optLSB.Text = "LSB"
        '
        'TabControlAntennasRX
        '
        Me.TabControlAntennasRX.Controls.Add(Me.TabPageRx1Ant1)
        Me.TabControlAntennasRX.Controls.Add(Me.TabPageRx1Ant2)
        Me.TabControlAntennasRX.Controls.Add(Me.TabPageRx1Ant3)
        Me.TabControlAntennasRX.Location = New System.Drawing.Point(10, 10)
        Me.TabControlAntennasRX.Name = "TabControlAntennasRX"
        Me.TabControlAntennasRX.Size = New System.Drawing.Size(320, 240)
        '
        'TabPageRx1Ant1
        '
        Me.TabPageRx1Ant1.Controls.Add(Me.chkBackGroundAnt1)
        Me.TabPageRx1Ant1.Controls.Add(Me.cmbNoiseRxAnt1)
        Me.TabPageRx1Ant1.Controls.Add(Me.TrackBarGainAnt1)
        Me.TabPageRx1Ant1.Controls.Add(Me.cmbMultThresholdAnt1)
        Me.TabPageRx1Ant1.Controls.Add(Me.TrackBarThresholdAnt1)
        Me.TabPageRx1Ant1.Controls.Add(Me.chkReceiverLoop1Ant1)
        Me.TabPageRx1Ant1.Controls.Add(Me.chkReceiverLoop2Ant1)
        Me.TabPageRx1Ant1.Controls.Add(Me.optUSBAnt1)
        Me.TabPageRx1Ant1.Controls.Add(Me.optLSBAnt1)
        Me.TabPageRx1Ant1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRx1Ant1.UseVisualStyleBackColor = True
        Me.TabPageRx1Ant1.Name = "TabPageRx1Ant1"
        Me.TabPageRx1Ant1.Text = "Antenna 1"
        '
        'chkBackGroundAnt1
        '
        Me.chkBackGroundAnt1.Location = New System.Drawing.Point(10, 10)
        Me.chkBackGroundAnt1.Name = "chkBackGroundAnt1"
        Me.chkBackGroundAnt1.Size = New System.Drawing.Size(110, 22)
        Me.chkBackGroundAnt1.Text = "Background"
        '
        'cmbNoiseRxAnt1
        '
        Me.cmbNoiseRxAnt1.Location = New System.Drawing.Point(130, 10)
        Me.cmbNoiseRxAnt1.Name = "cmbNoiseRxAnt1"
        Me.cmbNoiseRxAnt1.Size = New System.Drawing.Size(70, 21)
        '
        'TrackBarGainAnt1
        '
        Me.TrackBarGainAnt1.Maximum = 6
        Me.TrackBarGainAnt1.Location = New System.Drawing.Point(10, 40)
        Me.TrackBarGainAnt1.Name = "TrackBarGainAnt1"
        Me.TrackBarGainAnt1.Size = New System.Drawing.Size(200, 45)
        '
        'cmbMultThresholdAnt1
        '
        Me.cmbMultThresholdAnt1.Location = New System.Drawing.Point(220, 95)
        Me.cmbMultThresholdAnt1.Name = "cmbMultThresholdAnt1"
        Me.cmbMultThresholdAnt1.Size = New System.Drawing.Size(70, 21)
        '
        'TrackBarThresholdAnt1
        '
        Me.TrackBarThresholdAnt1.Maximum = 5
        Me.TrackBarThresholdAnt1.Location = New System.Drawing.Point(10, 90)
        Me.TrackBarThresholdAnt1.Name = "TrackBarThresholdAnt1"
        Me.TrackBarThresholdAnt1.Size = New System.Drawing.Size(200, 45)
        '
        'chkReceiverLoop1Ant1
        '
        Me.chkReceiverLoop1Ant1.Location = New System.Drawing.Point(10, 145)
        Me.chkReceiverLoop1Ant1.Name = "chkReceiverLoop1Ant1"
        Me.chkReceiverLoop1Ant1.Size = New System.Drawing.Size(90, 22)
        Me.chkReceiverLoop1Ant1.Text = "Loop 1"
        '
        'chkReceiverLoop2Ant1
        '
        Me.chkReceiverLoop2Ant1.Location = New System.Drawing.Point(110, 145)
        Me.chkReceiverLoop2Ant1.Name = "chkReceiverLoop2Ant1"
        Me.chkReceiverLoop2Ant1.Size = New System.Drawing.Size(90, 22)
        Me.chkReceiverLoop2Ant1.Text = "Loop 2"
        '
        'optUSBAnt1
        '
        Me.optUSBAnt1.Location = New System.Drawing.Point(10, 175)
        Me.optUSBAnt1.Name = "optUSBAnt1"
        Me.optUSBAnt1.Size = New System.Drawing.Size(70, 22)
        Me.optUSBAnt1.Text = "USB"
        '
        'optLSBAnt1
        '
        Me.optLSBAnt1.Location = New System.Drawing.Point(90, 175)
        Me.optLSBAnt1.Name = "optLSBAnt1"
        Me.optLSBAnt1.Size = New System.Drawing.Size(70, 22)
        Me.optLSBAnt1.Text = "LSB"
        '
        'TabPageRx1Ant2
        '
        Me.TabPageRx1Ant2.Controls.Add(Me.chkBackGroundAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.cmbNoiseRxAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.TrackBarGainAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.cmbMultThresholdAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.TrackBarThresholdAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.chkReceiverLoop1Ant2)
        Me.TabPageRx1Ant2.Controls.Add(Me.chkReceiverLoop2Ant2)
        Me.TabPageRx1Ant2.Controls.Add(Me.cmbCapacitorsRxAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.optRemoteReceiverONAnt2)
        Me.TabPageRx1Ant2.Controls.Add(Me.optRemoteReceiverOFFAnt2)
        Me.TabPageRx1Ant2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRx1Ant2.UseVisualStyleBackColor = True
        Me.TabPageRx1Ant2.Name = "TabPageRx1Ant2"
        Me.TabPageRx1Ant2.Text = "Antenna 2"
        '
        'chkBackGroundAnt2
        '
        Me.chkBackGroundAnt2.Location = New System.Drawing.Point(10, 10)
        Me.chkBackGroundAnt2.Name = "chkBackGroundAnt2"
        Me.chkBackGroundAnt2.Size = New System.Drawing.Size(110, 22)
        Me.chkBackGroundAnt2.Text = "Background"
        '
        'cmbNoiseRxAnt2
        '
        Me.cmbNoiseRxAnt2.Location = New System.Drawing.Point(130, 10)
        Me.cmbNoiseRxAnt2.Name = "cmbNoiseRxAnt2"
        Me.cmbNoiseRxAnt2.Size = New System.Drawing.Size(70, 21)
        '
        'TrackBarGainAnt2
        '
        Me.TrackBarGainAnt2.Maximum = 6
        Me.TrackBarGainAnt2.Location = New System.Drawing.Point(10, 40)
        Me.TrackBarGainAnt2.Name = "TrackBarGainAnt2"
        Me.TrackBarGainAnt2.Size = New System.Drawing.Size(200, 45)
        '
        'cmbMultThresholdAnt2
        '
        Me.cmbMultThresholdAnt2.Location = New System.Drawing.Point(220, 95)
        Me.cmbMultThresholdAnt2.Name = "cmbMultThresholdAnt2"
        Me.cmbMultThresholdAnt2.Size = New System.Drawing.Size(70, 21)
        '
        'TrackBarThresholdAnt2
        '
        Me.TrackBarThresholdAnt2.Maximum = 5
        Me.TrackBarThresholdAnt2.Location = New System.Drawing.Point(10, 90)
        Me.TrackBarThresholdAnt2.Name = "TrackBarThresholdAnt2"
        Me.TrackBarThresholdAnt2.Size = New System.Drawing.Size(200, 45)
        '
        'chkReceiverLoop1Ant2
        '
        Me.chkReceiverLoop1Ant2.Location = New System.Drawing.Point(10, 145)
        Me.chkReceiverLoop1Ant2.Name = "chkReceiverLoop1Ant2"
        Me.chkReceiverLoop1Ant2.Size = New System.Drawing.Size(90, 22)
        Me.chkReceiverLoop1Ant2.Text = "Loop 1"
        '
        'chkReceiverLoop2Ant2
        '
        Me.chkReceiverLoop2Ant2.Location = New System.Drawing.Point(110, 145)
        Me.chkReceiverLoop2Ant2.Name = "chkReceiverLoop2Ant2"
        Me.chkReceiverLoop2Ant2.Size = New System.Drawing.Size(90, 22)
        Me.chkReceiverLoop2Ant2.Text = "Loop 2"
        '
        'cmbCapacitorsRxAnt2
        '
        Me.cmbCapacitorsRxAnt2.Location = New System.Drawing.Point(220, 10)
        Me.cmbCapacitorsRxAnt2.Name = "cmbCapacitorsRxAnt2"
        Me.cmbCapacitorsRxAnt2.Size = New System.Drawing.Size(70, 21)
        '
        'optRemoteReceiverONAnt2
        '
        Me.optRemoteReceiverONAnt2.Location = New System.Drawing.Point(10, 175)
        Me.optRemoteReceiverONAnt2.Name = "optRemoteReceiverONAnt2"
        Me.optRemoteReceiverONAnt2.Size = New System.Drawing.Size(100, 22)
        Me.optRemoteReceiverONAnt2.Text = "Remote ON"
        '
        'optRemoteReceiverOFFAnt2
        '
        Me.optRemoteReceiverOFFAnt2.Location = New System.Drawing.Point(115, 175)
        Me.optRemoteReceiverOFFAnt2.Name = "optRemoteReceiverOFFAnt2"
        Me.optRemoteReceiverOFFAnt2.Size = New System.Drawing.Size(100, 22)
        Me.optRemoteReceiverOFFAnt2.Text = "Remote OFF"
        '
        'TabPageRx1Ant3
        '
        Me.TabPageRx1Ant3.Controls.Add(Me.chkBackGroundAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.cmbNoiseRxAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.TrackBarGainAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.cmbMultThresholdAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.TrackBarThresholdAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.chkReceiverLoop1Ant3)
        Me.TabPageRx1Ant3.Controls.Add(Me.chkReceiverLoop2Ant3)
        Me.TabPageRx1Ant3.Controls.Add(Me.cmbCapacitorsRxAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.optRemoteReceiverONAnt3)
        Me.TabPageRx1Ant3.Controls.Add(Me.optRemoteReceiverOFFAnt3)
        Me.TabPageRx1Ant3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRx1Ant3.UseVisualStyleBackColor = True
        Me.TabPageRx1Ant3.Name = "TabPageRx1Ant3"
        Me.TabPageRx1Ant3.Text = "Antenna 3"
        '
        'chkBackGroundAnt3
        '
        Me.chkBackGroundAnt3.Location = New System.Drawing.Point(10, 10)
        Me.chkBackGroundAnt3.Name = "chkBackGroundAnt3"
        Me.chkBackGroundAnt3.Size = New System.Drawing.Size(110, 22)
        Me.chkBackGroundAnt3.Text = "Background"
        '
        'cmbNoiseRxAnt3
        '
        Me.cmbNoiseRxAnt3.Location = New System.Drawing.Point(130, 10)
        Me.cmbNoiseRxAnt3.Name = "cmbNoiseRxAnt3"
        Me.cmbNoiseRxAnt3.Size = New System.Drawing.Size(70, 21)
        '
        'TrackBarGainAnt3
        '
        Me.TrackBarGainAnt3.Maximum = 6
        Me.TrackBarGainAnt3.Location = New System.Drawing.Point(10, 40)
        Me.TrackBarGainAnt3.Name = "TrackBarGainAnt3"
        Me.TrackBarGainAnt3.Size = New System.Drawing.Size(200, 45)
        '
        'cmbMultThresholdAnt3
        '
        Me.cmbMultThresholdAnt3.Location = New System.Drawing.Point(220, 95)
        Me.cmbMultThresholdAnt3.Name = "cmbMultThresholdAnt3"
        Me.cmbMultThresholdAnt3.Size = New System.Drawing.Size(70, 21)
        '
        'TrackBarThresholdAnt3
        '
        Me.TrackBarThresholdAnt3.Maximum = 5
        Me.TrackBarThresholdAnt3.Location = New System.Drawing.Point(10, 90)
        Me.TrackBarThresholdAnt3.Name = "TrackBarThresholdAnt3"
        Me.TrackBarThresholdAnt3.Size = New System.Drawing.Size(200, 45)
        '
        'chkReceiverLoop1Ant3
        '
        Me.chkReceiverLoop1Ant3.Location = New System.Drawing.Point(10, 145)
        Me.chkReceiverLoop1Ant3.Name = "chkReceiverLoop1Ant3"
        Me.chkReceiverLoop1Ant3.Size = New System.Drawing.Size(90, 22)
        Me.chkReceiverLoop1Ant3.Text = "Loop 1"
        '
        'chkReceiverLoop2Ant3
        '
        Me.chkReceiverLoop2Ant3.Location = New System.Drawing.Point(110, 145)
        Me.chkReceiverLoop2Ant3.Name = "chkReceiverLoop2Ant3"
        Me.chkReceiverLoop2Ant3.Size = New System.Drawing.Size(90, 22)
        Me.chkReceiverLoop2Ant3.Text = "Loop 2"
        '
        'cmbCapacitorsRxAnt3
        '
        Me.cmbCapacitorsRxAnt3.Location = New System.Drawing.Point(220, 10)
        Me.cmbCapacitorsRxAnt3.Name = "cmbCapacitorsRxAnt3"
        Me.cmbCapacitorsRxAnt3.Size = New System.Drawing.Size(70, 21)
        '
        'optRemoteReceiverONAnt3
        '
        Me.optRemoteReceiverONAnt3.Location = New System.Drawing.Point(10, 175)
        Me.optRemoteReceiverONAnt3.Name = "optRemoteReceiverONAnt3"
        Me.optRemoteReceiverONAnt3.Size = New System.Drawing.Size(100, 22)
        Me.optRemoteReceiverONAnt3.Text = "Remote ON"
        '
        'optRemoteReceiverOFFAnt3
        '
        Me.optRemoteReceiverOFFAnt3.Location = New System.Drawing.Point(115, 175)
        Me.optRemoteReceiverOFFAnt3.Name = "optRemoteReceiverOFFAnt3"
        Me.optRemoteReceiverOFFAnt3.Size = New System.Drawing.Size(100, 22)
        Me.optRemoteReceiverOFFAnt3.Text = "Remote OFF"
        '
        'GroupBoxSlideBarsRx
        '
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlRxLabels)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlRxLedsLevelsAnt1)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlRxLedsLevelsAnt2)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlRxLedsLevelsAnt3)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlDigitalValuesA1)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlDigitalValuesA2)
        Me.GroupBoxSlideBarsRx.Controls.Add(Me.pnlDigitalValuesA3)
        Me.GroupBoxSlideBarsRx.Location = New System.Drawing.Point(345, 10)
        Me.GroupBoxSlideBarsRx.Name = "GroupBoxSlideBarsRx"
        Me.GroupBoxSlideBarsRx.Size = New System.Drawing.Size(470, 240)
        '
        'pnlRxLabels
        '
        Me.pnlRxLabels.Controls.Add(Me.lblS2)
        Me.pnlRxLabels.Controls.Add(Me.lblN2)
        Me.pnlRxLabels.Location = New System.Drawing.Point(5, 25)
        Me.pnlRxLabels.Name = "pnlRxLabels"
        Me.pnlRxLabels.Size = New System.Drawing.Size(60, 100)
        '
        'lblS2
        '
        Me.lblS2.Location = New System.Drawing.Point(0, 55)
        Me.lblS2.Name = "lblS2"
        Me.lblS2.Size = New System.Drawing.Size(55, 20)
        Me.lblS2.Text = "S2"
        Me.lblS2.AutoSize = False
        '
        'lblN2
        '
        Me.lblN2.Location = New System.Drawing.Point(0, 80)
        Me.lblN2.Name = "lblN2"
        Me.lblN2.Size = New System.Drawing.Size(55, 20)
        Me.lblN2.Text = "N2"
        Me.lblN2.AutoSize = False
        '
        'pnlRxLedsLevelsAnt1
        '
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L1Signal)
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L1Noise)
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L2Signal)
        Me.pnlRxLedsLevelsAnt1.Controls.Add(Me.PanelR1L2Noise)
        Me.pnlRxLedsLevelsAnt1.Location = New System.Drawing.Point(70, 25)
        Me.pnlRxLedsLevelsAnt1.Name = "pnlRxLedsLevelsAnt1"
        Me.pnlRxLedsLevelsAnt1.Size = New System.Drawing.Size(300, 100)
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
        Me.PanelR1L1Signal.Location = New System.Drawing.Point(0, 5)
        Me.PanelR1L1Signal.Name = "PanelR1L1Signal"
        Me.PanelR1L1Signal.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R1L1S_0
        '
        Me.btt_R1L1S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_0.TabStop = False
        Me.btt_R1L1S_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R1L1S_0.Name = "btt_R1L1S_0"
        Me.btt_R1L1S_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_1
        '
        Me.btt_R1L1S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_1.TabStop = False
        Me.btt_R1L1S_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R1L1S_1.Name = "btt_R1L1S_1"
        Me.btt_R1L1S_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_2
        '
        Me.btt_R1L1S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_2.TabStop = False
        Me.btt_R1L1S_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R1L1S_2.Name = "btt_R1L1S_2"
        Me.btt_R1L1S_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_3
        '
        Me.btt_R1L1S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_3.TabStop = False
        Me.btt_R1L1S_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R1L1S_3.Name = "btt_R1L1S_3"
        Me.btt_R1L1S_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_4
        '
        Me.btt_R1L1S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_4.TabStop = False
        Me.btt_R1L1S_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R1L1S_4.Name = "btt_R1L1S_4"
        Me.btt_R1L1S_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_5
        '
        Me.btt_R1L1S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_5.TabStop = False
        Me.btt_R1L1S_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R1L1S_5.Name = "btt_R1L1S_5"
        Me.btt_R1L1S_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_6
        '
        Me.btt_R1L1S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_6.TabStop = False
        Me.btt_R1L1S_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R1L1S_6.Name = "btt_R1L1S_6"
        Me.btt_R1L1S_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_7
        '
        Me.btt_R1L1S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_7.TabStop = False
        Me.btt_R1L1S_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R1L1S_7.Name = "btt_R1L1S_7"
        Me.btt_R1L1S_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_8
        '
        Me.btt_R1L1S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_8.TabStop = False
        Me.btt_R1L1S_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R1L1S_8.Name = "btt_R1L1S_8"
        Me.btt_R1L1S_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_9
        '
        Me.btt_R1L1S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_9.TabStop = False
        Me.btt_R1L1S_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R1L1S_9.Name = "btt_R1L1S_9"
        Me.btt_R1L1S_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_10
        '
        Me.btt_R1L1S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_10.TabStop = False
        Me.btt_R1L1S_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R1L1S_10.Name = "btt_R1L1S_10"
        Me.btt_R1L1S_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_11
        '
        Me.btt_R1L1S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_11.TabStop = False
        Me.btt_R1L1S_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R1L1S_11.Name = "btt_R1L1S_11"
        Me.btt_R1L1S_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_12
        '
        Me.btt_R1L1S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_12.TabStop = False
        Me.btt_R1L1S_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R1L1S_12.Name = "btt_R1L1S_12"
        Me.btt_R1L1S_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_13
        '
        Me.btt_R1L1S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_13.TabStop = False
        Me.btt_R1L1S_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R1L1S_13.Name = "btt_R1L1S_13"
        Me.btt_R1L1S_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_14
        '
        Me.btt_R1L1S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_14.TabStop = False
        Me.btt_R1L1S_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R1L1S_14.Name = "btt_R1L1S_14"
        Me.btt_R1L1S_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1S_15
        '
        Me.btt_R1L1S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1S_15.TabStop = False
        Me.btt_R1L1S_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R1L1S_15.Name = "btt_R1L1S_15"
        Me.btt_R1L1S_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR1L1Noise.Location = New System.Drawing.Point(0, 30)
        Me.PanelR1L1Noise.Name = "PanelR1L1Noise"
        Me.PanelR1L1Noise.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R1L1N_0
        '
        Me.btt_R1L1N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_0.TabStop = False
        Me.btt_R1L1N_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R1L1N_0.Name = "btt_R1L1N_0"
        Me.btt_R1L1N_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_1
        '
        Me.btt_R1L1N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_1.TabStop = False
        Me.btt_R1L1N_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R1L1N_1.Name = "btt_R1L1N_1"
        Me.btt_R1L1N_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_2
        '
        Me.btt_R1L1N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_2.TabStop = False
        Me.btt_R1L1N_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R1L1N_2.Name = "btt_R1L1N_2"
        Me.btt_R1L1N_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_3
        '
        Me.btt_R1L1N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_3.TabStop = False
        Me.btt_R1L1N_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R1L1N_3.Name = "btt_R1L1N_3"
        Me.btt_R1L1N_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_4
        '
        Me.btt_R1L1N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_4.TabStop = False
        Me.btt_R1L1N_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R1L1N_4.Name = "btt_R1L1N_4"
        Me.btt_R1L1N_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_5
        '
        Me.btt_R1L1N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_5.TabStop = False
        Me.btt_R1L1N_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R1L1N_5.Name = "btt_R1L1N_5"
        Me.btt_R1L1N_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_6
        '
        Me.btt_R1L1N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_6.TabStop = False
        Me.btt_R1L1N_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R1L1N_6.Name = "btt_R1L1N_6"
        Me.btt_R1L1N_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_7
        '
        Me.btt_R1L1N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_7.TabStop = False
        Me.btt_R1L1N_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R1L1N_7.Name = "btt_R1L1N_7"
        Me.btt_R1L1N_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_8
        '
        Me.btt_R1L1N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_8.TabStop = False
        Me.btt_R1L1N_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R1L1N_8.Name = "btt_R1L1N_8"
        Me.btt_R1L1N_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_9
        '
        Me.btt_R1L1N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_9.TabStop = False
        Me.btt_R1L1N_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R1L1N_9.Name = "btt_R1L1N_9"
        Me.btt_R1L1N_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_10
        '
        Me.btt_R1L1N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_10.TabStop = False
        Me.btt_R1L1N_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R1L1N_10.Name = "btt_R1L1N_10"
        Me.btt_R1L1N_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_11
        '
        Me.btt_R1L1N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_11.TabStop = False
        Me.btt_R1L1N_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R1L1N_11.Name = "btt_R1L1N_11"
        Me.btt_R1L1N_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_12
        '
        Me.btt_R1L1N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_12.TabStop = False
        Me.btt_R1L1N_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R1L1N_12.Name = "btt_R1L1N_12"
        Me.btt_R1L1N_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_13
        '
        Me.btt_R1L1N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_13.TabStop = False
        Me.btt_R1L1N_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R1L1N_13.Name = "btt_R1L1N_13"
        Me.btt_R1L1N_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_14
        '
        Me.btt_R1L1N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_14.TabStop = False
        Me.btt_R1L1N_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R1L1N_14.Name = "btt_R1L1N_14"
        Me.btt_R1L1N_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L1N_15
        '
        Me.btt_R1L1N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L1N_15.TabStop = False
        Me.btt_R1L1N_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R1L1N_15.Name = "btt_R1L1N_15"
        Me.btt_R1L1N_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR1L2Signal.Location = New System.Drawing.Point(0, 55)
        Me.PanelR1L2Signal.Name = "PanelR1L2Signal"
        Me.PanelR1L2Signal.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R1L2S_0
        '
        Me.btt_R1L2S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_0.TabStop = False
        Me.btt_R1L2S_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R1L2S_0.Name = "btt_R1L2S_0"
        Me.btt_R1L2S_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_1
        '
        Me.btt_R1L2S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_1.TabStop = False
        Me.btt_R1L2S_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R1L2S_1.Name = "btt_R1L2S_1"
        Me.btt_R1L2S_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_2
        '
        Me.btt_R1L2S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_2.TabStop = False
        Me.btt_R1L2S_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R1L2S_2.Name = "btt_R1L2S_2"
        Me.btt_R1L2S_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_3
        '
        Me.btt_R1L2S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_3.TabStop = False
        Me.btt_R1L2S_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R1L2S_3.Name = "btt_R1L2S_3"
        Me.btt_R1L2S_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_4
        '
        Me.btt_R1L2S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_4.TabStop = False
        Me.btt_R1L2S_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R1L2S_4.Name = "btt_R1L2S_4"
        Me.btt_R1L2S_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_5
        '
        Me.btt_R1L2S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_5.TabStop = False
        Me.btt_R1L2S_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R1L2S_5.Name = "btt_R1L2S_5"
        Me.btt_R1L2S_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_6
        '
        Me.btt_R1L2S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_6.TabStop = False
        Me.btt_R1L2S_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R1L2S_6.Name = "btt_R1L2S_6"
        Me.btt_R1L2S_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_7
        '
        Me.btt_R1L2S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_7.TabStop = False
        Me.btt_R1L2S_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R1L2S_7.Name = "btt_R1L2S_7"
        Me.btt_R1L2S_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_8
        '
        Me.btt_R1L2S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_8.TabStop = False
        Me.btt_R1L2S_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R1L2S_8.Name = "btt_R1L2S_8"
        Me.btt_R1L2S_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_9
        '
        Me.btt_R1L2S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_9.TabStop = False
        Me.btt_R1L2S_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R1L2S_9.Name = "btt_R1L2S_9"
        Me.btt_R1L2S_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_10
        '
        Me.btt_R1L2S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_10.TabStop = False
        Me.btt_R1L2S_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R1L2S_10.Name = "btt_R1L2S_10"
        Me.btt_R1L2S_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_11
        '
        Me.btt_R1L2S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_11.TabStop = False
        Me.btt_R1L2S_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R1L2S_11.Name = "btt_R1L2S_11"
        Me.btt_R1L2S_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_12
        '
        Me.btt_R1L2S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_12.TabStop = False
        Me.btt_R1L2S_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R1L2S_12.Name = "btt_R1L2S_12"
        Me.btt_R1L2S_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_13
        '
        Me.btt_R1L2S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_13.TabStop = False
        Me.btt_R1L2S_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R1L2S_13.Name = "btt_R1L2S_13"
        Me.btt_R1L2S_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_14
        '
        Me.btt_R1L2S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_14.TabStop = False
        Me.btt_R1L2S_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R1L2S_14.Name = "btt_R1L2S_14"
        Me.btt_R1L2S_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2S_15
        '
        Me.btt_R1L2S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2S_15.TabStop = False
        Me.btt_R1L2S_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R1L2S_15.Name = "btt_R1L2S_15"
        Me.btt_R1L2S_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR1L2Noise.Location = New System.Drawing.Point(0, 80)
        Me.PanelR1L2Noise.Name = "PanelR1L2Noise"
        Me.PanelR1L2Noise.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R1L2N_0
        '
        Me.btt_R1L2N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_0.TabStop = False
        Me.btt_R1L2N_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R1L2N_0.Name = "btt_R1L2N_0"
        Me.btt_R1L2N_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_1
        '
        Me.btt_R1L2N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_1.TabStop = False
        Me.btt_R1L2N_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R1L2N_1.Name = "btt_R1L2N_1"
        Me.btt_R1L2N_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_2
        '
        Me.btt_R1L2N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_2.TabStop = False
        Me.btt_R1L2N_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R1L2N_2.Name = "btt_R1L2N_2"
        Me.btt_R1L2N_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_3
        '
        Me.btt_R1L2N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_3.TabStop = False
        Me.btt_R1L2N_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R1L2N_3.Name = "btt_R1L2N_3"
        Me.btt_R1L2N_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_4
        '
        Me.btt_R1L2N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_4.TabStop = False
        Me.btt_R1L2N_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R1L2N_4.Name = "btt_R1L2N_4"
        Me.btt_R1L2N_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_5
        '
        Me.btt_R1L2N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_5.TabStop = False
        Me.btt_R1L2N_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R1L2N_5.Name = "btt_R1L2N_5"
        Me.btt_R1L2N_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_6
        '
        Me.btt_R1L2N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_6.TabStop = False
        Me.btt_R1L2N_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R1L2N_6.Name = "btt_R1L2N_6"
        Me.btt_R1L2N_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_7
        '
        Me.btt_R1L2N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_7.TabStop = False
        Me.btt_R1L2N_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R1L2N_7.Name = "btt_R1L2N_7"
        Me.btt_R1L2N_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_8
        '
        Me.btt_R1L2N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_8.TabStop = False
        Me.btt_R1L2N_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R1L2N_8.Name = "btt_R1L2N_8"
        Me.btt_R1L2N_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_9
        '
        Me.btt_R1L2N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_9.TabStop = False
        Me.btt_R1L2N_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R1L2N_9.Name = "btt_R1L2N_9"
        Me.btt_R1L2N_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_10
        '
        Me.btt_R1L2N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_10.TabStop = False
        Me.btt_R1L2N_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R1L2N_10.Name = "btt_R1L2N_10"
        Me.btt_R1L2N_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_11
        '
        Me.btt_R1L2N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_11.TabStop = False
        Me.btt_R1L2N_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R1L2N_11.Name = "btt_R1L2N_11"
        Me.btt_R1L2N_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_12
        '
        Me.btt_R1L2N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_12.TabStop = False
        Me.btt_R1L2N_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R1L2N_12.Name = "btt_R1L2N_12"
        Me.btt_R1L2N_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_13
        '
        Me.btt_R1L2N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_13.TabStop = False
        Me.btt_R1L2N_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R1L2N_13.Name = "btt_R1L2N_13"
        Me.btt_R1L2N_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_14
        '
        Me.btt_R1L2N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_14.TabStop = False
        Me.btt_R1L2N_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R1L2N_14.Name = "btt_R1L2N_14"
        Me.btt_R1L2N_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R1L2N_15
        '
        Me.btt_R1L2N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R1L2N_15.TabStop = False
        Me.btt_R1L2N_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R1L2N_15.Name = "btt_R1L2N_15"
        Me.btt_R1L2N_15.Size = New System.Drawing.Size(16, 16)
        '
        'pnlRxLedsLevelsAnt2
        '
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L1Signal)
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L1Noise)
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L2Signal)
        Me.pnlRxLedsLevelsAnt2.Controls.Add(Me.PanelR2L2Noise)
        Me.pnlRxLedsLevelsAnt2.Visible = False
        Me.pnlRxLedsLevelsAnt2.Location = New System.Drawing.Point(70, 25)
        Me.pnlRxLedsLevelsAnt2.Name = "pnlRxLedsLevelsAnt2"
        Me.pnlRxLedsLevelsAnt2.Size = New System.Drawing.Size(300, 100)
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
        Me.PanelR2L1Signal.Location = New System.Drawing.Point(0, 5)
        Me.PanelR2L1Signal.Name = "PanelR2L1Signal"
        Me.PanelR2L1Signal.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R2L1S_0
        '
        Me.btt_R2L1S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_0.TabStop = False
        Me.btt_R2L1S_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R2L1S_0.Name = "btt_R2L1S_0"
        Me.btt_R2L1S_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_1
        '
        Me.btt_R2L1S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_1.TabStop = False
        Me.btt_R2L1S_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R2L1S_1.Name = "btt_R2L1S_1"
        Me.btt_R2L1S_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_2
        '
        Me.btt_R2L1S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_2.TabStop = False
        Me.btt_R2L1S_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R2L1S_2.Name = "btt_R2L1S_2"
        Me.btt_R2L1S_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_3
        '
        Me.btt_R2L1S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_3.TabStop = False
        Me.btt_R2L1S_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R2L1S_3.Name = "btt_R2L1S_3"
        Me.btt_R2L1S_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_4
        '
        Me.btt_R2L1S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_4.TabStop = False
        Me.btt_R2L1S_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R2L1S_4.Name = "btt_R2L1S_4"
        Me.btt_R2L1S_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_5
        '
        Me.btt_R2L1S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_5.TabStop = False
        Me.btt_R2L1S_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R2L1S_5.Name = "btt_R2L1S_5"
        Me.btt_R2L1S_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_6
        '
        Me.btt_R2L1S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_6.TabStop = False
        Me.btt_R2L1S_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R2L1S_6.Name = "btt_R2L1S_6"
        Me.btt_R2L1S_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_7
        '
        Me.btt_R2L1S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_7.TabStop = False
        Me.btt_R2L1S_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R2L1S_7.Name = "btt_R2L1S_7"
        Me.btt_R2L1S_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_8
        '
        Me.btt_R2L1S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_8.TabStop = False
        Me.btt_R2L1S_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R2L1S_8.Name = "btt_R2L1S_8"
        Me.btt_R2L1S_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_9
        '
        Me.btt_R2L1S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_9.TabStop = False
        Me.btt_R2L1S_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R2L1S_9.Name = "btt_R2L1S_9"
        Me.btt_R2L1S_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_10
        '
        Me.btt_R2L1S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_10.TabStop = False
        Me.btt_R2L1S_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R2L1S_10.Name = "btt_R2L1S_10"
        Me.btt_R2L1S_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_11
        '
        Me.btt_R2L1S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_11.TabStop = False
        Me.btt_R2L1S_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R2L1S_11.Name = "btt_R2L1S_11"
        Me.btt_R2L1S_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_12
        '
        Me.btt_R2L1S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_12.TabStop = False
        Me.btt_R2L1S_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R2L1S_12.Name = "btt_R2L1S_12"
        Me.btt_R2L1S_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_13
        '
        Me.btt_R2L1S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_13.TabStop = False
        Me.btt_R2L1S_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R2L1S_13.Name = "btt_R2L1S_13"
        Me.btt_R2L1S_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_14
        '
        Me.btt_R2L1S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_14.TabStop = False
        Me.btt_R2L1S_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R2L1S_14.Name = "btt_R2L1S_14"
        Me.btt_R2L1S_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1S_15
        '
        Me.btt_R2L1S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1S_15.TabStop = False
        Me.btt_R2L1S_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R2L1S_15.Name = "btt_R2L1S_15"
        Me.btt_R2L1S_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR2L1Noise.Location = New System.Drawing.Point(0, 30)
        Me.PanelR2L1Noise.Name = "PanelR2L1Noise"
        Me.PanelR2L1Noise.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R2L1N_0
        '
        Me.btt_R2L1N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_0.TabStop = False
        Me.btt_R2L1N_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R2L1N_0.Name = "btt_R2L1N_0"
        Me.btt_R2L1N_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_1
        '
        Me.btt_R2L1N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_1.TabStop = False
        Me.btt_R2L1N_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R2L1N_1.Name = "btt_R2L1N_1"
        Me.btt_R2L1N_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_2
        '
        Me.btt_R2L1N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_2.TabStop = False
        Me.btt_R2L1N_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R2L1N_2.Name = "btt_R2L1N_2"
        Me.btt_R2L1N_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_3
        '
        Me.btt_R2L1N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_3.TabStop = False
        Me.btt_R2L1N_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R2L1N_3.Name = "btt_R2L1N_3"
        Me.btt_R2L1N_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_4
        '
        Me.btt_R2L1N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_4.TabStop = False
        Me.btt_R2L1N_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R2L1N_4.Name = "btt_R2L1N_4"
        Me.btt_R2L1N_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_5
        '
        Me.btt_R2L1N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_5.TabStop = False
        Me.btt_R2L1N_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R2L1N_5.Name = "btt_R2L1N_5"
        Me.btt_R2L1N_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_6
        '
        Me.btt_R2L1N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_6.TabStop = False
        Me.btt_R2L1N_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R2L1N_6.Name = "btt_R2L1N_6"
        Me.btt_R2L1N_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_7
        '
        Me.btt_R2L1N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_7.TabStop = False
        Me.btt_R2L1N_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R2L1N_7.Name = "btt_R2L1N_7"
        Me.btt_R2L1N_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_8
        '
        Me.btt_R2L1N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_8.TabStop = False
        Me.btt_R2L1N_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R2L1N_8.Name = "btt_R2L1N_8"
        Me.btt_R2L1N_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_9
        '
        Me.btt_R2L1N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_9.TabStop = False
        Me.btt_R2L1N_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R2L1N_9.Name = "btt_R2L1N_9"
        Me.btt_R2L1N_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_10
        '
        Me.btt_R2L1N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_10.TabStop = False
        Me.btt_R2L1N_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R2L1N_10.Name = "btt_R2L1N_10"
        Me.btt_R2L1N_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_11
        '
        Me.btt_R2L1N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_11.TabStop = False
        Me.btt_R2L1N_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R2L1N_11.Name = "btt_R2L1N_11"
        Me.btt_R2L1N_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_12
        '
        Me.btt_R2L1N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_12.TabStop = False
        Me.btt_R2L1N_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R2L1N_12.Name = "btt_R2L1N_12"
        Me.btt_R2L1N_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_13
        '
        Me.btt_R2L1N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_13.TabStop = False
        Me.btt_R2L1N_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R2L1N_13.Name = "btt_R2L1N_13"
        Me.btt_R2L1N_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_14
        '
        Me.btt_R2L1N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_14.TabStop = False
        Me.btt_R2L1N_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R2L1N_14.Name = "btt_R2L1N_14"
        Me.btt_R2L1N_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L1N_15
        '
        Me.btt_R2L1N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L1N_15.TabStop = False
        Me.btt_R2L1N_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R2L1N_15.Name = "btt_R2L1N_15"
        Me.btt_R2L1N_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR2L2Signal.Location = New System.Drawing.Point(0, 55)
        Me.PanelR2L2Signal.Name = "PanelR2L2Signal"
        Me.PanelR2L2Signal.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R2L2S_0
        '
        Me.btt_R2L2S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_0.TabStop = False
        Me.btt_R2L2S_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R2L2S_0.Name = "btt_R2L2S_0"
        Me.btt_R2L2S_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_1
        '
        Me.btt_R2L2S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_1.TabStop = False
        Me.btt_R2L2S_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R2L2S_1.Name = "btt_R2L2S_1"
        Me.btt_R2L2S_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_2
        '
        Me.btt_R2L2S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_2.TabStop = False
        Me.btt_R2L2S_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R2L2S_2.Name = "btt_R2L2S_2"
        Me.btt_R2L2S_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_3
        '
        Me.btt_R2L2S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_3.TabStop = False
        Me.btt_R2L2S_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R2L2S_3.Name = "btt_R2L2S_3"
        Me.btt_R2L2S_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_4
        '
        Me.btt_R2L2S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_4.TabStop = False
        Me.btt_R2L2S_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R2L2S_4.Name = "btt_R2L2S_4"
        Me.btt_R2L2S_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_5
        '
        Me.btt_R2L2S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_5.TabStop = False
        Me.btt_R2L2S_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R2L2S_5.Name = "btt_R2L2S_5"
        Me.btt_R2L2S_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_6
        '
        Me.btt_R2L2S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_6.TabStop = False
        Me.btt_R2L2S_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R2L2S_6.Name = "btt_R2L2S_6"
        Me.btt_R2L2S_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_7
        '
        Me.btt_R2L2S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_7.TabStop = False
        Me.btt_R2L2S_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R2L2S_7.Name = "btt_R2L2S_7"
        Me.btt_R2L2S_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_8
        '
        Me.btt_R2L2S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_8.TabStop = False
        Me.btt_R2L2S_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R2L2S_8.Name = "btt_R2L2S_8"
        Me.btt_R2L2S_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_9
        '
        Me.btt_R2L2S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_9.TabStop = False
        Me.btt_R2L2S_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R2L2S_9.Name = "btt_R2L2S_9"
        Me.btt_R2L2S_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_10
        '
        Me.btt_R2L2S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_10.TabStop = False
        Me.btt_R2L2S_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R2L2S_10.Name = "btt_R2L2S_10"
        Me.btt_R2L2S_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_11
        '
        Me.btt_R2L2S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_11.TabStop = False
        Me.btt_R2L2S_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R2L2S_11.Name = "btt_R2L2S_11"
        Me.btt_R2L2S_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_12
        '
        Me.btt_R2L2S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_12.TabStop = False
        Me.btt_R2L2S_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R2L2S_12.Name = "btt_R2L2S_12"
        Me.btt_R2L2S_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_13
        '
        Me.btt_R2L2S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_13.TabStop = False
        Me.btt_R2L2S_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R2L2S_13.Name = "btt_R2L2S_13"
        Me.btt_R2L2S_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_14
        '
        Me.btt_R2L2S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_14.TabStop = False
        Me.btt_R2L2S_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R2L2S_14.Name = "btt_R2L2S_14"
        Me.btt_R2L2S_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2S_15
        '
        Me.btt_R2L2S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2S_15.TabStop = False
        Me.btt_R2L2S_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R2L2S_15.Name = "btt_R2L2S_15"
        Me.btt_R2L2S_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR2L2Noise.Location = New System.Drawing.Point(0, 80)
        Me.PanelR2L2Noise.Name = "PanelR2L2Noise"
        Me.PanelR2L2Noise.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R2L2N_0
        '
        Me.btt_R2L2N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_0.TabStop = False
        Me.btt_R2L2N_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R2L2N_0.Name = "btt_R2L2N_0"
        Me.btt_R2L2N_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_1
        '
        Me.btt_R2L2N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_1.TabStop = False
        Me.btt_R2L2N_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R2L2N_1.Name = "btt_R2L2N_1"
        Me.btt_R2L2N_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_2
        '
        Me.btt_R2L2N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_2.TabStop = False
        Me.btt_R2L2N_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R2L2N_2.Name = "btt_R2L2N_2"
        Me.btt_R2L2N_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_3
        '
        Me.btt_R2L2N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_3.TabStop = False
        Me.btt_R2L2N_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R2L2N_3.Name = "btt_R2L2N_3"
        Me.btt_R2L2N_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_4
        '
        Me.btt_R2L2N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_4.TabStop = False
        Me.btt_R2L2N_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R2L2N_4.Name = "btt_R2L2N_4"
        Me.btt_R2L2N_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_5
        '
        Me.btt_R2L2N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_5.TabStop = False
        Me.btt_R2L2N_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R2L2N_5.Name = "btt_R2L2N_5"
        Me.btt_R2L2N_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_6
        '
        Me.btt_R2L2N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_6.TabStop = False
        Me.btt_R2L2N_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R2L2N_6.Name = "btt_R2L2N_6"
        Me.btt_R2L2N_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_7
        '
        Me.btt_R2L2N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_7.TabStop = False
        Me.btt_R2L2N_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R2L2N_7.Name = "btt_R2L2N_7"
        Me.btt_R2L2N_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_8
        '
        Me.btt_R2L2N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_8.TabStop = False
        Me.btt_R2L2N_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R2L2N_8.Name = "btt_R2L2N_8"
        Me.btt_R2L2N_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_9
        '
        Me.btt_R2L2N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_9.TabStop = False
        Me.btt_R2L2N_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R2L2N_9.Name = "btt_R2L2N_9"
        Me.btt_R2L2N_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_10
        '
        Me.btt_R2L2N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_10.TabStop = False
        Me.btt_R2L2N_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R2L2N_10.Name = "btt_R2L2N_10"
        Me.btt_R2L2N_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_11
        '
        Me.btt_R2L2N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_11.TabStop = False
        Me.btt_R2L2N_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R2L2N_11.Name = "btt_R2L2N_11"
        Me.btt_R2L2N_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_12
        '
        Me.btt_R2L2N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_12.TabStop = False
        Me.btt_R2L2N_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R2L2N_12.Name = "btt_R2L2N_12"
        Me.btt_R2L2N_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_13
        '
        Me.btt_R2L2N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_13.TabStop = False
        Me.btt_R2L2N_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R2L2N_13.Name = "btt_R2L2N_13"
        Me.btt_R2L2N_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_14
        '
        Me.btt_R2L2N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_14.TabStop = False
        Me.btt_R2L2N_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R2L2N_14.Name = "btt_R2L2N_14"
        Me.btt_R2L2N_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R2L2N_15
        '
        Me.btt_R2L2N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R2L2N_15.TabStop = False
        Me.btt_R2L2N_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R2L2N_15.Name = "btt_R2L2N_15"
        Me.btt_R2L2N_15.Size = New System.Drawing.Size(16, 16)
        '
        'pnlRxLedsLevelsAnt3
        '
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L1Signal)
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L1Noise)
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L2Signal)
        Me.pnlRxLedsLevelsAnt3.Controls.Add(Me.PanelR3L2Noise)
        Me.pnlRxLedsLevelsAnt3.Visible = False
        Me.pnlRxLedsLevelsAnt3.Location = New System.Drawing.Point(70, 25)
        Me.pnlRxLedsLevelsAnt3.Name = "pnlRxLedsLevelsAnt3"
        Me.pnlRxLedsLevelsAnt3.Size = New System.Drawing.Size(300, 100)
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
        Me.PanelR3L1Signal.Location = New System.Drawing.Point(0, 5)
        Me.PanelR3L1Signal.Name = "PanelR3L1Signal"
        Me.PanelR3L1Signal.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R3L1S_0
        '
        Me.btt_R3L1S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_0.TabStop = False
        Me.btt_R3L1S_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R3L1S_0.Name = "btt_R3L1S_0"
        Me.btt_R3L1S_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_1
        '
        Me.btt_R3L1S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_1.TabStop = False
        Me.btt_R3L1S_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R3L1S_1.Name = "btt_R3L1S_1"
        Me.btt_R3L1S_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_2
        '
        Me.btt_R3L1S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_2.TabStop = False
        Me.btt_R3L1S_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R3L1S_2.Name = "btt_R3L1S_2"
        Me.btt_R3L1S_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_3
        '
        Me.btt_R3L1S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_3.TabStop = False
        Me.btt_R3L1S_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R3L1S_3.Name = "btt_R3L1S_3"
        Me.btt_R3L1S_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_4
        '
        Me.btt_R3L1S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_4.TabStop = False
        Me.btt_R3L1S_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R3L1S_4.Name = "btt_R3L1S_4"
        Me.btt_R3L1S_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_5
        '
        Me.btt_R3L1S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_5.TabStop = False
        Me.btt_R3L1S_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R3L1S_5.Name = "btt_R3L1S_5"
        Me.btt_R3L1S_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_6
        '
        Me.btt_R3L1S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_6.TabStop = False
        Me.btt_R3L1S_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R3L1S_6.Name = "btt_R3L1S_6"
        Me.btt_R3L1S_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_7
        '
        Me.btt_R3L1S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_7.TabStop = False
        Me.btt_R3L1S_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R3L1S_7.Name = "btt_R3L1S_7"
        Me.btt_R3L1S_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_8
        '
        Me.btt_R3L1S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_8.TabStop = False
        Me.btt_R3L1S_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R3L1S_8.Name = "btt_R3L1S_8"
        Me.btt_R3L1S_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_9
        '
        Me.btt_R3L1S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_9.TabStop = False
        Me.btt_R3L1S_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R3L1S_9.Name = "btt_R3L1S_9"
        Me.btt_R3L1S_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_10
        '
        Me.btt_R3L1S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_10.TabStop = False
        Me.btt_R3L1S_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R3L1S_10.Name = "btt_R3L1S_10"
        Me.btt_R3L1S_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_11
        '
        Me.btt_R3L1S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_11.TabStop = False
        Me.btt_R3L1S_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R3L1S_11.Name = "btt_R3L1S_11"
        Me.btt_R3L1S_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_12
        '
        Me.btt_R3L1S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_12.TabStop = False
        Me.btt_R3L1S_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R3L1S_12.Name = "btt_R3L1S_12"
        Me.btt_R3L1S_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_13
        '
        Me.btt_R3L1S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_13.TabStop = False
        Me.btt_R3L1S_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R3L1S_13.Name = "btt_R3L1S_13"
        Me.btt_R3L1S_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_14
        '
        Me.btt_R3L1S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_14.TabStop = False
        Me.btt_R3L1S_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R3L1S_14.Name = "btt_R3L1S_14"
        Me.btt_R3L1S_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1S_15
        '
        Me.btt_R3L1S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1S_15.TabStop = False
        Me.btt_R3L1S_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R3L1S_15.Name = "btt_R3L1S_15"
        Me.btt_R3L1S_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR3L1Noise.Location = New System.Drawing.Point(0, 30)
        Me.PanelR3L1Noise.Name = "PanelR3L1Noise"
        Me.PanelR3L1Noise.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R3L1N_0
        '
        Me.btt_R3L1N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_0.TabStop = False
        Me.btt_R3L1N_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R3L1N_0.Name = "btt_R3L1N_0"
        Me.btt_R3L1N_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_1
        '
        Me.btt_R3L1N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_1.TabStop = False
        Me.btt_R3L1N_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R3L1N_1.Name = "btt_R3L1N_1"
        Me.btt_R3L1N_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_2
        '
        Me.btt_R3L1N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_2.TabStop = False
        Me.btt_R3L1N_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R3L1N_2.Name = "btt_R3L1N_2"
        Me.btt_R3L1N_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_3
        '
        Me.btt_R3L1N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_3.TabStop = False
        Me.btt_R3L1N_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R3L1N_3.Name = "btt_R3L1N_3"
        Me.btt_R3L1N_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_4
        '
        Me.btt_R3L1N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_4.TabStop = False
        Me.btt_R3L1N_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R3L1N_4.Name = "btt_R3L1N_4"
        Me.btt_R3L1N_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_5
        '
        Me.btt_R3L1N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_5.TabStop = False
        Me.btt_R3L1N_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R3L1N_5.Name = "btt_R3L1N_5"
        Me.btt_R3L1N_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_6
        '
        Me.btt_R3L1N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_6.TabStop = False
        Me.btt_R3L1N_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R3L1N_6.Name = "btt_R3L1N_6"
        Me.btt_R3L1N_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_7
        '
        Me.btt_R3L1N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_7.TabStop = False
        Me.btt_R3L1N_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R3L1N_7.Name = "btt_R3L1N_7"
        Me.btt_R3L1N_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_8
        '
        Me.btt_R3L1N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_8.TabStop = False
        Me.btt_R3L1N_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R3L1N_8.Name = "btt_R3L1N_8"
        Me.btt_R3L1N_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_9
        '
        Me.btt_R3L1N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_9.TabStop = False
        Me.btt_R3L1N_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R3L1N_9.Name = "btt_R3L1N_9"
        Me.btt_R3L1N_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_10
        '
        Me.btt_R3L1N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_10.TabStop = False
        Me.btt_R3L1N_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R3L1N_10.Name = "btt_R3L1N_10"
        Me.btt_R3L1N_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_11
        '
        Me.btt_R3L1N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_11.TabStop = False
        Me.btt_R3L1N_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R3L1N_11.Name = "btt_R3L1N_11"
        Me.btt_R3L1N_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_12
        '
        Me.btt_R3L1N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_12.TabStop = False
        Me.btt_R3L1N_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R3L1N_12.Name = "btt_R3L1N_12"
        Me.btt_R3L1N_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_13
        '
        Me.btt_R3L1N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_13.TabStop = False
        Me.btt_R3L1N_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R3L1N_13.Name = "btt_R3L1N_13"
        Me.btt_R3L1N_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_14
        '
        Me.btt_R3L1N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_14.TabStop = False
        Me.btt_R3L1N_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R3L1N_14.Name = "btt_R3L1N_14"
        Me.btt_R3L1N_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L1N_15
        '
        Me.btt_R3L1N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L1N_15.TabStop = False
        Me.btt_R3L1N_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R3L1N_15.Name = "btt_R3L1N_15"
        Me.btt_R3L1N_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR3L2Signal.Location = New System.Drawing.Point(0, 55)
        Me.PanelR3L2Signal.Name = "PanelR3L2Signal"
        Me.PanelR3L2Signal.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R3L2S_0
        '
        Me.btt_R3L2S_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_0.TabStop = False
        Me.btt_R3L2S_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R3L2S_0.Name = "btt_R3L2S_0"
        Me.btt_R3L2S_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_1
        '
        Me.btt_R3L2S_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_1.TabStop = False
        Me.btt_R3L2S_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R3L2S_1.Name = "btt_R3L2S_1"
        Me.btt_R3L2S_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_2
        '
        Me.btt_R3L2S_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_2.TabStop = False
        Me.btt_R3L2S_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R3L2S_2.Name = "btt_R3L2S_2"
        Me.btt_R3L2S_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_3
        '
        Me.btt_R3L2S_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_3.TabStop = False
        Me.btt_R3L2S_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R3L2S_3.Name = "btt_R3L2S_3"
        Me.btt_R3L2S_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_4
        '
        Me.btt_R3L2S_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_4.TabStop = False
        Me.btt_R3L2S_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R3L2S_4.Name = "btt_R3L2S_4"
        Me.btt_R3L2S_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_5
        '
        Me.btt_R3L2S_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_5.TabStop = False
        Me.btt_R3L2S_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R3L2S_5.Name = "btt_R3L2S_5"
        Me.btt_R3L2S_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_6
        '
        Me.btt_R3L2S_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_6.TabStop = False
        Me.btt_R3L2S_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R3L2S_6.Name = "btt_R3L2S_6"
        Me.btt_R3L2S_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_7
        '
        Me.btt_R3L2S_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_7.TabStop = False
        Me.btt_R3L2S_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R3L2S_7.Name = "btt_R3L2S_7"
        Me.btt_R3L2S_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_8
        '
        Me.btt_R3L2S_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_8.TabStop = False
        Me.btt_R3L2S_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R3L2S_8.Name = "btt_R3L2S_8"
        Me.btt_R3L2S_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_9
        '
        Me.btt_R3L2S_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_9.TabStop = False
        Me.btt_R3L2S_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R3L2S_9.Name = "btt_R3L2S_9"
        Me.btt_R3L2S_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_10
        '
        Me.btt_R3L2S_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_10.TabStop = False
        Me.btt_R3L2S_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R3L2S_10.Name = "btt_R3L2S_10"
        Me.btt_R3L2S_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_11
        '
        Me.btt_R3L2S_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_11.TabStop = False
        Me.btt_R3L2S_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R3L2S_11.Name = "btt_R3L2S_11"
        Me.btt_R3L2S_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_12
        '
        Me.btt_R3L2S_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_12.TabStop = False
        Me.btt_R3L2S_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R3L2S_12.Name = "btt_R3L2S_12"
        Me.btt_R3L2S_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_13
        '
        Me.btt_R3L2S_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_13.TabStop = False
        Me.btt_R3L2S_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R3L2S_13.Name = "btt_R3L2S_13"
        Me.btt_R3L2S_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_14
        '
        Me.btt_R3L2S_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_14.TabStop = False
        Me.btt_R3L2S_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R3L2S_14.Name = "btt_R3L2S_14"
        Me.btt_R3L2S_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2S_15
        '
        Me.btt_R3L2S_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2S_15.TabStop = False
        Me.btt_R3L2S_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R3L2S_15.Name = "btt_R3L2S_15"
        Me.btt_R3L2S_15.Size = New System.Drawing.Size(16, 16)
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
        Me.PanelR3L2Noise.Location = New System.Drawing.Point(0, 80)
        Me.PanelR3L2Noise.Name = "PanelR3L2Noise"
        Me.PanelR3L2Noise.Size = New System.Drawing.Size(300, 20)
        '
        'btt_R3L2N_0
        '
        Me.btt_R3L2N_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_0.TabStop = False
        Me.btt_R3L2N_0.Location = New System.Drawing.Point(1, 1)
        Me.btt_R3L2N_0.Name = "btt_R3L2N_0"
        Me.btt_R3L2N_0.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_1
        '
        Me.btt_R3L2N_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_1.TabStop = False
        Me.btt_R3L2N_1.Location = New System.Drawing.Point(19, 1)
        Me.btt_R3L2N_1.Name = "btt_R3L2N_1"
        Me.btt_R3L2N_1.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_2
        '
        Me.btt_R3L2N_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_2.TabStop = False
        Me.btt_R3L2N_2.Location = New System.Drawing.Point(37, 1)
        Me.btt_R3L2N_2.Name = "btt_R3L2N_2"
        Me.btt_R3L2N_2.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_3
        '
        Me.btt_R3L2N_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_3.TabStop = False
        Me.btt_R3L2N_3.Location = New System.Drawing.Point(55, 1)
        Me.btt_R3L2N_3.Name = "btt_R3L2N_3"
        Me.btt_R3L2N_3.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_4
        '
        Me.btt_R3L2N_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_4.TabStop = False
        Me.btt_R3L2N_4.Location = New System.Drawing.Point(73, 1)
        Me.btt_R3L2N_4.Name = "btt_R3L2N_4"
        Me.btt_R3L2N_4.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_5
        '
        Me.btt_R3L2N_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_5.TabStop = False
        Me.btt_R3L2N_5.Location = New System.Drawing.Point(91, 1)
        Me.btt_R3L2N_5.Name = "btt_R3L2N_5"
        Me.btt_R3L2N_5.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_6
        '
        Me.btt_R3L2N_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_6.TabStop = False
        Me.btt_R3L2N_6.Location = New System.Drawing.Point(109, 1)
        Me.btt_R3L2N_6.Name = "btt_R3L2N_6"
        Me.btt_R3L2N_6.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_7
        '
        Me.btt_R3L2N_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_7.TabStop = False
        Me.btt_R3L2N_7.Location = New System.Drawing.Point(127, 1)
        Me.btt_R3L2N_7.Name = "btt_R3L2N_7"
        Me.btt_R3L2N_7.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_8
        '
        Me.btt_R3L2N_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_8.TabStop = False
        Me.btt_R3L2N_8.Location = New System.Drawing.Point(145, 1)
        Me.btt_R3L2N_8.Name = "btt_R3L2N_8"
        Me.btt_R3L2N_8.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_9
        '
        Me.btt_R3L2N_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_9.TabStop = False
        Me.btt_R3L2N_9.Location = New System.Drawing.Point(163, 1)
        Me.btt_R3L2N_9.Name = "btt_R3L2N_9"
        Me.btt_R3L2N_9.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_10
        '
        Me.btt_R3L2N_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_10.TabStop = False
        Me.btt_R3L2N_10.Location = New System.Drawing.Point(181, 1)
        Me.btt_R3L2N_10.Name = "btt_R3L2N_10"
        Me.btt_R3L2N_10.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_11
        '
        Me.btt_R3L2N_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_11.TabStop = False
        Me.btt_R3L2N_11.Location = New System.Drawing.Point(199, 1)
        Me.btt_R3L2N_11.Name = "btt_R3L2N_11"
        Me.btt_R3L2N_11.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_12
        '
        Me.btt_R3L2N_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_12.TabStop = False
        Me.btt_R3L2N_12.Location = New System.Drawing.Point(217, 1)
        Me.btt_R3L2N_12.Name = "btt_R3L2N_12"
        Me.btt_R3L2N_12.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_13
        '
        Me.btt_R3L2N_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_13.TabStop = False
        Me.btt_R3L2N_13.Location = New System.Drawing.Point(235, 1)
        Me.btt_R3L2N_13.Name = "btt_R3L2N_13"
        Me.btt_R3L2N_13.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_14
        '
        Me.btt_R3L2N_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_14.TabStop = False
        Me.btt_R3L2N_14.Location = New System.Drawing.Point(253, 1)
        Me.btt_R3L2N_14.Name = "btt_R3L2N_14"
        Me.btt_R3L2N_14.Size = New System.Drawing.Size(16, 16)
        '
        'btt_R3L2N_15
        '
        Me.btt_R3L2N_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btt_R3L2N_15.TabStop = False
        Me.btt_R3L2N_15.Location = New System.Drawing.Point(271, 1)
        Me.btt_R3L2N_15.Name = "btt_R3L2N_15"
        Me.btt_R3L2N_15.Size = New System.Drawing.Size(16, 16)
        '
        'pnlDigitalValuesA1
        '
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblS1ValueAnt1)
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblN1ValueAnt1)
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblS2ValueAnt1)
        Me.pnlDigitalValuesA1.Controls.Add(Me.lblN2ValueAnt1)
        Me.pnlDigitalValuesA1.Location = New System.Drawing.Point(380, 25)
        Me.pnlDigitalValuesA1.Name = "pnlDigitalValuesA1"
        Me.pnlDigitalValuesA1.Size = New System.Drawing.Size(80, 100)
        '
        'lblS1ValueAnt1
        '
        Me.lblS1ValueAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS1ValueAnt1.Location = New System.Drawing.Point(0, 5)
        Me.lblS1ValueAnt1.Name = "lblS1ValueAnt1"
        Me.lblS1ValueAnt1.Size = New System.Drawing.Size(75, 20)
        Me.lblS1ValueAnt1.AutoSize = False
        '
        'lblN1ValueAnt1
        '
        Me.lblN1ValueAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN1ValueAnt1.Location = New System.Drawing.Point(0, 30)
        Me.lblN1ValueAnt1.Name = "lblN1ValueAnt1"
        Me.lblN1ValueAnt1.Size = New System.Drawing.Size(75, 20)
        Me.lblN1ValueAnt1.AutoSize = False
        '
        'lblS2ValueAnt1
        '
        Me.lblS2ValueAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS2ValueAnt1.Location = New System.Drawing.Point(0, 55)
        Me.lblS2ValueAnt1.Name = "lblS2ValueAnt1"
        Me.lblS2ValueAnt1.Size = New System.Drawing.Size(75, 20)
        Me.lblS2ValueAnt1.AutoSize = False
        '
        'lblN2ValueAnt1
        '
        Me.lblN2ValueAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN2ValueAnt1.Location = New System.Drawing.Point(0, 80)
        Me.lblN2ValueAnt1.Name = "lblN2ValueAnt1"
        Me.lblN2ValueAnt1.Size = New System.Drawing.Size(75, 20)
        Me.lblN2ValueAnt1.AutoSize = False
        '
        'pnlDigitalValuesA2
        '
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblS1ValueAnt2)
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblN1ValueAnt2)
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblS2ValueAnt2)
        Me.pnlDigitalValuesA2.Controls.Add(Me.lblN2ValueAnt2)
        Me.pnlDigitalValuesA2.Visible = False
        Me.pnlDigitalValuesA2.Location = New System.Drawing.Point(380, 25)
        Me.pnlDigitalValuesA2.Name = "pnlDigitalValuesA2"
        Me.pnlDigitalValuesA2.Size = New System.Drawing.Size(80, 100)
        '
        'lblS1ValueAnt2
        '
        Me.lblS1ValueAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS1ValueAnt2.Location = New System.Drawing.Point(0, 5)
        Me.lblS1ValueAnt2.Name = "lblS1ValueAnt2"
        Me.lblS1ValueAnt2.Size = New System.Drawing.Size(75, 20)
        Me.lblS1ValueAnt2.AutoSize = False
        '
        'lblN1ValueAnt2
        '
        Me.lblN1ValueAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN1ValueAnt2.Location = New System.Drawing.Point(0, 30)
        Me.lblN1ValueAnt2.Name = "lblN1ValueAnt2"
        Me.lblN1ValueAnt2.Size = New System.Drawing.Size(75, 20)
        Me.lblN1ValueAnt2.AutoSize = False
        '
        'lblS2ValueAnt2
        '
        Me.lblS2ValueAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS2ValueAnt2.Location = New System.Drawing.Point(0, 55)
        Me.lblS2ValueAnt2.Name = "lblS2ValueAnt2"
        Me.lblS2ValueAnt2.Size = New System.Drawing.Size(75, 20)
        Me.lblS2ValueAnt2.AutoSize = False
        '
        'lblN2ValueAnt2
        '
        Me.lblN2ValueAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN2ValueAnt2.Location = New System.Drawing.Point(0, 80)
        Me.lblN2ValueAnt2.Name = "lblN2ValueAnt2"
        Me.lblN2ValueAnt2.Size = New System.Drawing.Size(75, 20)
        Me.lblN2ValueAnt2.AutoSize = False
        '
        'pnlDigitalValuesA3
        '
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblS1ValueAnt3)
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblN1ValueAnt3)
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblS2ValueAnt3)
        Me.pnlDigitalValuesA3.Controls.Add(Me.lblN2ValueAnt3)
        Me.pnlDigitalValuesA3.Visible = False
        Me.pnlDigitalValuesA3.Location = New System.Drawing.Point(380, 25)
        Me.pnlDigitalValuesA3.Name = "pnlDigitalValuesA3"
        Me.pnlDigitalValuesA3.Size = New System.Drawing.Size(80, 100)
        '
        'lblS1ValueAnt3
        '
        Me.lblS1ValueAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS1ValueAnt3.Location = New System.Drawing.Point(0, 5)
        Me.lblS1ValueAnt3.Name = "lblS1ValueAnt3"
        Me.lblS1ValueAnt3.Size = New System.Drawing.Size(75, 20)
        Me.lblS1ValueAnt3.AutoSize = False
        '
        'lblN1ValueAnt3
        '
        Me.lblN1ValueAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN1ValueAnt3.Location = New System.Drawing.Point(0, 30)
        Me.lblN1ValueAnt3.Name = "lblN1ValueAnt3"
        Me.lblN1ValueAnt3.Size = New System.Drawing.Size(75, 20)
        Me.lblN1ValueAnt3.AutoSize = False
        '
        'lblS2ValueAnt3
        '
        Me.lblS2ValueAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblS2ValueAnt3.Location = New System.Drawing.Point(0, 55)
        Me.lblS2ValueAnt3.Name = "lblS2ValueAnt3"
        Me.lblS2ValueAnt3.Size = New System.Drawing.Size(75, 20)
        Me.lblS2ValueAnt3.AutoSize = False
        '
        'lblN2ValueAnt3
        '
        Me.lblN2ValueAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN2ValueAnt3.Location = New System.Drawing.Point(0, 80)
        Me.lblN2ValueAnt3.Name = "lblN2ValueAnt3"
        Me.lblN2ValueAnt3.Size = New System.Drawing.Size(75, 20)
        Me.lblN2ValueAnt3.AutoSize = False
        '
        'TabPagePCounter
        '
        Me.TabPagePCounter.Controls.Add(Me.pnlPeopleCounter)
        Me.TabPagePCounter.UseVisualStyleBackColor = True
        Me.TabPagePCounter.Name = "TabPagePCounter"
        Me.TabPagePCounter.Text = "People counter"
        '
        'pnlPeopleCounter
        '
        Me.pnlPeopleCounter.Controls.Add(Me.tblPeopleCounter)
        Me.pnlPeopleCounter.Controls.Add(Me.pctSystems)
        Me.pnlPeopleCounter.Controls.Add(Me.bttPCAutoConfig)
        Me.pnlPeopleCounter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPeopleCounter.Name = "pnlPeopleCounter"
        '
        'tblPeopleCounter
        '
        Me.tblPeopleCounter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.tblPeopleCounter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblPeopleCounter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblPeopleCounter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblPeopleCounter.Controls.Add(Me.tblPC1, 1, 0)
        Me.tblPeopleCounter.Controls.Add(Me.GroupBoxPC2, 2, 0)
        Me.tblPeopleCounter.ColumnCount = 3
        Me.tblPeopleCounter.RowCount = 1
        Me.tblPeopleCounter.Location = New System.Drawing.Point(70, 5)
        Me.tblPeopleCounter.Name = "tblPeopleCounter"
        Me.tblPeopleCounter.Size = New System.Drawing.Size(700, 115)
        '
        'tblPC1
        '
        Me.tblPC1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblPC1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblPC1.Controls.Add(Me.GroupBoxPC1, 0, 0)
        Me.tblPC1.ColumnCount = 1
        Me.tblPC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblPC1.RowCount = 1
        Me.tblPC1.Name = "tblPC1"
        '
        'GroupBoxPC1
        '
        Me.GroupBoxPC1.Controls.Add(Me.chkPeopleCounter1Order)
        Me.GroupBoxPC1.Controls.Add(Me.lblTxtInsCounter1)
        Me.GroupBoxPC1.Controls.Add(Me.lblTxtOutsCounter1)
        Me.GroupBoxPC1.Controls.Add(Me.lblTxtInsHoursCounter1)
        Me.GroupBoxPC1.Controls.Add(Me.lblTxtOutsHoursCounter1)
        Me.GroupBoxPC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxPC1.Name = "GroupBoxPC1"
        Me.GroupBoxPC1.Text = "People counter 1"
        '
        'chkPeopleCounter1Order
        '
        Me.chkPeopleCounter1Order.Location = New System.Drawing.Point(10, 18)
        Me.chkPeopleCounter1Order.Name = "chkPeopleCounter1Order"
        Me.chkPeopleCounter1Order.Size = New System.Drawing.Size(150, 22)
        Me.chkPeopleCounter1Order.Text = "Order"
        '
        'lblTxtInsCounter1
        '
        Me.lblTxtInsCounter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtInsCounter1.Location = New System.Drawing.Point(10, 45)
        Me.lblTxtInsCounter1.Name = "lblTxtInsCounter1"
        Me.lblTxtInsCounter1.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtInsCounter1.AutoSize = False
        '
        'lblTxtOutsCounter1
        '
        Me.lblTxtOutsCounter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtOutsCounter1.Location = New System.Drawing.Point(140, 45)
        Me.lblTxtOutsCounter1.Name = "lblTxtOutsCounter1"
        Me.lblTxtOutsCounter1.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtOutsCounter1.AutoSize = False
        '
        'lblTxtInsHoursCounter1
        '
        Me.lblTxtInsHoursCounter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtInsHoursCounter1.Location = New System.Drawing.Point(10, 70)
        Me.lblTxtInsHoursCounter1.Name = "lblTxtInsHoursCounter1"
        Me.lblTxtInsHoursCounter1.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtInsHoursCounter1.AutoSize = False
        '
        'lblTxtOutsHoursCounter1
        '
        Me.lblTxtOutsHoursCounter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtOutsHoursCounter1.Location = New System.Drawing.Point(140, 70)
        Me.lblTxtOutsHoursCounter1.Name = "lblTxtOutsHoursCounter1"
        Me.lblTxtOutsHoursCounter1.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtOutsHoursCounter1.AutoSize = False
        '
        'GroupBoxPC2
        '
        Me.GroupBoxPC2.Controls.Add(Me.chkPeopleCounter2Order)
        Me.GroupBoxPC2.Controls.Add(Me.lblTxtInsCounter2)
        Me.GroupBoxPC2.Controls.Add(Me.lblTxtOutsCounter2)
        Me.GroupBoxPC2.Controls.Add(Me.lblTxtInsHoursCounter2)
        Me.GroupBoxPC2.Controls.Add(Me.lblTxtOutsHoursCounter2)
        Me.GroupBoxPC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxPC2.Name = "GroupBoxPC2"
        Me.GroupBoxPC2.Text = "People counter 2"
        '
        'chkPeopleCounter2Order
        '
        Me.chkPeopleCounter2Order.Location = New System.Drawing.Point(10, 18)
        Me.chkPeopleCounter2Order.Name = "chkPeopleCounter2Order"
        Me.chkPeopleCounter2Order.Size = New System.Drawing.Size(150, 22)
        Me.chkPeopleCounter2Order.Text = "Order"
        '
        'lblTxtInsCounter2
        '
        Me.lblTxtInsCounter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtInsCounter2.Location = New System.Drawing.Point(10, 45)
        Me.lblTxtInsCounter2.Name = "lblTxtInsCounter2"
        Me.lblTxtInsCounter2.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtInsCounter2.AutoSize = False
        '
        'lblTxtOutsCounter2
        '
        Me.lblTxtOutsCounter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtOutsCounter2.Location = New System.Drawing.Point(140, 45)
        Me.lblTxtOutsCounter2.Name = "lblTxtOutsCounter2"
        Me.lblTxtOutsCounter2.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtOutsCounter2.AutoSize = False
        '
        'lblTxtInsHoursCounter2
        '
        Me.lblTxtInsHoursCounter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtInsHoursCounter2.Location = New System.Drawing.Point(10, 70)
        Me.lblTxtInsHoursCounter2.Name = "lblTxtInsHoursCounter2"
        Me.lblTxtInsHoursCounter2.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtInsHoursCounter2.AutoSize = False
        '
        'lblTxtOutsHoursCounter2
        '
        Me.lblTxtOutsHoursCounter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtOutsHoursCounter2.Location = New System.Drawing.Point(140, 70)
        Me.lblTxtOutsHoursCounter2.Name = "lblTxtOutsHoursCounter2"
        Me.lblTxtOutsHoursCounter2.Size = New System.Drawing.Size(120, 20)
        Me.lblTxtOutsHoursCounter2.AutoSize = False
        '
        'pctSystems
        '
        Me.pctSystems.Controls.Add(Me.lblPeopleCounterTitle)
        Me.pctSystems.Controls.Add(Me.lblIcoPCounter1)
        Me.pctSystems.Controls.Add(Me.lblIcoPCounter2)
        Me.pctSystems.Controls.Add(Me.lblAntRx1Side1)
        Me.pctSystems.Controls.Add(Me.lblAntRx1Side2)
        Me.pctSystems.Controls.Add(Me.lblAntRx2Side1)
        Me.pctSystems.Controls.Add(Me.lblAntRx2Side2)
        Me.pctSystems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctSystems.Location = New System.Drawing.Point(70, 125)
        Me.pctSystems.Name = "pctSystems"
        Me.pctSystems.Size = New System.Drawing.Size(700, 300)
        '
        'lblPeopleCounterTitle
        '
        Me.lblPeopleCounterTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblPeopleCounterTitle.Location = New System.Drawing.Point(5, 5)
        Me.lblPeopleCounterTitle.Name = "lblPeopleCounterTitle"
        Me.lblPeopleCounterTitle.Size = New System.Drawing.Size(300, 20)
        Me.lblPeopleCounterTitle.Text = "People counter"
        Me.lblPeopleCounterTitle.AutoSize = False
        '
        'lblIcoPCounter1
        '
        Me.lblIcoPCounter1.ImageList = Me.ImageList2
        Me.lblIcoPCounter1.Visible = False
        Me.lblIcoPCounter1.Location = New System.Drawing.Point(10, 10)
        Me.lblIcoPCounter1.Name = "lblIcoPCounter1"
        Me.lblIcoPCounter1.Size = New System.Drawing.Size(40, 40)
        Me.lblIcoPCounter1.AutoSize = False
        '
        'lblIcoPCounter2
        '
        Me.lblIcoPCounter2.ImageList = Me.ImageList2
        Me.lblIcoPCounter2.Visible = False
        Me.lblIcoPCounter2.Location = New System.Drawing.Point(10, 10)
        Me.lblIcoPCounter2.Name = "lblIcoPCounter2"
        Me.lblIcoPCounter2.Size = New System.Drawing.Size(40, 40)
        Me.lblIcoPCounter2.AutoSize = False
        '
        'lblAntRx1Side1
        '
        Me.lblAntRx1Side1.ImageList = Me.ImageList2
        Me.lblAntRx1Side1.Visible = False
        Me.lblAntRx1Side1.Location = New System.Drawing.Point(10, 10)
        Me.lblAntRx1Side1.Name = "lblAntRx1Side1"
        Me.lblAntRx1Side1.Size = New System.Drawing.Size(40, 40)
        Me.lblAntRx1Side1.AutoSize = False
        '
        'lblAntRx1Side2
        '
        Me.lblAntRx1Side2.ImageList = Me.ImageList2
        Me.lblAntRx1Side2.Visible = False
        Me.lblAntRx1Side2.Location = New System.Drawing.Point(10, 10)
        Me.lblAntRx1Side2.Name = "lblAntRx1Side2"
        Me.lblAntRx1Side2.Size = New System.Drawing.Size(40, 40)
        Me.lblAntRx1Side2.AutoSize = False
        '
        'lblAntRx2Side1
        '
        Me.lblAntRx2Side1.ImageList = Me.ImageList2
        Me.lblAntRx2Side1.Visible = False
        Me.lblAntRx2Side1.Location = New System.Drawing.Point(10, 10)
        Me.lblAntRx2Side1.Name = "lblAntRx2Side1"
        Me.lblAntRx2Side1.Size = New System.Drawing.Size(40, 40)
        Me.lblAntRx2Side1.AutoSize = False
        '
        'lblAntRx2Side2
        '
        Me.lblAntRx2Side2.ImageList = Me.ImageList2
        Me.lblAntRx2Side2.Visible = False
        Me.lblAntRx2Side2.Location = New System.Drawing.Point(10, 10)
        Me.lblAntRx2Side2.Name = "lblAntRx2Side2"
        Me.lblAntRx2Side2.Size = New System.Drawing.Size(40, 40)
        Me.lblAntRx2Side2.AutoSize = False
        '
        'bttPCAutoConfig
        '
        Me.bttPCAutoConfig.Location = New System.Drawing.Point(780, 125)
        Me.bttPCAutoConfig.Name = "bttPCAutoConfig"
        Me.bttPCAutoConfig.Size = New System.Drawing.Size(120, 25)
        Me.bttPCAutoConfig.Text = "PC auto config"
        '
        'TabPageAlarms
        '
        Me.TabPageAlarms.Controls.Add(Me.pnlAlarmsConfiguration1)
        Me.TabPageAlarms.Controls.Add(Me.pnlAlarmsConfiguration2)
        Me.TabPageAlarms.Controls.Add(Me.pnlMessagePagerTitle)
        Me.TabPageAlarms.Controls.Add(Me.pnlAlarmsTitles)
        Me.TabPageAlarms.Controls.Add(Me.TreeViewAlarms_report)
        Me.TabPageAlarms.UseVisualStyleBackColor = True
        Me.TabPageAlarms.Name = "TabPageAlarms"
        Me.TabPageAlarms.Text = "Alarms"
        '
        'pnlAlarmsConfiguration1
        '
        Me.pnlAlarmsConfiguration1.Controls.Add(Me.pnlTagAlarms)
        Me.pnlAlarmsConfiguration1.Controls.Add(Me.pnlJammerAlarm)
        Me.pnlAlarmsConfiguration1.Controls.Add(Me.pnlNearTagAlarm)
        Me.pnlAlarmsConfiguration1.Controls.Add(Me.pnlBadSync)
        Me.pnlAlarmsConfiguration1.Controls.Add(Me.pnlInsBeep)
        Me.pnlAlarmsConfiguration1.Controls.Add(Me.pnlOutsBeep)
        Me.pnlAlarmsConfiguration1.Controls.Add(Me.pnlPCounterLocked)
        Me.pnlAlarmsConfiguration1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAlarmsConfiguration1.Name = "pnlAlarmsConfiguration1"
        '
        'pnlTagAlarms
        '
        Me.pnlTagAlarms.Controls.Add(Me.tblTagAlarmSound)
        Me.pnlTagAlarms.Name = "pnlTagAlarms"
        Me.pnlTagAlarms.Size = New System.Drawing.Size(400, 200)
        '
        'tblTagAlarmSound
        '
        Me.tblTagAlarmSound.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tblTagAlarmSound.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblTagAlarmSound.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblTagAlarmSound.Controls.Add(Me.MenuStrip2, 0, 0)
        Me.tblTagAlarmSound.Controls.Add(Me.pnlTagAlarmAndSound, 1, 0)
        Me.tblTagAlarmSound.ColumnCount = 2
        Me.tblTagAlarmSound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblTagAlarmSound.RowCount = 1
        Me.tblTagAlarmSound.Name = "tblTagAlarmSound"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TagAlarmSoundMenuItem, Me.TagAlarmBlinksMenuItem})
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuStrip2.Name = "MenuStrip2"
        '
        'TagAlarmSoundMenuItem
        '
        Me.TagAlarmSoundMenuItem.Name = "TagAlarmSoundMenuItem"
        Me.TagAlarmSoundMenuItem.Text = "Sound"
        '
        'TagAlarmBlinksMenuItem
        '
        Me.TagAlarmBlinksMenuItem.Name = "TagAlarmBlinksMenuItem"
        Me.TagAlarmBlinksMenuItem.Text = "Flashes"
        '
        'pnlTagAlarmAndSound
        '
        Me.pnlTagAlarmAndSound.Controls.Add(Me.pnlTagAlarmSound)
        Me.pnlTagAlarmAndSound.Controls.Add(Me.pnlTagAlarmFlashes)
        Me.pnlTagAlarmAndSound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTagAlarmAndSound.Name = "pnlTagAlarmAndSound"
        '
        'pnlTagAlarmSound
        '
        Me.pnlTagAlarmSound.Controls.Add(Me.cmbTimesTagAlarm)
        Me.pnlTagAlarmSound.Controls.Add(Me.cmbTimeRele)
        Me.pnlTagAlarmSound.Controls.Add(Me.lblFirstBeepTimeTagAlarm)
        Me.pnlTagAlarmSound.Controls.Add(Me.cmbFirstBeepTimeTagAlarm)
        Me.pnlTagAlarmSound.Controls.Add(Me.cmbOffTimeTagAlarm)
        Me.pnlTagAlarmSound.Controls.Add(Me.cmbEvensBeepTagAlarm)
        Me.pnlTagAlarmSound.Controls.Add(Me.cmbOddsBeepTagAlarm)
        Me.pnlTagAlarmSound.Name = "pnlTagAlarmSound"
        '
        'cmbTimesTagAlarm
        '
        Me.cmbTimesTagAlarm.Location = New System.Drawing.Point(10, 10)
        Me.cmbTimesTagAlarm.Name = "cmbTimesTagAlarm"
        Me.cmbTimesTagAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbTimeRele
        '
        Me.cmbTimeRele.Location = New System.Drawing.Point(100, 10)
        Me.cmbTimeRele.Name = "cmbTimeRele"
        Me.cmbTimeRele.Size = New System.Drawing.Size(70, 21)
        '
        'lblFirstBeepTimeTagAlarm
        '
        Me.lblFirstBeepTimeTagAlarm.Location = New System.Drawing.Point(10, 40)
        Me.lblFirstBeepTimeTagAlarm.Name = "lblFirstBeepTimeTagAlarm"
        Me.lblFirstBeepTimeTagAlarm.Size = New System.Drawing.Size(160, 20)
        Me.lblFirstBeepTimeTagAlarm.AutoSize = False
        '
        'cmbFirstBeepTimeTagAlarm
        '
        Me.cmbFirstBeepTimeTagAlarm.Location = New System.Drawing.Point(175, 40)
        Me.cmbFirstBeepTimeTagAlarm.Name = "cmbFirstBeepTimeTagAlarm"
        Me.cmbFirstBeepTimeTagAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeTagAlarm
        '
        Me.cmbOffTimeTagAlarm.Location = New System.Drawing.Point(10, 70)
        Me.cmbOffTimeTagAlarm.Name = "cmbOffTimeTagAlarm"
        Me.cmbOffTimeTagAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbEvensBeepTagAlarm
        '
        Me.cmbEvensBeepTagAlarm.Location = New System.Drawing.Point(10, 100)
        Me.cmbEvensBeepTagAlarm.Name = "cmbEvensBeepTagAlarm"
        Me.cmbEvensBeepTagAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOddsBeepTagAlarm
        '
        Me.cmbOddsBeepTagAlarm.Location = New System.Drawing.Point(100, 100)
        Me.cmbOddsBeepTagAlarm.Name = "cmbOddsBeepTagAlarm"
        Me.cmbOddsBeepTagAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'pnlTagAlarmFlashes
        '
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbBlinksRxAnt1)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbOnTimeRxAnt1)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbOffTimeRxAnt1)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbBlinksRxAnt2)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbOnTimeRxAnt2)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbOffTimeRxAnt2)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbBlinksRxAnt3)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbOnTimeRxAnt3)
        Me.pnlTagAlarmFlashes.Controls.Add(Me.cmbOffTimeRxAnt3)
        Me.pnlTagAlarmFlashes.Visible = False
        Me.pnlTagAlarmFlashes.Name = "pnlTagAlarmFlashes"
        '
        'cmbBlinksRxAnt1
        '
        Me.cmbBlinksRxAnt1.Location = New System.Drawing.Point(10, 10)
        Me.cmbBlinksRxAnt1.Name = "cmbBlinksRxAnt1"
        Me.cmbBlinksRxAnt1.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOnTimeRxAnt1
        '
        Me.cmbOnTimeRxAnt1.Location = New System.Drawing.Point(10, 40)
        Me.cmbOnTimeRxAnt1.Name = "cmbOnTimeRxAnt1"
        Me.cmbOnTimeRxAnt1.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeRxAnt1
        '
        Me.cmbOffTimeRxAnt1.Location = New System.Drawing.Point(10, 70)
        Me.cmbOffTimeRxAnt1.Name = "cmbOffTimeRxAnt1"
        Me.cmbOffTimeRxAnt1.Size = New System.Drawing.Size(70, 21)
        '
        'cmbBlinksRxAnt2
        '
        Me.cmbBlinksRxAnt2.Location = New System.Drawing.Point(100, 10)
        Me.cmbBlinksRxAnt2.Name = "cmbBlinksRxAnt2"
        Me.cmbBlinksRxAnt2.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOnTimeRxAnt2
        '
        Me.cmbOnTimeRxAnt2.Location = New System.Drawing.Point(100, 40)
        Me.cmbOnTimeRxAnt2.Name = "cmbOnTimeRxAnt2"
        Me.cmbOnTimeRxAnt2.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeRxAnt2
        '
        Me.cmbOffTimeRxAnt2.Location = New System.Drawing.Point(100, 70)
        Me.cmbOffTimeRxAnt2.Name = "cmbOffTimeRxAnt2"
        Me.cmbOffTimeRxAnt2.Size = New System.Drawing.Size(70, 21)
        '
        'cmbBlinksRxAnt3
        '
        Me.cmbBlinksRxAnt3.Location = New System.Drawing.Point(190, 10)
        Me.cmbBlinksRxAnt3.Name = "cmbBlinksRxAnt3"
        Me.cmbBlinksRxAnt3.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOnTimeRxAnt3
        '
        Me.cmbOnTimeRxAnt3.Location = New System.Drawing.Point(190, 40)
        Me.cmbOnTimeRxAnt3.Name = "cmbOnTimeRxAnt3"
        Me.cmbOnTimeRxAnt3.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeRxAnt3
        '
        Me.cmbOffTimeRxAnt3.Location = New System.Drawing.Point(190, 70)
        Me.cmbOffTimeRxAnt3.Name = "cmbOffTimeRxAnt3"
        Me.cmbOffTimeRxAnt3.Size = New System.Drawing.Size(70, 21)
        '
        'pnlJammerAlarm
        '
        Me.pnlJammerAlarm.Controls.Add(Me.cmbTimesJammerAlarm)
        Me.pnlJammerAlarm.Controls.Add(Me.cmbFirstBeepTimeJammerAlarm)
        Me.pnlJammerAlarm.Controls.Add(Me.cmbOffTimeJammerAlarm)
        Me.pnlJammerAlarm.Controls.Add(Me.cmbEvensBeepTimeJammerAlarm)
        Me.pnlJammerAlarm.Controls.Add(Me.cmbOddsBeepTimeJammerAlarm)
        Me.pnlJammerAlarm.Controls.Add(Me.cmbThresholdJammer)
        Me.pnlJammerAlarm.Controls.Add(Me.chkEnableJammerAlarm)
        Me.pnlJammerAlarm.Visible = False
        Me.pnlJammerAlarm.Name = "pnlJammerAlarm"
        Me.pnlJammerAlarm.Size = New System.Drawing.Size(400, 200)
        '
        'cmbTimesJammerAlarm
        '
        Me.cmbTimesJammerAlarm.Location = New System.Drawing.Point(10, 10)
        Me.cmbTimesJammerAlarm.Name = "cmbTimesJammerAlarm"
        Me.cmbTimesJammerAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbFirstBeepTimeJammerAlarm
        '
        Me.cmbFirstBeepTimeJammerAlarm.Location = New System.Drawing.Point(10, 38)
        Me.cmbFirstBeepTimeJammerAlarm.Name = "cmbFirstBeepTimeJammerAlarm"
        Me.cmbFirstBeepTimeJammerAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeJammerAlarm
        '
        Me.cmbOffTimeJammerAlarm.Location = New System.Drawing.Point(10, 66)
        Me.cmbOffTimeJammerAlarm.Name = "cmbOffTimeJammerAlarm"
        Me.cmbOffTimeJammerAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbEvensBeepTimeJammerAlarm
        '
        Me.cmbEvensBeepTimeJammerAlarm.Location = New System.Drawing.Point(10, 94)
        Me.cmbEvensBeepTimeJammerAlarm.Name = "cmbEvensBeepTimeJammerAlarm"
        Me.cmbEvensBeepTimeJammerAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOddsBeepTimeJammerAlarm
        '
        Me.cmbOddsBeepTimeJammerAlarm.Location = New System.Drawing.Point(10, 122)
        Me.cmbOddsBeepTimeJammerAlarm.Name = "cmbOddsBeepTimeJammerAlarm"
        Me.cmbOddsBeepTimeJammerAlarm.Size = New System.Drawing.Size(70, 21)
        '
        'cmbThresholdJammer
        '
        Me.cmbThresholdJammer.Location = New System.Drawing.Point(100, 10)
        Me.cmbThresholdJammer.Name = "cmbThresholdJammer"
        Me.cmbThresholdJammer.Size = New System.Drawing.Size(70, 21)
        '
        'chkEnableJammerAlarm
        '
        Me.chkEnableJammerAlarm.Location = New System.Drawing.Point(100, 40)
        Me.chkEnableJammerAlarm.Name = "chkEnableJammerAlarm"
        Me.chkEnableJammerAlarm.Size = New System.Drawing.Size(100, 22)
        Me.chkEnableJammerAlarm.Text = "Enable"
        '
        'pnlNearTagAlarm
        '
        Me.pnlNearTagAlarm.Controls.Add(Me.cmbTimesNearTag)
        Me.pnlNearTagAlarm.Controls.Add(Me.cmbFirstBeepTimeNearTag)
        Me.pnlNearTagAlarm.Controls.Add(Me.cmbOffTimeNearTag)
        Me.pnlNearTagAlarm.Controls.Add(Me.cmbEvensBeepTimeNearTag)
        Me.pnlNearTagAlarm.Controls.Add(Me.cmbOddsBeepTimeNearTag)
        Me.pnlNearTagAlarm.Controls.Add(Me.chkEnableNearTag)
        Me.pnlNearTagAlarm.Visible = False
        Me.pnlNearTagAlarm.Name = "pnlNearTagAlarm"
        Me.pnlNearTagAlarm.Size = New System.Drawing.Size(400, 200)
        '
        'cmbTimesNearTag
        '
        Me.cmbTimesNearTag.Location = New System.Drawing.Point(10, 10)
        Me.cmbTimesNearTag.Name = "cmbTimesNearTag"
        Me.cmbTimesNearTag.Size = New System.Drawing.Size(70, 21)
        '
        'cmbFirstBeepTimeNearTag
        '
        Me.cmbFirstBeepTimeNearTag.Location = New System.Drawing.Point(10, 38)
        Me.cmbFirstBeepTimeNearTag.Name = "cmbFirstBeepTimeNearTag"
        Me.cmbFirstBeepTimeNearTag.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeNearTag
        '
        Me.cmbOffTimeNearTag.Location = New System.Drawing.Point(10, 66)
        Me.cmbOffTimeNearTag.Name = "cmbOffTimeNearTag"
        Me.cmbOffTimeNearTag.Size = New System.Drawing.Size(70, 21)
        '
        'cmbEvensBeepTimeNearTag
        '
        Me.cmbEvensBeepTimeNearTag.Location = New System.Drawing.Point(10, 94)
        Me.cmbEvensBeepTimeNearTag.Name = "cmbEvensBeepTimeNearTag"
        Me.cmbEvensBeepTimeNearTag.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOddsBeepTimeNearTag
        '
        Me.cmbOddsBeepTimeNearTag.Location = New System.Drawing.Point(10, 122)
        Me.cmbOddsBeepTimeNearTag.Name = "cmbOddsBeepTimeNearTag"
        Me.cmbOddsBeepTimeNearTag.Size = New System.Drawing.Size(70, 21)
        '
        'chkEnableNearTag
        '
        Me.chkEnableNearTag.Location = New System.Drawing.Point(100, 10)
        Me.chkEnableNearTag.Name = "chkEnableNearTag"
        Me.chkEnableNearTag.Size = New System.Drawing.Size(100, 22)
        Me.chkEnableNearTag.Text = "Enable"
        '
        'pnlBadSync
        '
        Me.pnlBadSync.Controls.Add(Me.cmbTimesBadSync)
        Me.pnlBadSync.Controls.Add(Me.cmbFirstBeepTimeBadSync)
        Me.pnlBadSync.Controls.Add(Me.cmbOffTimeBadSync)
        Me.pnlBadSync.Controls.Add(Me.cmbEvensBeepTimeBadSync)
        Me.pnlBadSync.Controls.Add(Me.cmbOddsBeepTimeBadSync)
        Me.pnlBadSync.Visible = False
        Me.pnlBadSync.Name = "pnlBadSync"
        Me.pnlBadSync.Size = New System.Drawing.Size(400, 200)
        '
        'cmbTimesBadSync
        '
        Me.cmbTimesBadSync.Location = New System.Drawing.Point(10, 10)
        Me.cmbTimesBadSync.Name = "cmbTimesBadSync"
        Me.cmbTimesBadSync.Size = New System.Drawing.Size(70, 21)
        '
        'cmbFirstBeepTimeBadSync
        '
        Me.cmbFirstBeepTimeBadSync.Location = New System.Drawing.Point(10, 38)
        Me.cmbFirstBeepTimeBadSync.Name = "cmbFirstBeepTimeBadSync"
        Me.cmbFirstBeepTimeBadSync.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeBadSync
        '
        Me.cmbOffTimeBadSync.Location = New System.Drawing.Point(10, 66)
        Me.cmbOffTimeBadSync.Name = "cmbOffTimeBadSync"
        Me.cmbOffTimeBadSync.Size = New System.Drawing.Size(70, 21)
        '
        'cmbEvensBeepTimeBadSync
        '
        Me.cmbEvensBeepTimeBadSync.Location = New System.Drawing.Point(10, 94)
        Me.cmbEvensBeepTimeBadSync.Name = "cmbEvensBeepTimeBadSync"
        Me.cmbEvensBeepTimeBadSync.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOddsBeepTimeBadSync
        '
        Me.cmbOddsBeepTimeBadSync.Location = New System.Drawing.Point(10, 122)
        Me.cmbOddsBeepTimeBadSync.Name = "cmbOddsBeepTimeBadSync"
        Me.cmbOddsBeepTimeBadSync.Size = New System.Drawing.Size(70, 21)
        '
        'pnlInsBeep
        '
        Me.pnlInsBeep.Controls.Add(Me.cmbTimesIns)
        Me.pnlInsBeep.Controls.Add(Me.cmbFirstBeepTimeIns)
        Me.pnlInsBeep.Controls.Add(Me.cmbOffTimeIns)
        Me.pnlInsBeep.Controls.Add(Me.cmbEvensBeepTimeIns)
        Me.pnlInsBeep.Controls.Add(Me.cmbOddsBeepTimeIns)
        Me.pnlInsBeep.Controls.Add(Me.chkSilenceInsPC2)
        Me.pnlInsBeep.Visible = False
        Me.pnlInsBeep.Name = "pnlInsBeep"
        Me.pnlInsBeep.Size = New System.Drawing.Size(400, 200)
        '
        'cmbTimesIns
        '
        Me.cmbTimesIns.Location = New System.Drawing.Point(10, 10)
        Me.cmbTimesIns.Name = "cmbTimesIns"
        Me.cmbTimesIns.Size = New System.Drawing.Size(70, 21)
        '
        'cmbFirstBeepTimeIns
        '
        Me.cmbFirstBeepTimeIns.Location = New System.Drawing.Point(10, 38)
        Me.cmbFirstBeepTimeIns.Name = "cmbFirstBeepTimeIns"
        Me.cmbFirstBeepTimeIns.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeIns
        '
        Me.cmbOffTimeIns.Location = New System.Drawing.Point(10, 66)
        Me.cmbOffTimeIns.Name = "cmbOffTimeIns"
        Me.cmbOffTimeIns.Size = New System.Drawing.Size(70, 21)
        '
        'cmbEvensBeepTimeIns
        '
        Me.cmbEvensBeepTimeIns.Location = New System.Drawing.Point(10, 94)
        Me.cmbEvensBeepTimeIns.Name = "cmbEvensBeepTimeIns"
        Me.cmbEvensBeepTimeIns.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOddsBeepTimeIns
        '
        Me.cmbOddsBeepTimeIns.Location = New System.Drawing.Point(10, 122)
        Me.cmbOddsBeepTimeIns.Name = "cmbOddsBeepTimeIns"
        Me.cmbOddsBeepTimeIns.Size = New System.Drawing.Size(70, 21)
        '
        'chkSilenceInsPC2
        '
        Me.chkSilenceInsPC2.Location = New System.Drawing.Point(100, 10)
        Me.chkSilenceInsPC2.Name = "chkSilenceInsPC2"
        Me.chkSilenceInsPC2.Size = New System.Drawing.Size(40, 24)
        '
        'pnlOutsBeep
        '
        Me.pnlOutsBeep.Controls.Add(Me.cmbTimesOuts)
        Me.pnlOutsBeep.Controls.Add(Me.cmbFirstBeepTimeOuts)
        Me.pnlOutsBeep.Controls.Add(Me.cmbOffTimeOuts)
        Me.pnlOutsBeep.Controls.Add(Me.cmbEvensBeepTimeOuts)
        Me.pnlOutsBeep.Controls.Add(Me.cmbOddsBeepTimeOuts)
        Me.pnlOutsBeep.Controls.Add(Me.chkSilenceOutsPC2)
        Me.pnlOutsBeep.Visible = False
        Me.pnlOutsBeep.Name = "pnlOutsBeep"
        Me.pnlOutsBeep.Size = New System.Drawing.Size(400, 200)
        '
        'cmbTimesOuts
        '
        Me.cmbTimesOuts.Location = New System.Drawing.Point(10, 10)
        Me.cmbTimesOuts.Name = "cmbTimesOuts"
        Me.cmbTimesOuts.Size = New System.Drawing.Size(70, 21)
        '
        'cmbFirstBeepTimeOuts
        '
        Me.cmbFirstBeepTimeOuts.Location = New System.Drawing.Point(10, 38)
        Me.cmbFirstBeepTimeOuts.Name = "cmbFirstBeepTimeOuts"
        Me.cmbFirstBeepTimeOuts.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimeOuts
        '
        Me.cmbOffTimeOuts.Location = New System.Drawing.Point(10, 66)
        Me.cmbOffTimeOuts.Name = "cmbOffTimeOuts"
        Me.cmbOffTimeOuts.Size = New System.Drawing.Size(70, 21)
        '
        'cmbEvensBeepTimeOuts
        '
        Me.cmbEvensBeepTimeOuts.Location = New System.Drawing.Point(10, 94)
        Me.cmbEvensBeepTimeOuts.Name = "cmbEvensBeepTimeOuts"
        Me.cmbEvensBeepTimeOuts.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOddsBeepTimeOuts
        '
        Me.cmbOddsBeepTimeOuts.Location = New System.Drawing.Point(10, 122)
        Me.cmbOddsBeepTimeOuts.Name = "cmbOddsBeepTimeOuts"
        Me.cmbOddsBeepTimeOuts.Size = New System.Drawing.Size(70, 21)
        '
        'chkSilenceOutsPC2
        '
        Me.chkSilenceOutsPC2.Location = New System.Drawing.Point(100, 10)
        Me.chkSilenceOutsPC2.Name = "chkSilenceOutsPC2"
        Me.chkSilenceOutsPC2.Size = New System.Drawing.Size(40, 24)
        '
        'pnlPCounterLocked
        '
        Me.pnlPCounterLocked.Controls.Add(Me.cmbTimesPCounterLocked)
        Me.pnlPCounterLocked.Controls.Add(Me.cmbFirstBeepTimePCounterLocked)
        Me.pnlPCounterLocked.Controls.Add(Me.cmbOffTimePCounterLocked)
        Me.pnlPCounterLocked.Controls.Add(Me.cmbEvensBeepTimePCounterLocked)
        Me.pnlPCounterLocked.Controls.Add(Me.cmbOddsBeepTimePCounterLocked)
        Me.pnlPCounterLocked.Visible = False
        Me.pnlPCounterLocked.Name = "pnlPCounterLocked"
        Me.pnlPCounterLocked.Size = New System.Drawing.Size(400, 200)
        '
        'cmbTimesPCounterLocked
        '
        Me.cmbTimesPCounterLocked.Location = New System.Drawing.Point(10, 10)
        Me.cmbTimesPCounterLocked.Name = "cmbTimesPCounterLocked"
        Me.cmbTimesPCounterLocked.Size = New System.Drawing.Size(70, 21)
        '
        'cmbFirstBeepTimePCounterLocked
        '
        Me.cmbFirstBeepTimePCounterLocked.Location = New System.Drawing.Point(10, 38)
        Me.cmbFirstBeepTimePCounterLocked.Name = "cmbFirstBeepTimePCounterLocked"
        Me.cmbFirstBeepTimePCounterLocked.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOffTimePCounterLocked
        '
        Me.cmbOffTimePCounterLocked.Location = New System.Drawing.Point(10, 66)
        Me.cmbOffTimePCounterLocked.Name = "cmbOffTimePCounterLocked"
        Me.cmbOffTimePCounterLocked.Size = New System.Drawing.Size(70, 21)
        '
        'cmbEvensBeepTimePCounterLocked
        '
        Me.cmbEvensBeepTimePCounterLocked.Location = New System.Drawing.Point(10, 94)
        Me.cmbEvensBeepTimePCounterLocked.Name = "cmbEvensBeepTimePCounterLocked"
        Me.cmbEvensBeepTimePCounterLocked.Size = New System.Drawing.Size(70, 21)
        '
        'cmbOddsBeepTimePCounterLocked
        '
        Me.cmbOddsBeepTimePCounterLocked.Location = New System.Drawing.Point(10, 122)
        Me.cmbOddsBeepTimePCounterLocked.Name = "cmbOddsBeepTimePCounterLocked"
        Me.cmbOddsBeepTimePCounterLocked.Size = New System.Drawing.Size(70, 21)
        '
        'pnlAlarmsConfiguration2
        '
        Me.pnlAlarmsConfiguration2.Controls.Add(Me.pnlMessageTagAlarm)
        Me.pnlAlarmsConfiguration2.Controls.Add(Me.pnlMessageJammerAlarm)
        Me.pnlAlarmsConfiguration2.Controls.Add(Me.pnlMessageNearTagAlarm)
        Me.pnlAlarmsConfiguration2.Controls.Add(Me.pnlMessageSyncAlarm)
        Me.pnlAlarmsConfiguration2.Controls.Add(Me.pnlMessageIns)
        Me.pnlAlarmsConfiguration2.Controls.Add(Me.pnlMessageOuts)
        Me.pnlAlarmsConfiguration2.Controls.Add(Me.pnlMessagePCounterLocked)
        Me.pnlAlarmsConfiguration2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAlarmsConfiguration2.Name = "pnlAlarmsConfiguration2"
        Me.pnlAlarmsConfiguration2.Size = New System.Drawing.Size(100, 60)
        '
        'pnlMessageTagAlarm
        '
        Me.pnlMessageTagAlarm.Controls.Add(Me.txtLCDLine1TagAlarm)
        Me.pnlMessageTagAlarm.Controls.Add(Me.txtLCDLine2TagAlarm)
        Me.pnlMessageTagAlarm.Name = "pnlMessageTagAlarm"
        Me.pnlMessageTagAlarm.Size = New System.Drawing.Size(400, 60)
        '
        'txtLCDLine1TagAlarm
        '
        Me.txtLCDLine1TagAlarm.Location = New System.Drawing.Point(10, 5)
        Me.txtLCDLine1TagAlarm.Name = "txtLCDLine1TagAlarm"
        Me.txtLCDLine1TagAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'txtLCDLine2TagAlarm
        '
        Me.txtLCDLine2TagAlarm.Location = New System.Drawing.Point(10, 30)
        Me.txtLCDLine2TagAlarm.Name = "txtLCDLine2TagAlarm"
        Me.txtLCDLine2TagAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'pnlMessageJammerAlarm
        '
        Me.pnlMessageJammerAlarm.Controls.Add(Me.txtLCDLine1JammerAlarm)
        Me.pnlMessageJammerAlarm.Controls.Add(Me.txtLCDLine2JammerAlarm)
        Me.pnlMessageJammerAlarm.Visible = False
        Me.pnlMessageJammerAlarm.Name = "pnlMessageJammerAlarm"
        Me.pnlMessageJammerAlarm.Size = New System.Drawing.Size(400, 60)
        '
        'txtLCDLine1JammerAlarm
        '
        Me.txtLCDLine1JammerAlarm.Location = New System.Drawing.Point(10, 5)
        Me.txtLCDLine1JammerAlarm.Name = "txtLCDLine1JammerAlarm"
        Me.txtLCDLine1JammerAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'txtLCDLine2JammerAlarm
        '
        Me.txtLCDLine2JammerAlarm.Location = New System.Drawing.Point(10, 30)
        Me.txtLCDLine2JammerAlarm.Name = "txtLCDLine2JammerAlarm"
        Me.txtLCDLine2JammerAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'pnlMessageNearTagAlarm
        '
        Me.pnlMessageNearTagAlarm.Controls.Add(Me.txtLCDLine1NearTagAlarm)
        Me.pnlMessageNearTagAlarm.Controls.Add(Me.txtLCDLine2NearTagAlarm)
        Me.pnlMessageNearTagAlarm.Visible = False
        Me.pnlMessageNearTagAlarm.Name = "pnlMessageNearTagAlarm"
        Me.pnlMessageNearTagAlarm.Size = New System.Drawing.Size(400, 60)
        '
        'txtLCDLine1NearTagAlarm
        '
        Me.txtLCDLine1NearTagAlarm.Location = New System.Drawing.Point(10, 5)
        Me.txtLCDLine1NearTagAlarm.Name = "txtLCDLine1NearTagAlarm"
        Me.txtLCDLine1NearTagAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'txtLCDLine2NearTagAlarm
        '
        Me.txtLCDLine2NearTagAlarm.Location = New System.Drawing.Point(10, 30)
        Me.txtLCDLine2NearTagAlarm.Name = "txtLCDLine2NearTagAlarm"
        Me.txtLCDLine2NearTagAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'pnlMessageSyncAlarm
        '
        Me.pnlMessageSyncAlarm.Controls.Add(Me.txtLCDLine1SyncAlarm)
        Me.pnlMessageSyncAlarm.Controls.Add(Me.txtLCDLine2SyncAlarm)
        Me.pnlMessageSyncAlarm.Visible = False
        Me.pnlMessageSyncAlarm.Name = "pnlMessageSyncAlarm"
        Me.pnlMessageSyncAlarm.Size = New System.Drawing.Size(400, 60)
        '
        'txtLCDLine1SyncAlarm
        '
        Me.txtLCDLine1SyncAlarm.Location = New System.Drawing.Point(10, 5)
        Me.txtLCDLine1SyncAlarm.Name = "txtLCDLine1SyncAlarm"
        Me.txtLCDLine1SyncAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'txtLCDLine2SyncAlarm
        '
        Me.txtLCDLine2SyncAlarm.Location = New System.Drawing.Point(10, 30)
        Me.txtLCDLine2SyncAlarm.Name = "txtLCDLine2SyncAlarm"
        Me.txtLCDLine2SyncAlarm.Size = New System.Drawing.Size(200, 20)
        '
        'pnlMessageIns
        '
        Me.pnlMessageIns.Controls.Add(Me.txtLCDLine1Ins)
        Me.pnlMessageIns.Controls.Add(Me.txtLCDLine2Ins)
        Me.pnlMessageIns.Visible = False
        Me.pnlMessageIns.Name = "pnlMessageIns"
        Me.pnlMessageIns.Size = New System.Drawing.Size(400, 60)
        '
        'txtLCDLine1Ins
        '
        Me.txtLCDLine1Ins.Location = New System.Drawing.Point(10, 5)
        Me.txtLCDLine1Ins.Name = "txtLCDLine1Ins"
        Me.txtLCDLine1Ins.Size = New System.Drawing.Size(200, 20)
        '
        'txtLCDLine2Ins
        '
        Me.txtLCDLine2Ins.Location = New System.Drawing.Point(10, 30)
        Me.txtLCDLine2Ins.Name = "txtLCDLine2Ins"
        Me.txtLCDLine2Ins.Size = New System.Drawing.Size(200, 20)
        '
        'pnlMessageOuts
        '
        Me.pnlMessageOuts.Controls.Add(Me.txtLCDLine1Outs)
        Me.pnlMessageOuts.Controls.Add(Me.txtLCDLine2Outs)
        Me.pnlMessageOuts.Visible = False
        Me.pnlMessageOuts.Name = "pnlMessageOuts"
        Me.pnlMessageOuts.Size = New System.Drawing.Size(400, 60)
        '
        'txtLCDLine1Outs
        '
        Me.txtLCDLine1Outs.Location = New System.Drawing.Point(10, 5)
        Me.txtLCDLine1Outs.Name = "txtLCDLine1Outs"
        Me.txtLCDLine1Outs.Size = New System.Drawing.Size(200, 20)
        '
        'txtLCDLine2Outs
        '
        Me.txtLCDLine2Outs.Location = New System.Drawing.Point(10, 30)
        Me.txtLCDLine2Outs.Name = "txtLCDLine2Outs"
        Me.txtLCDLine2Outs.Size = New System.Drawing.Size(200, 20)
        '
        'pnlMessagePCounterLocked
        '
        Me.pnlMessagePCounterLocked.Controls.Add(Me.txtLCDLine1PCounterLocked)
        Me.pnlMessagePCounterLocked.Controls.Add(Me.txtLCDLine2PCounterLocked)
        Me.pnlMessagePCounterLocked.Visible = False
        Me.pnlMessagePCounterLocked.Name = "pnlMessagePCounterLocked"
        Me.pnlMessagePCounterLocked.Size = New System.Drawing.Size(400, 60)
        '
        'txtLCDLine1PCounterLocked
        '
        Me.txtLCDLine1PCounterLocked.Location = New System.Drawing.Point(10, 5)
        Me.txtLCDLine1PCounterLocked.Name = "txtLCDLine1PCounterLocked"
        Me.txtLCDLine1PCounterLocked.Size = New System.Drawing.Size(200, 20)
        '
        'txtLCDLine2PCounterLocked
        '
        Me.txtLCDLine2PCounterLocked.Location = New System.Drawing.Point(10, 30)
        Me.txtLCDLine2PCounterLocked.Name = "txtLCDLine2PCounterLocked"
        Me.txtLCDLine2PCounterLocked.Size = New System.Drawing.Size(200, 20)
        '
        'pnlMessagePagerTitle
        '
        Me.pnlMessagePagerTitle.Controls.Add(Me.lblMessageToDisplayBeeper)
        Me.pnlMessagePagerTitle.Controls.Add(Me.chkRs232TagAlarm)
        Me.pnlMessagePagerTitle.Controls.Add(Me.chkRs232NearTagAlarm)
        Me.pnlMessagePagerTitle.Controls.Add(Me.chkRs232JammerAlarm)
        Me.pnlMessagePagerTitle.Controls.Add(Me.chkRs232BadSyncAlarm)
        Me.pnlMessagePagerTitle.Controls.Add(Me.chkRs232InsAlarm)
        Me.pnlMessagePagerTitle.Controls.Add(Me.chkRs232OutsAlarm)
        Me.pnlMessagePagerTitle.Controls.Add(Me.chkRs232PCounterLockedAlarm)
        Me.pnlMessagePagerTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMessagePagerTitle.Name = "pnlMessagePagerTitle"
        Me.pnlMessagePagerTitle.Size = New System.Drawing.Size(100, 26)
        '
        'lblMessageToDisplayBeeper
        '
        Me.lblMessageToDisplayBeeper.Location = New System.Drawing.Point(0, 3)
        Me.lblMessageToDisplayBeeper.Name = "lblMessageToDisplayBeeper"
        Me.lblMessageToDisplayBeeper.Size = New System.Drawing.Size(165, 20)
        Me.lblMessageToDisplayBeeper.AutoSize = False
        '
        'chkRs232TagAlarm
        '
        Me.chkRs232TagAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkRs232TagAlarm.Name = "chkRs232TagAlarm"
        Me.chkRs232TagAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkRs232NearTagAlarm
        '
        Me.chkRs232NearTagAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkRs232NearTagAlarm.Name = "chkRs232NearTagAlarm"
        Me.chkRs232NearTagAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkRs232JammerAlarm
        '
        Me.chkRs232JammerAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkRs232JammerAlarm.Name = "chkRs232JammerAlarm"
        Me.chkRs232JammerAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkRs232BadSyncAlarm
        '
        Me.chkRs232BadSyncAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkRs232BadSyncAlarm.Name = "chkRs232BadSyncAlarm"
        Me.chkRs232BadSyncAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkRs232InsAlarm
        '
        Me.chkRs232InsAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkRs232InsAlarm.Name = "chkRs232InsAlarm"
        Me.chkRs232InsAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkRs232OutsAlarm
        '
        Me.chkRs232OutsAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkRs232OutsAlarm.Name = "chkRs232OutsAlarm"
        Me.chkRs232OutsAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkRs232PCounterLockedAlarm
        '
        Me.chkRs232PCounterLockedAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkRs232PCounterLockedAlarm.Name = "chkRs232PCounterLockedAlarm"
        Me.chkRs232PCounterLockedAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'pnlAlarmsTitles
        '
        Me.pnlAlarmsTitles.Controls.Add(Me.lblTitleAlarms)
        Me.pnlAlarmsTitles.Controls.Add(Me.chkSilenceTagAlarm)
        Me.pnlAlarmsTitles.Controls.Add(Me.chkSilenceNearTagAlarm)
        Me.pnlAlarmsTitles.Controls.Add(Me.chkSilenceJammerAlarm)
        Me.pnlAlarmsTitles.Controls.Add(Me.chkSilenceBadSyncAlarm)
        Me.pnlAlarmsTitles.Controls.Add(Me.chkSilenceInsPC1)
        Me.pnlAlarmsTitles.Controls.Add(Me.chkSilenceOutsPC1)
        Me.pnlAlarmsTitles.Controls.Add(Me.chkSilencePCounterLockedAlarm)
        Me.pnlAlarmsTitles.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAlarmsTitles.Name = "pnlAlarmsTitles"
        Me.pnlAlarmsTitles.Size = New System.Drawing.Size(100, 26)
        '
        'lblTitleAlarms
        '
        Me.lblTitleAlarms.Location = New System.Drawing.Point(0, 3)
        Me.lblTitleAlarms.Name = "lblTitleAlarms"
        Me.lblTitleAlarms.Size = New System.Drawing.Size(165, 20)
        Me.lblTitleAlarms.AutoSize = False
        '
        'chkSilenceTagAlarm
        '
        Me.chkSilenceTagAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkSilenceTagAlarm.Name = "chkSilenceTagAlarm"
        Me.chkSilenceTagAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkSilenceNearTagAlarm
        '
        Me.chkSilenceNearTagAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkSilenceNearTagAlarm.Name = "chkSilenceNearTagAlarm"
        Me.chkSilenceNearTagAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkSilenceJammerAlarm
        '
        Me.chkSilenceJammerAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkSilenceJammerAlarm.Name = "chkSilenceJammerAlarm"
        Me.chkSilenceJammerAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkSilenceBadSyncAlarm
        '
        Me.chkSilenceBadSyncAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkSilenceBadSyncAlarm.Name = "chkSilenceBadSyncAlarm"
        Me.chkSilenceBadSyncAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'chkSilenceInsPC1
        '
        Me.chkSilenceInsPC1.Location = New System.Drawing.Point(170, 0)
        Me.chkSilenceInsPC1.Name = "chkSilenceInsPC1"
        Me.chkSilenceInsPC1.Size = New System.Drawing.Size(40, 24)
        '
        'chkSilenceOutsPC1
        '
        Me.chkSilenceOutsPC1.Location = New System.Drawing.Point(170, 0)
        Me.chkSilenceOutsPC1.Name = "chkSilenceOutsPC1"
        Me.chkSilenceOutsPC1.Size = New System.Drawing.Size(40, 24)
        '
        'chkSilencePCounterLockedAlarm
        '
        Me.chkSilencePCounterLockedAlarm.Location = New System.Drawing.Point(170, 0)
        Me.chkSilencePCounterLockedAlarm.Name = "chkSilencePCounterLockedAlarm"
        Me.chkSilencePCounterLockedAlarm.Size = New System.Drawing.Size(40, 24)
        '
        'TreeViewAlarms_report
        '
        Me.TreeViewAlarms_report.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeViewAlarms_report.HideSelection = False
        Me.TreeViewAlarms_report.Name = "TreeViewAlarms_report"
        Me.TreeViewAlarms_report.Size = New System.Drawing.Size(220, 100)
        '
        'TabControlReport
        '
        Me.TabControlReport.Controls.Add(Me.TabPageStore)
        Me.TabControlReport.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControlReport.Name = "TabControlReport"
        Me.TabControlReport.Size = New System.Drawing.Size(100, 140)
        '
        'TabPageStore
        '
        Me.TabPageStore.Controls.Add(Me.txtStore)
        Me.TabPageStore.Controls.Add(Me.txtStoreLocation)
        Me.TabPageStore.Controls.Add(Me.txtAntenasModel)
        Me.TabPageStore.Controls.Add(Me.txtAntenasDistance)
        Me.TabPageStore.Controls.Add(Me.txtTag)
        Me.TabPageStore.Controls.Add(Me.txtTechnicianName)
        Me.TabPageStore.Controls.Add(Me.txtPhone)
        Me.TabPageStore.Controls.Add(Me.txtProblemDescription)
        Me.TabPageStore.UseVisualStyleBackColor = True
        Me.TabPageStore.Name = "TabPageStore"
        Me.TabPageStore.Text = "Store"
        '
        'txtStore
        '
        Me.txtStore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStore.Location = New System.Drawing.Point(10, 6)
        Me.txtStore.Name = "txtStore"
        Me.txtStore.Size = New System.Drawing.Size(460, 20)
        Me.txtStore.AutoSize = False
        '
        'txtStoreLocation
        '
        Me.txtStoreLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStoreLocation.Location = New System.Drawing.Point(10, 30)
        Me.txtStoreLocation.Name = "txtStoreLocation"
        Me.txtStoreLocation.Size = New System.Drawing.Size(460, 20)
        Me.txtStoreLocation.AutoSize = False
        '
        'txtAntenasModel
        '
        Me.txtAntenasModel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAntenasModel.Location = New System.Drawing.Point(10, 54)
        Me.txtAntenasModel.Name = "txtAntenasModel"
        Me.txtAntenasModel.Size = New System.Drawing.Size(460, 20)
        Me.txtAntenasModel.AutoSize = False
        '
        'txtAntenasDistance
        '
        Me.txtAntenasDistance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAntenasDistance.Location = New System.Drawing.Point(10, 78)
        Me.txtAntenasDistance.Name = "txtAntenasDistance"
        Me.txtAntenasDistance.Size = New System.Drawing.Size(460, 20)
        Me.txtAntenasDistance.AutoSize = False
        '
        'txtTag
        '
        Me.txtTag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTag.Location = New System.Drawing.Point(490, 6)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(460, 20)
        Me.txtTag.AutoSize = False
        '
        'txtTechnicianName
        '
        Me.txtTechnicianName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTechnicianName.Location = New System.Drawing.Point(490, 30)
        Me.txtTechnicianName.Name = "txtTechnicianName"
        Me.txtTechnicianName.Size = New System.Drawing.Size(460, 20)
        Me.txtTechnicianName.AutoSize = False
        '
        'txtPhone
        '
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhone.Location = New System.Drawing.Point(490, 54)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(460, 20)
        Me.txtPhone.AutoSize = False
        '
        'txtProblemDescription
        '
        Me.txtProblemDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProblemDescription.Location = New System.Drawing.Point(490, 78)
        Me.txtProblemDescription.Name = "txtProblemDescription"
        Me.txtProblemDescription.Size = New System.Drawing.Size(460, 44)
        Me.txtProblemDescription.AutoSize = False
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuPrint, Me.ToolStripMenuExit, Me.ToolStripSplitView1, Me.ToolStripSplitView2, Me.ToolStripDualView1, Me.ToolStripDualView2})
        Me.MenuStripMain.Name = "MenuStripMain"
        '
        'ToolStripMenuPrint
        '
        Me.ToolStripMenuPrint.Name = "ToolStripMenuPrint"
        Me.ToolStripMenuPrint.Text = "Print"
        '
        'ToolStripMenuExit
        '
        Me.ToolStripMenuExit.Name = "ToolStripMenuExit"
        Me.ToolStripMenuExit.Text = "Exit"
        '
        'ToolStripSplitView1
        '
        Me.ToolStripSplitView1.Name = "ToolStripSplitView1"
        Me.ToolStripSplitView1.Text = "Split view 1"
        '
        'ToolStripSplitView2
        '
        Me.ToolStripSplitView2.Name = "ToolStripSplitView2"
        Me.ToolStripSplitView2.Text = "Split view 2"
        '
        'ToolStripDualView1
        '
        Me.ToolStripDualView1.Name = "ToolStripDualView1"
        Me.ToolStripDualView1.Text = "Dual view 1"
        '
        'ToolStripDualView2
        '
        Me.ToolStripDualView2.Name = "ToolStripDualView2"
        Me.ToolStripDualView2.Text = "Dual view 2"
        '
        'FormShowReport
        '
        Me.ClientSize = New System.Drawing.Size(1000, 760)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.TabControlReport)
        Me.Controls.Add(Me.MenuStripMain)
        Me.MainMenuStrip = Me.MenuStripMain
        Me.Name = "FormShowReport"
        Me.Text = "Report"
        Me.MenuStripMain.ResumeLayout(False)
        Me.TabPageStore.ResumeLayout(False)
        Me.TabControlReport.ResumeLayout(False)
        Me.pnlAlarmsTitles.ResumeLayout(False)
        Me.pnlMessagePagerTitle.ResumeLayout(False)
        Me.pnlMessagePCounterLocked.ResumeLayout(False)
        Me.pnlMessageOuts.ResumeLayout(False)
        Me.pnlMessageIns.ResumeLayout(False)
        Me.pnlMessageSyncAlarm.ResumeLayout(False)
        Me.pnlMessageNearTagAlarm.ResumeLayout(False)
        Me.pnlMessageJammerAlarm.ResumeLayout(False)
        Me.pnlMessageTagAlarm.ResumeLayout(False)
        Me.pnlAlarmsConfiguration2.ResumeLayout(False)
        Me.pnlPCounterLocked.ResumeLayout(False)
        Me.pnlOutsBeep.ResumeLayout(False)
        Me.pnlInsBeep.ResumeLayout(False)
        Me.pnlBadSync.ResumeLayout(False)
        Me.pnlNearTagAlarm.ResumeLayout(False)
        Me.pnlJammerAlarm.ResumeLayout(False)
        Me.pnlTagAlarmFlashes.ResumeLayout(False)
        Me.pnlTagAlarmSound.ResumeLayout(False)
        Me.pnlTagAlarmAndSound.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.tblTagAlarmSound.ResumeLayout(False)
        Me.pnlTagAlarms.ResumeLayout(False)
        Me.pnlAlarmsConfiguration1.ResumeLayout(False)
        Me.TabPageAlarms.ResumeLayout(False)
        Me.pctSystems.ResumeLayout(False)
        Me.GroupBoxPC2.ResumeLayout(False)
        Me.GroupBoxPC1.ResumeLayout(False)
        Me.tblPC1.ResumeLayout(False)
        Me.tblPeopleCounter.ResumeLayout(False)
        Me.pnlPeopleCounter.ResumeLayout(False)
        Me.TabPagePCounter.ResumeLayout(False)
        Me.pnlDigitalValuesA3.ResumeLayout(False)
        Me.pnlDigitalValuesA2.ResumeLayout(False)
        Me.pnlDigitalValuesA1.ResumeLayout(False)
        Me.PanelR3L2Noise.ResumeLayout(False)
        Me.PanelR3L2Signal.ResumeLayout(False)
        Me.PanelR3L1Noise.ResumeLayout(False)
        Me.PanelR3L1Signal.ResumeLayout(False)
        Me.pnlRxLedsLevelsAnt3.ResumeLayout(False)
        Me.PanelR2L2Noise.ResumeLayout(False)
        Me.PanelR2L2Signal.ResumeLayout(False)
        Me.PanelR2L1Noise.ResumeLayout(False)
        Me.PanelR2L1Signal.ResumeLayout(False)
        Me.pnlRxLedsLevelsAnt2.ResumeLayout(False)
        Me.PanelR1L2Noise.ResumeLayout(False)
        Me.PanelR1L2Signal.ResumeLayout(False)
        Me.PanelR1L1Noise.ResumeLayout(False)
        Me.PanelR1L1Signal.ResumeLayout(False)
        Me.pnlRxLedsLevelsAnt1.ResumeLayout(False)
        Me.pnlRxLabels.ResumeLayout(False)
        Me.GroupBoxSlideBarsRx.ResumeLayout(False)
        Me.TabPageRx1Ant3.ResumeLayout(False)
        Me.TabPageRx1Ant2.ResumeLayout(False)
        Me.TabPageRx1Ant1.ResumeLayout(False)
        Me.TabControlAntennasRX.ResumeLayout(False)
        Me.GroupBoxRxNoiseMono.ResumeLayout(False)
        Me.TabPageMono.ResumeLayout(False)
        Me.TabControlRxMono.ResumeLayout(False)
        Me.TabPageReceiver.ResumeLayout(False)
        Me.GroupBoxScopeDiscovery.ResumeLayout(False)
        Me.pnlTempButtons.ResumeLayout(False)
        Me.pnlV2Buttons.ResumeLayout(False)
        Me.pnlV1Buttons.ResumeLayout(False)
        Me.GroupBoxVoltagesTemp.ResumeLayout(False)
        Me.GroupBoxTX1Turns.ResumeLayout(False)
        Me.GroupBoxTX1Capacitors.ResumeLayout(False)
        Me.GroupBoxTx1Voltage.ResumeLayout(False)
        Me.GroupBoxTx1Mode.ResumeLayout(False)
        Me.GroupBoxTx1PowerFreq.ResumeLayout(False)
        Me.GroupBoxTx1Multimono.ResumeLayout(False)
        Me.GroupBoxTx1Transmitters.ResumeLayout(False)
        Me.TabPageTransmitter.ResumeLayout(False)
        Me.GroupBoxSaveEnergy.ResumeLayout(False)
        Me.GroupBoxLeds.ResumeLayout(False)
        Me.GroupBoxClock.ResumeLayout(False)
        Me.GroupBoxPowerOnTotals.ResumeLayout(False)
        Me.pnlAlarmsTotalsV3.ResumeLayout(False)
        Me.pnlAlarmsTotals.ResumeLayout(False)
        Me.GroupBoxTimes.ResumeLayout(False)
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.pnlSystem1.ResumeLayout(False)
        Me.TabPageSystem.ResumeLayout(False)
        Me.TabControlMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
