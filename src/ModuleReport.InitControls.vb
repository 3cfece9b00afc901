' Lays out and clears the controls of the report form reached through FormShowReportClass.
' InitReportControls only places, sizes, docks and decorates controls: it overlays the
' single-phase receiver tab and the antenna 2 and 3 panels on their antenna 1 counterparts, and
' lines up the silence and RS-232 checkboxes in one column scaled by iPixelX. ResetReportControls
' only changes values: it blanks texts, unchecks boxes, moves track bars to their minimum, selects
' the first antenna tab and hides the status icons after choosing their images. Neither routine
' sets a property that the other sets, so calling them in either order gives the same result.
Imports Tuning.ModuleGeneral
Partial Module ModuleReport

    ''' <summary>
    ''' Copies bounds from already-laid-out reference controls rather than using fixed numbers, so
    ''' the copies land exactly where the designer put the originals. The values are read once, at
    ''' call time. If a reference control is moved or resized afterwards, its copy stays where it
    ''' was unless this routine runs again.
    ''' </summary>
    Public Sub InitReportControls()
        'Tab rx antenna 1 monofasico
        FormShowReportClass.TabControlRxMono.Left = FormShowReportClass.TabControlAntennasRX.Left
        FormShowReportClass.TabControlRxMono.Top = FormShowReportClass.TabControlAntennasRX.Top
        FormShowReportClass.TabControlRxMono.Width = FormShowReportClass.TabControlAntennasRX.Width
        FormShowReportClass.TabControlRxMono.Height = FormShowReportClass.TabControlAntennasRX.Height

        'Tab Mono
        FormShowReportClass.TabPageMono.Left = FormShowReportClass.TabPageRx1Ant1.Left
        ' TabPageMono takes the bounds of TabPageRx1Ant1, matching the tab control pair above, so
        ' the single-phase page lines up with the page for receiver 1 antenna 1.
        FormShowReportClass.TabPageMono.Top = FormShowReportClass.TabPageRx1Ant1.Top
        FormShowReportClass.TabPageMono.Width = FormShowReportClass.TabPageRx1Ant1.Width
        FormShowReportClass.TabPageMono.Height = FormShowReportClass.TabPageRx1Ant1.Height

        'Dimensiono los paneles de rx para antena 2 y 3
        FormShowReportClass.pnlRxLedsLevelsAnt2.Width = FormShowReportClass.pnlRxLedsLevelsAnt1.Width
        FormShowReportClass.pnlRxLedsLevelsAnt2.Height = FormShowReportClass.pnlRxLedsLevelsAnt1.Height
        FormShowReportClass.pnlRxLedsLevelsAnt2.Left = FormShowReportClass.pnlRxLedsLevelsAnt1.Left
        FormShowReportClass.pnlRxLedsLevelsAnt2.Top = FormShowReportClass.pnlRxLedsLevelsAnt1.Top

        ' The digital-value panels copy only Left and Top. Their widths and heights stay as the
        ' designer set them, so only their corner positions match the antenna 1 panel.
        FormShowReportClass.pnlDigitalValuesA2.Left = FormShowReportClass.pnlDigitalValuesA1.Left
        FormShowReportClass.pnlDigitalValuesA2.Top = FormShowReportClass.pnlDigitalValuesA1.Top

        FormShowReportClass.pnlRxLedsLevelsAnt3.Width = FormShowReportClass.pnlRxLedsLevelsAnt1.Width
        FormShowReportClass.pnlRxLedsLevelsAnt3.Height = FormShowReportClass.pnlRxLedsLevelsAnt1.Height
        FormShowReportClass.pnlRxLedsLevelsAnt3.Left = FormShowReportClass.pnlRxLedsLevelsAnt1.Left
        FormShowReportClass.pnlRxLedsLevelsAnt3.Top = FormShowReportClass.pnlRxLedsLevelsAnt1.Top

        FormShowReportClass.pnlDigitalValuesA3.Left = FormShowReportClass.pnlDigitalValuesA1.Left
        FormShowReportClass.pnlDigitalValuesA3.Top = FormShowReportClass.pnlDigitalValuesA1.Top

        ' Menu items and transmit buttons get their images at run time from the project resources.
        ' The bitmaps are fetched when this line runs, not at design time.
        FormShowReportClass.TagAlarmSoundMenuItem.Image = My.Resources.sound
        FormShowReportClass.TagAlarmBlinksMenuItem.Image = My.Resources.lightning_go
        FormShowReportClass.bttTxStart.Image = My.Resources.Start
        FormShowReportClass.bttTxStop.Image = My.Resources._Stop

        ' Fill makes each of these panels take the remaining client area of its parent and follow
        ' it on resize, which overrides any designer size or position. Left keeps the menu strip's
        ' width and stretches it down the left edge of its container.
        FormShowReportClass.pnlTagAlarmFlashes.Dock = DockStyle.Fill
        FormShowReportClass.pnlTagAlarmSound.Dock = DockStyle.Fill
        FormShowReportClass.pnlTagAlarmAndSound.Dock = DockStyle.Fill
        FormShowReportClass.MenuStrip2.Dock = DockStyle.Left

        ' Only Left is scaled. With iPixelX = 1 the column is at 170 pixels, and with iPixelX = 2
        ' it is at 340. Width 40 and Top 0 below stay fixed whatever the scale. Each of the seven
        ' silence checkboxes gets the same Left and Top, so they stay apart only if each sits in
        ' its own container.
        FormShowReportClass.chkSilenceTagAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkSilenceNearTagAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkSilenceJammerAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkSilenceBadSyncAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkSilenceInsPC1.Left = 170 * iPixelX
        FormShowReportClass.chkSilenceOutsPC1.Left = 170 * iPixelX
        FormShowReportClass.chkSilencePCounterLockedAlarm.Left = 170 * iPixelX

        ' A fixed width of 40 pixels leaves room for the box and little or no caption. Unlike
        ' Left, this width does not grow with iPixelX.
        FormShowReportClass.chkSilenceTagAlarm.Width = 40
        FormShowReportClass.chkSilenceNearTagAlarm.Width = 40
        FormShowReportClass.chkSilenceJammerAlarm.Width = 40
        FormShowReportClass.chkSilenceBadSyncAlarm.Width = 40
        FormShowReportClass.chkSilenceInsPC1.Width = 40
        FormShowReportClass.chkSilenceOutsPC1.Width = 40
        FormShowReportClass.chkSilencePCounterLockedAlarm.Width = 40

        ' Top 0 pins each checkbox to the top edge of its parent. Combined with the shared Left,
        ' this lines them up as one column across rows only when each parent is its own row.
        FormShowReportClass.chkSilenceTagAlarm.Top = 0
        FormShowReportClass.chkSilenceNearTagAlarm.Top = 0
        FormShowReportClass.chkSilenceJammerAlarm.Top = 0
        FormShowReportClass.chkSilenceBadSyncAlarm.Top = 0
        FormShowReportClass.chkSilenceInsPC1.Top = 0
        FormShowReportClass.chkSilenceOutsPC1.Top = 0
        FormShowReportClass.chkSilencePCounterLockedAlarm.Top = 0


        ' The RS-232 checkboxes get the same Left, Width and Top as the silence set. For the ins
        ' and outs rows this set uses chkRs232InsAlarm and chkRs232OutsAlarm, while the silence
        ' set used the PC1 checkboxes, and the PC2 silence checkboxes are not placed at all.
        FormShowReportClass.chkRs232TagAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkRs232NearTagAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkRs232JammerAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkRs232BadSyncAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkRs232InsAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkRs232OutsAlarm.Left = 170 * iPixelX
        FormShowReportClass.chkRs232PCounterLockedAlarm.Left = 170 * iPixelX

        FormShowReportClass.chkRs232TagAlarm.Width = 40
        FormShowReportClass.chkRs232NearTagAlarm.Width = 40
        FormShowReportClass.chkRs232JammerAlarm.Width = 40
        FormShowReportClass.chkRs232BadSyncAlarm.Width = 40
        FormShowReportClass.chkRs232InsAlarm.Width = 40
        FormShowReportClass.chkRs232OutsAlarm.Width = 40
        FormShowReportClass.chkRs232PCounterLockedAlarm.Width = 40

        FormShowReportClass.chkRs232TagAlarm.Top = 0
        FormShowReportClass.chkRs232NearTagAlarm.Top = 0
        FormShowReportClass.chkRs232JammerAlarm.Top = 0
        FormShowReportClass.chkRs232BadSyncAlarm.Top = 0
        FormShowReportClass.chkRs232InsAlarm.Top = 0
        FormShowReportClass.chkRs232OutsAlarm.Top = 0
        FormShowReportClass.chkRs232PCounterLockedAlarm.Top = 0

        ' Start and stop buttons are forced to 25 by 25 pixels, unscaled by iPixelX, so their
        ' resource images show at that button size.
        FormShowReportClass.bttTxStart.Width = 25
        FormShowReportClass.bttTxStop.Width = 25
        FormShowReportClass.bttTxStart.Height = 25
        FormShowReportClass.bttTxStop.Height = 25
    End Sub

    ''' <summary>
    ''' Returns every data-bearing control to an empty state without touching layout. Setting
    ''' Checked, Text, Value or SelectedIndex raises the matching changed event, so any handlers
    ''' attached to these controls run during the reset, one control at a time, in the order written
    ''' here.
    ''' </summary>
    Public Sub ResetReportControls()

        'Bloque de opciones
        FormShowReportClass.chkAliveSignal.Checked = False
        FormShowReportClass.chkMaster.Checked = False
        FormShowReportClass.chkNet.Checked = False
        FormShowReportClass.chkHardFilter.Checked = False
        FormShowReportClass.chkNarrowFilter.Checked = False
        FormShowReportClass.chkIgnoreSwitches.Checked = False
        FormShowReportClass.chkSkipTest1.Checked = False
        FormShowReportClass.chkSkipTest2.Checked = False
        FormShowReportClass.chkSkipTest3.Checked = False
        FormShowReportClass.chkSkipTest4.Checked = False

        ' Identity and counter labels are cleared to empty text, not to zero. Until new data is
        ' loaded, a blank label cannot be mistaken for a real reading of 0.
        FormShowReportClass.lblTxtSerial.Text = ""
        FormShowReportClass.lblTxtHardLevel.Text = ""
        FormShowReportClass.lblTxtSoftLevel.Text = ""
        FormShowReportClass.lblTxtId.Text = ""
        FormShowReportClass.lblTxtPowerOnTimes.Text = ""
        FormShowReportClass.lblTxtPowerOnHours.Text = ""

        FormShowReportClass.lblTxtAlarmsAnt1.Text = ""
        FormShowReportClass.lblTxtAlarmsAnt2.Text = ""
        FormShowReportClass.lblTxtAlarmsAnt3.Text = ""
        FormShowReportClass.lblTxtAlarmsDayAnt1.Text = ""
        FormShowReportClass.lblTxtAlarmsDayAnt2.Text = ""
        FormShowReportClass.lblTxtAlarmsDayAnt3.Text = ""
        FormShowReportClass.lblTxtAlarmsHourAnt1.Text = ""
        FormShowReportClass.lblTxtAlarmsHourAnt2.Text = ""
        FormShowReportClass.lblTxtAlarmsHourAnt3.Text = ""
        FormShowReportClass.lblTxtTotalHourNearTagAlarms.Text = ""
        ' Every option button in the group is unchecked, so after a reset no LED source, transmit
        ' state, mode, mains frequency or multimode choice appears selected. The user or loaded
        ' data must pick one.
        FormShowReportClass.optLedsRx.Checked = False
        FormShowReportClass.optLedsV1.Checked = False
        FormShowReportClass.optLedsV2.Checked = False
        FormShowReportClass.optLedsT1.Checked = False
        ' Only the displayed Text of the up-down controls is cleared. No Value or selected item is
        ' assigned here.
        FormShowReportClass.UpDownFrom.Text = ""
        FormShowReportClass.UpDownTo.Text = ""
        FormShowReportClass.optStartTx.Checked = False
        FormShowReportClass.optStopTx.Checked = False
        FormShowReportClass.optMode0.Checked = False
        FormShowReportClass.optMode1.Checked = False
        FormShowReportClass.optMode2.Checked = False
        FormShowReportClass.optMode3.Checked = False
        FormShowReportClass.opt50Hz.Checked = False
        FormShowReportClass.opt60Hz.Checked = False
        FormShowReportClass.optMultimodoOn.Checked = False
        FormShowReportClass.optMultimodoOff.Checked = False
        FormShowReportClass.cmbTxt1Voltage.Text = ""
        FormShowReportClass.chkTransmitterTx1.Checked = False
        FormShowReportClass.chkTransmitterTx2.Checked = False
        ' Display style is the one group reset to a definite choice: graphical on, linear off.
        ' Setting optGraphical.Checked to True also clears any other radio button in the same
        ' container that has AutoCheck on.
        FormShowReportClass.optLinear.Checked = False
        FormShowReportClass.optGraphical.Checked = True
        FormShowReportClass.cmbSetDelay.Text = ""
        ' Track bars cannot be given an empty value, so they go to their own Minimum. Minimum
        ' always lies inside the valid range, so the assignment cannot throw whatever range the
        ' designer set.
        FormShowReportClass.TrackBarGain.Value = FormShowReportClass.TrackBarGain.Minimum
        FormShowReportClass.cmbMultThreshold.Text = ""
        FormShowReportClass.TrackBarThreshold.Value = FormShowReportClass.TrackBarThreshold.Minimum

        FormShowReportClass.optLSB.Checked = False
        FormShowReportClass.optUSB.Checked = False
        FormShowReportClass.chkNoise.Checked = False
        FormShowReportClass.TrackBarGainAnt1.Value = FormShowReportClass.TrackBarGainAnt1.Minimum
        FormShowReportClass.cmbMultThresholdAnt1.Text = ""
        FormShowReportClass.TrackBarThresholdAnt1.Value = FormShowReportClass.TrackBarThresholdAnt1.Minimum
        FormShowReportClass.cmbBlinksRxAnt1.Text = ""
        FormShowReportClass.cmbOnTimeRxAnt1.Text = ""
        FormShowReportClass.cmbOffTimeRxAnt1.Text = ""
        FormShowReportClass.cmbNoiseRxAnt1.Text = ""
        FormShowReportClass.chkBackGroundAnt1.Checked = False
        FormShowReportClass.chkReceiverLoop1Ant1.Checked = False
        FormShowReportClass.chkReceiverLoop2Ant1.Checked = False
        FormShowReportClass.optLSBAnt1.Checked = False
        FormShowReportClass.optUSBAnt1.Checked = False
        ' Selecting index 0 brings the first antenna tab to the front, so the user starts at
        ' antenna 1 after every reset.
        FormShowReportClass.TabControlAntennasRX.SelectedIndex = 0
        ' Antenna 2 and 3 are cleared with the same pattern as antenna 1. They also clear a
        ' capacitor setting and a remote-receiver on/off pair, where antenna 1 clears an LSB/USB
        ' pair and has no capacitor box.
        FormShowReportClass.TrackBarGainAnt2.Value = FormShowReportClass.TrackBarGainAnt2.Minimum
        FormShowReportClass.cmbMultThresholdAnt2.Text = ""
        FormShowReportClass.TrackBarThresholdAnt2.Value = FormShowReportClass.TrackBarThresholdAnt2.Minimum
        FormShowReportClass.cmbCapacitorsRxAnt2.Text = ""
        FormShowReportClass.cmbBlinksRxAnt2.Text = ""
        FormShowReportClass.cmbOnTimeRxAnt2.Text = ""
        FormShowReportClass.cmbOffTimeRxAnt2.Text = ""
        FormShowReportClass.cmbNoiseRxAnt2.Text = ""
        FormShowReportClass.chkBackGroundAnt2.Checked = False
        FormShowReportClass.chkReceiverLoop1Ant2.Checked = False
        FormShowReportClass.chkReceiverLoop2Ant2.Checked = False
        FormShowReportClass.optRemoteReceiverONAnt2.Checked = False
        FormShowReportClass.optRemoteReceiverOFFAnt2.Checked = False
        FormShowReportClass.TrackBarGainAnt3.Value = FormShowReportClass.TrackBarGainAnt3.Minimum
        FormShowReportClass.cmbMultThresholdAnt3.Text = ""
        FormShowReportClass.TrackBarThresholdAnt3.Value = FormShowReportClass.TrackBarThresholdAnt3.Minimum
        FormShowReportClass.cmbCapacitorsRxAnt3.Text = ""
        FormShowReportClass.cmbBlinksRxAnt3.Text = ""
        FormShowReportClass.cmbOnTimeRxAnt3.Text = ""
        FormShowReportClass.cmbOffTimeRxAnt3.Text = ""
        FormShowReportClass.cmbNoiseRxAnt3.Text = ""
        FormShowReportClass.chkBackGroundAnt3.Checked = False
        FormShowReportClass.chkReceiverLoop1Ant3.Checked = False
        FormShowReportClass.chkReceiverLoop2Ant3.Checked = False
        FormShowReportClass.optRemoteReceiverONAnt3.Checked = False
        FormShowReportClass.optRemoteReceiverOFFAnt3.Checked = False
        ' Both people counters are cleared: order flag, silence flags for ins and outs, and the
        ' total and hourly in/out labels.
        FormShowReportClass.chkPeopleCounter1Order.Checked = False
        FormShowReportClass.chkSilenceInsPC1.Checked = False
        FormShowReportClass.chkSilenceOutsPC1.Checked = False
        FormShowReportClass.chkPeopleCounter2Order.Checked = False
        FormShowReportClass.chkSilenceInsPC2.Checked = False
        FormShowReportClass.chkSilenceOutsPC2.Checked = False
        FormShowReportClass.lblTxtInsCounter1.Text = ""
        FormShowReportClass.lblTxtInsHoursCounter1.Text = ""
        FormShowReportClass.lblTxtOutsCounter1.Text = ""
        FormShowReportClass.lblTxtOutsHoursCounter1.Text = ""
        FormShowReportClass.lblTxtInsCounter2.Text = ""
        FormShowReportClass.lblTxtInsHoursCounter2.Text = ""
        FormShowReportClass.lblTxtOutsCounter2.Text = ""
        FormShowReportClass.lblTxtOutsHoursCounter2.Text = ""

        ' Each alarm kind below (tag, near tag, jammer, bad sync, ins, outs and locked people
        ' counter) gets its repeat count, off time and beep-timing combo boxes blanked, plus its
        ' RS-232 and silence flags cleared. The near-tag and jammer blocks also clear an enable
        ' checkbox.
        FormShowReportClass.cmbTimesTagAlarm.Text = ""
        FormShowReportClass.cmbOffTimeTagAlarm.Text = ""
        FormShowReportClass.cmbFirstBeepTimeTagAlarm.Text = ""
        FormShowReportClass.cmbEvensBeepTagAlarm.Text = ""
        FormShowReportClass.cmbOddsBeepTagAlarm.Text = ""
        FormShowReportClass.cmbTimeRele.Text = ""
        FormShowReportClass.chkRs232TagAlarm.Checked = False
        FormShowReportClass.chkSilenceTagAlarm.Checked = False

        FormShowReportClass.cmbTimesNearTag.Text = ""
        FormShowReportClass.cmbOffTimeNearTag.Text = ""
        FormShowReportClass.cmbFirstBeepTimeNearTag.Text = ""
        FormShowReportClass.cmbEvensBeepTimeNearTag.Text = ""
        FormShowReportClass.cmbOddsBeepTimeNearTag.Text = ""
        FormShowReportClass.chkEnableNearTag.Checked = False
        FormShowReportClass.chkRs232NearTagAlarm.Checked = False
        FormShowReportClass.chkSilenceNearTagAlarm.Checked = False

        FormShowReportClass.cmbTimesJammerAlarm.Text = ""
        FormShowReportClass.cmbOffTimeJammerAlarm.Text = ""
        FormShowReportClass.cmbFirstBeepTimeJammerAlarm.Text = ""
        FormShowReportClass.cmbEvensBeepTimeJammerAlarm.Text = ""
        FormShowReportClass.cmbOddsBeepTimeJammerAlarm.Text = ""
        FormShowReportClass.chkEnableJammerAlarm.Checked = False
        FormShowReportClass.chkRs232JammerAlarm.Checked = False
        FormShowReportClass.chkSilenceJammerAlarm.Checked = False

        FormShowReportClass.cmbTimesBadSync.Text = ""
        FormShowReportClass.cmbOffTimeBadSync.Text = ""
        FormShowReportClass.cmbFirstBeepTimeBadSync.Text = ""
        FormShowReportClass.cmbEvensBeepTimeBadSync.Text = ""
        FormShowReportClass.cmbOddsBeepTimeBadSync.Text = ""
        FormShowReportClass.chkRs232BadSyncAlarm.Checked = False
        FormShowReportClass.chkSilenceBadSyncAlarm.Checked = False

        FormShowReportClass.cmbTimesIns.Text = ""
        FormShowReportClass.cmbOffTimeIns.Text = ""
        FormShowReportClass.cmbFirstBeepTimeIns.Text = ""
        FormShowReportClass.cmbEvensBeepTimeIns.Text = ""
        FormShowReportClass.cmbOddsBeepTimeIns.Text = ""
        FormShowReportClass.chkRs232InsAlarm.Checked = False
        FormShowReportClass.chkSilenceInsPC1.Checked = False
        FormShowReportClass.chkSilenceInsPC2.Checked = False

        FormShowReportClass.cmbTimesOuts.Text = ""
        FormShowReportClass.cmbOffTimeOuts.Text = ""
        FormShowReportClass.cmbFirstBeepTimeOuts.Text = ""
        FormShowReportClass.cmbEvensBeepTimeOuts.Text = ""
        FormShowReportClass.cmbOddsBeepTimeOuts.Text = ""
        FormShowReportClass.chkRs232OutsAlarm.Checked = False
        FormShowReportClass.chkSilenceOutsPC1.Checked = False
        FormShowReportClass.chkSilenceOutsPC2.Checked = False


        FormShowReportClass.cmbTimesPCounterLocked.Text = ""
        FormShowReportClass.cmbOffTimePCounterLocked.Text = ""
        FormShowReportClass.cmbFirstBeepTimePCounterLocked.Text = ""
        FormShowReportClass.cmbEvensBeepTimePCounterLocked.Text = ""
        FormShowReportClass.cmbOddsBeepTimePCounterLocked.Text = ""
        FormShowReportClass.chkRs232PCounterLockedAlarm.Checked = False
        FormShowReportClass.chkSilencePCounterLockedAlarm.Checked = False

        'Lcds
        FormShowReportClass.txtLCDLine1TagAlarm.Text = ""
        FormShowReportClass.txtLCDLine2TagAlarm.Text = ""

        Rem "Lcds Near Tag"
        FormShowReportClass.txtLCDLine1NearTagAlarm.Text = ""
        FormShowReportClass.txtLCDLine2NearTagAlarm.Text = ""

        Rem "Lcds Jammer"
        FormShowReportClass.txtLCDLine1JammerAlarm.Text = ""
        FormShowReportClass.txtLCDLine2JammerAlarm.Text = ""

        Rem "Lcds Sync"
        FormShowReportClass.txtLCDLine1SyncAlarm.Text = ""
        FormShowReportClass.txtLCDLine2SyncAlarm.Text = ""

        FormShowReportClass.txtLCDLine1Ins.Text = ""
        FormShowReportClass.txtLCDLine2Ins.Text = ""

        FormShowReportClass.txtLCDLine1Outs.Text = ""
        FormShowReportClass.txtLCDLine2Outs.Text = ""

        FormShowReportClass.txtLCDLine1TagAlarm.Text = ""
        FormShowReportClass.txtLCDLine2TagAlarm.Text = ""

        FormShowReportClass.txtLCDLine1PCounterLocked.Text = ""
        FormShowReportClass.txtLCDLine2PCounterLocked.Text = ""

        ' ImageList is assigned before ImageIndex because an index only selects a picture within
        ' the list already attached. Index 2 (the third image) goes to side 1 and counter 1, and
        ' index 3 (the fourth image) goes to side 2 and counter 2.
        FormShowReportClass.lblIcoPCounter1.ImageList = FormShowReportClass.ImageList2
        FormShowReportClass.lblIcoPCounter2.ImageList = FormShowReportClass.ImageList2
        FormShowReportClass.lblAntRx1Side1.ImageList = FormShowReportClass.ImageList2
        FormShowReportClass.lblAntRx1Side2.ImageList = FormShowReportClass.ImageList2
        FormShowReportClass.lblAntRx2Side1.ImageList = FormShowReportClass.ImageList2
        FormShowReportClass.lblAntRx2Side2.ImageList = FormShowReportClass.ImageList2

        FormShowReportClass.lblIcoPCounter1.ImageIndex = 2
        FormShowReportClass.lblIcoPCounter2.ImageIndex = 3
        FormShowReportClass.lblAntRx1Side1.ImageIndex = 2
        FormShowReportClass.lblAntRx1Side2.ImageIndex = 3
        FormShowReportClass.lblAntRx2Side1.ImageIndex = 2
        FormShowReportClass.lblAntRx2Side2.ImageIndex = 3

        ' All six icons end up hidden even though their images were just chosen. They only appear
        ' once other code sets Visible to True, and they then show the preset side 1 or side 2
        ' picture.
        FormShowReportClass.lblAntRx2Side1.Visible = False
        FormShowReportClass.lblAntRx2Side2.Visible = False
        FormShowReportClass.lblAntRx1Side1.Visible = False
        FormShowReportClass.lblAntRx1Side2.Visible = False
        FormShowReportClass.lblIcoPCounter1.Visible = False
        FormShowReportClass.lblIcoPCounter2.Visible = False

    End Sub


End Module
