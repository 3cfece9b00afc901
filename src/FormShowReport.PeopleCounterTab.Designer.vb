Partial Class FormShowReport
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblGain2_5 As System.Windows.Forms.Label
    Friend WithEvents LblGain2_4 As System.Windows.Forms.Label
    Friend WithEvents LblGain2_3 As System.Windows.Forms.Label
    Friend WithEvents LblGain2_2 As System.Windows.Forms.Label
    Friend WithEvents LblGain2_1 As System.Windows.Forms.Label
    Friend WithEvents LblGain2_0 As System.Windows.Forms.Label
    Friend WithEvents TrackBarGainAnt2 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBoxRxAnt2RxNoise As System.Windows.Forms.GroupBox
    Friend WithEvents chkBackGroundAnt2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbNoiseRxAnt2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblModeNoise_Ant2 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRxAnt2RemoteReceivers As System.Windows.Forms.GroupBox
    Friend WithEvents optRemoteReceiverOFFAnt2 As System.Windows.Forms.RadioButton
    Friend WithEvents optRemoteReceiverONAnt2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxRxAnt2Capacitors As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCapacitorsRxAnt2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumberCapacitors_Ant2 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRxAnt2Threshold As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMultThresholdAnt2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMultiplierAnt2 As System.Windows.Forms.Label
    Friend WithEvents lbl800Ant2 As System.Windows.Forms.Label
    Friend WithEvents lbl400Ant2 As System.Windows.Forms.Label
    Friend WithEvents lbl200Ant2 As System.Windows.Forms.Label
    Friend WithEvents lbl100Ant2 As System.Windows.Forms.Label
    Friend WithEvents lbl80Ant2 As System.Windows.Forms.Label
    Friend WithEvents lbl40Ant2 As System.Windows.Forms.Label
    Friend WithEvents TrackBarThresholdAnt2 As System.Windows.Forms.TrackBar

#Region "Rx Ant3"
    Friend WithEvents TabPageRx1Ant3 As System.Windows.Forms.TabPage
    Friend WithEvents pnlAnt3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxRxAnt3RxNoise As System.Windows.Forms.GroupBox
    Friend WithEvents chkBackGroundAnt3 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbNoiseRxAnt3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblModeNoise_Ant3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRxAnt3Capacitors As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCapacitorsRxAnt3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumberCapacitors_Ant3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRxAnt3Loops As System.Windows.Forms.GroupBox
    Friend WithEvents chkReceiverLoop2Ant3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReceiverLoop1Ant3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxRxAnt3RemoteReceivers As System.Windows.Forms.GroupBox
    Friend WithEvents optRemoteReceiverOFFAnt3 As System.Windows.Forms.RadioButton
    Friend WithEvents optRemoteReceiverONAnt3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxRxAnt3Gain As System.Windows.Forms.GroupBox
    Friend WithEvents LblGain3_6 As System.Windows.Forms.Label
    Friend WithEvents LblGain3_5 As System.Windows.Forms.Label
    Friend WithEvents LblGain3_4 As System.Windows.Forms.Label
    Friend WithEvents LblGain3_3 As System.Windows.Forms.Label
    Friend WithEvents LblGain3_2 As System.Windows.Forms.Label
    Friend WithEvents LblGain3_1 As System.Windows.Forms.Label
    Friend WithEvents LblGain3_0 As System.Windows.Forms.Label
    Friend WithEvents TrackBarGainAnt3 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBoxRxAnt3Threshold As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMultThresholdAnt3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMultiplierAnt3 As System.Windows.Forms.Label
    Friend WithEvents lbl800Ant3 As System.Windows.Forms.Label
    Friend WithEvents lbl400Ant3 As System.Windows.Forms.Label
    Friend WithEvents lbl200Ant3 As System.Windows.Forms.Label
    Friend WithEvents lbl100Ant3 As System.Windows.Forms.Label
    Friend WithEvents lbl80Ant3 As System.Windows.Forms.Label
    Friend WithEvents lbl40Ant3 As System.Windows.Forms.Label
    Friend WithEvents TrackBarThresholdAnt3 As System.Windows.Forms.TrackBar

#End Region '"Rx Ant3"

#Region "People Counter2"
    Friend WithEvents TabPagePCounter As System.Windows.Forms.TabPage
    Friend WithEvents tblTabPagePCounter As System.Windows.Forms.TableLayoutPanel

    Friend WithEvents pnlPeopleCounter As System.Windows.Forms.Panel
    Friend WithEvents tblPeopleCounter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblPC2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlPeopleCounter2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxPC2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalHoursPC2 As System.Windows.Forms.Label
    Friend WithEvents lblTxtOutsHoursCounter2 As System.Windows.Forms.Label
    Friend WithEvents lblTxtInsHoursCounter2 As System.Windows.Forms.Label
    Friend WithEvents lblOuts2 As System.Windows.Forms.Label
    Friend WithEvents lblIns2 As System.Windows.Forms.Label
    Friend WithEvents lblTxtOutsCounter2 As System.Windows.Forms.Label
    Friend WithEvents lblTxtInsCounter2 As System.Windows.Forms.Label
    Friend WithEvents chkPeopleCounter2Order As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotalPC2 As System.Windows.Forms.Label
    Friend WithEvents tblPC1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlPeopleCounter1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxPC1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalHoursPC1 As System.Windows.Forms.Label
    Friend WithEvents lblTxtOutsHoursCounter1 As System.Windows.Forms.Label
#End Region

End Class
