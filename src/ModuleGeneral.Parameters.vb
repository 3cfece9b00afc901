Partial Module ModuleGeneral

    ''' <summary>
    ''' Shows on the main window the parameters of a reply to command iCmd of the open system: the live twin of
    ''' HandlerCommandReport (ModuleReport.Commands.vb) for the controls that the Send* routines read back. The handlers of
    ''' these controls send nothing while brefresh_combovalue is set. The flash and old tag-alarm times are sent as
    ''' item index + 1 (SendMachineL1..L3, SendMachineBZ), so they are shown at field - 1.
    ''' </summary>
    Public Sub UpdateParametersFromReply(ByVal iCmd As Integer, ByVal sTrama As String)
        Dim bOld As Boolean = brefresh_combovalue
        brefresh_combovalue = True
        Try
            Dim mysystem As MachinesOnSystem_type = MachinesOnSystem(sMachineSelected)
            Dim iModel As Integer = mysystem.InfoVersion.iModel
            Dim iVersion As Integer = mysystem.InfoVersion.iVersion
            Dim iValue As Integer = 0
            If Len(sTrama) >= 8 Then iValue = CInt(Val("&H" & Mid(sTrama, 5, 4)))
            With FormMainClass
                Select Case iCmd
                    Case 154
                        ShowAlarmGroup(sTrama, .cmbTimesTagAlarm, .cmbFirstBeepTimeTagAlarm, .cmbOffTimeTagAlarm, .cmbEvensBeepTagAlarm, .cmbOddsBeepTagAlarm)
                    Case 155
                        ShowAlarmGroup(sTrama, .cmbTimesNearTag, .cmbFirstBeepTimeNearTag, .cmbOffTimeNearTag, .cmbEvensBeepTimeNearTag, .cmbOddsBeepTimeNearTag)
                    Case 156
                        ShowAlarmGroup(sTrama, .cmbTimesJammerAlarm, .cmbFirstBeepTimeJammerAlarm, .cmbOffTimeJammerAlarm, .cmbEvensBeepTimeJammerAlarm, .cmbOddsBeepTimeJammerAlarm)
                    Case 157
                        ShowAlarmGroup(sTrama, .cmbTimesIns, .cmbFirstBeepTimeIns, .cmbOffTimeIns, .cmbEvensBeepTimeIns, .cmbOddsBeepTimeIns)
                    Case 158
                        ShowAlarmGroup(sTrama, .cmbTimesOuts, .cmbFirstBeepTimeOuts, .cmbOffTimeOuts, .cmbEvensBeepTimeOuts, .cmbOddsBeepTimeOuts)
                    Case 159
                        ShowAlarmGroup(sTrama, .cmbTimesBadSync, .cmbFirstBeepTimeBadSync, .cmbOffTimeBadSync, .cmbEvensBeepTimeBadSync, .cmbOddsBeepTimeBadSync)
                    Case 160
                        ShowAlarmGroup(sTrama, .cmbTimesPCounterLocked, .cmbFirstBeepTimePCounterLocked, .cmbOffTimePCounterLocked, .cmbEvensBeepTimePCounterLocked, .cmbOddsBeepTimePCounterLocked)
                    Case 8
                        ' Old firmware keeps the tag-alarm sound here: bits 0-4 times, 5-9 off time, 10-15 first beep.
                        If iModel <= 2 Or ((iModel = 3 Or iModel = 4) And iVersion < 144) Then
                            .cmbTimesTagAlarm.Text = CStr(iValue And 31)
                            .chkSilenceTagAlarm.Checked = (iValue And 31) <> 0
                            .chkSilenceTagAlarm.Image = IIf(.chkSilenceTagAlarm.Checked, My.Resources.SoundSmall, My.Resources.sound_mute)
                            If iModel = 3 Or iModel = 4 Then
                                ShowItem(.cmbOffTimeTagAlarm, ((iValue \ 32) And 31) - 1)
                                ShowItem(.cmbFirstBeepTimeTagAlarm, ((iValue \ 1024) And 63) - 1)
                            End If
                        End If
                    Case 19
                        ' Antenna 1: bits 0-4 blinks, 5-9 off time, 10-15 on time.
                        ShowFlashes(iValue, 31, 1024, 63, .cmbBlinksRxAnt1, .cmbOffTimeRxAnt1, .cmbOnTimeRxAnt1)
                    Case 20
                        ' Antennas 2 and 3: bits 0-4 blinks, 5-7 off time, 8-11 on time.
                        ShowFlashes(iValue, 7, 256, 15, .cmbBlinksRxAnt2, .cmbOffTimeRxAnt2, .cmbOnTimeRxAnt2)
                    Case 21
                        ShowFlashes(iValue, 7, 256, 15, .cmbBlinksRxAnt3, .cmbOffTimeRxAnt3, .cmbOnTimeRxAnt3)
                    Case 98
                        ' One multiplier for all antennas on models 3, 4, 8 before 171 and at 172; else one digit each.
                        If (iModel = 3 Or iModel = 4 Or iModel = 8) And (iVersion < 171 Or iVersion = 172) Then
                            .cmbMultThresholdAnt1.Text = CStr(iValue)
                            .cmbMultThresholdAnt2.Text = CStr(iValue)
                            .cmbMultThresholdAnt3.Text = CStr(iValue)
                        Else
                            .cmbMultThresholdAnt1.Text = CStr(CInt(Val("&H" & Mid(sTrama, 8, 1))))
                            .cmbMultThresholdAnt2.Text = CStr(CInt(Val("&H" & Mid(sTrama, 7, 1))))
                            .cmbMultThresholdAnt3.Text = CStr(CInt(Val("&H" & Mid(sTrama, 6, 1))))
                        End If
                    Case 129
                        ' Digit 7: receiver 2, digit 8: receiver 1 (PCTX2 * 2 + PCTX1, as SendMachineIR_ sends them).
                        iValue = CInt(Val(Mid(sTrama, 7, 1)))
                        SetIconState(.lblAntRx2Side2, iValue \ 2 > 0)
                        SetIconState(.lblAntRx2Side1, iValue Mod 2 > 0)
                        iValue = CInt(Val(Mid(sTrama, 8, 1)))
                        SetIconState(.lblAntRx1Side2, iValue \ 2 > 0)
                        SetIconState(.lblAntRx1Side1, iValue Mod 2 > 0)
                    Case 62
                        ' The antenna configuration of the people counters (MachinesOnSystem_type.eConfiguration 0..3)
                        ' that GetAntennasPosition works on.
                        If iValue <= 3 Then
                            mysystem.iConfiguration = iValue
                            MachinesOnSystem(sMachineSelected) = mysystem
                        End If
                    Case 82
                        ' People counter 1 at digit 8, counter 2 at digit 6: only 1 is on.
                        SetIconState(.lblIcoPCounter1, Val("&H" & Mid(sTrama, 8, 1)) = 1)
                        SetIconState(.lblIcoPCounter2, Val("&H" & Mid(sTrama, 6, 1)) = 1)
                End Select
            End With
        Finally
            brefresh_combovalue = bOld
        End Try
    End Sub

    ' Commands 154-160: five words at 5, 9, 13, 17, 21. Times are shown + 1, the delays are item raw / 16.
    Private Sub ShowAlarmGroup(ByVal sTrama As String, ByVal cmbTimes As ComboBox, ByVal cmbFirstBeep As ComboBox, ByVal cmbOff As ComboBox, ByVal cmbEvens As ComboBox, ByVal cmbOdds As ComboBox)
        cmbTimes.Text = CStr(CInt(Val("&H" & Mid(sTrama, 5, 4))) + 1)
        cmbFirstBeep.Text = cmbDecimalValues199(CInt(Val("&H" & Mid(sTrama, 9, 4))) \ 16)
        cmbOff.Text = cmbDecimalValues199(CInt(Val("&H" & Mid(sTrama, 13, 4))) \ 16)
        cmbEvens.Text = cmbDecimalValues199(CInt(Val("&H" & Mid(sTrama, 17, 4))) \ 16)
        cmbOdds.Text = cmbDecimalValues199(CInt(Val("&H" & Mid(sTrama, 21, 4))) \ 16)
    End Sub

    ' Commands 19-21: blinks in bits 0-4, the off time (item + 1) from bit 5 and the on time (item + 1) at weight iOn.
    Private Sub ShowFlashes(ByVal iValue As Integer, ByVal iOffMask As Integer, ByVal iOn As Integer, ByVal iOnMask As Integer, ByVal cmbBlinks As ComboBox, ByVal cmbOff As ComboBox, ByVal cmbOn As ComboBox)
        cmbBlinks.Text = CStr(iValue And 31)
        ShowItem(cmbOff, ((iValue \ 32) And iOffMask) - 1)
        ShowItem(cmbOn, ((iValue \ iOn) And iOnMask) - 1)
    End Sub

    ' Reset_Controls blanks the combos by their text, which under Mono keeps the selected index: the index is
    ' cleared first, so that reading the same value again shows its item.
    Private Sub ShowItem(ByVal cmb As ComboBox, ByVal iIndex As Integer)
        cmb.SelectedIndex = -1
        cmb.SelectedIndex = iIndex
    End Sub

    ' An antenna or people-counter icon on or off; it keeps its left or right family of images.
    Private Sub SetIconState(ByVal lbl As Label, ByVal bOn As Boolean)
        Dim bLeft As Boolean = (lbl.ImageIndex = ICO_LEFT_ON Or lbl.ImageIndex = ICO_LEFT_OFF)
        lbl.Tag = IIf(bOn, "ON", "OFF")
        If bOn Then
            lbl.ImageIndex = IIf(bLeft, ICO_LEFT_ON, ICO_RIGHT_ON)
        Else
            lbl.ImageIndex = IIf(bLeft, ICO_LEFT_OFF, ICO_RIGHT_OFF)
        End If
    End Sub

    ''' <summary>
    ''' People-counter set-up (GetAntennasPosition, with the transmitter's counters and receivers switched off): the
    ''' systems whose receiver 1 or 2, side 1 (A) or side 2 (B), sees the beam of people counter 1 or 2 of the
    ''' transmitter sSerial go to InfoPC1 / InfoPC2 .sSystemRx1A .. Rx2B. The sides are the PCTX1 / PCTX2 flags of
    ''' command 129 (SetStatus_AntenasRxPCTX). The systems asked are those of the link, or with bUseFormCorridors the
    ''' systems of the transmitter's corridor in the corridors window.
    ''' </summary>
    Public Sub ConfigSystemTransmitterRX1A(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
        ConfigSystemTransmitterRX(sSerial, InfoMachineActual, bUseFormCorridors, 1, 1)
    End Sub

    Public Sub ConfigSystemTransmitterRX1B(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
        ConfigSystemTransmitterRX(sSerial, InfoMachineActual, bUseFormCorridors, 1, 2)
    End Sub

    Public Sub ConfigSystemTransmitterRX2A(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
        ConfigSystemTransmitterRX(sSerial, InfoMachineActual, bUseFormCorridors, 2, 1)
    End Sub

    Public Sub ConfigSystemTransmitterRX2B(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
        ConfigSystemTransmitterRX(sSerial, InfoMachineActual, bUseFormCorridors, 2, 2)
    End Sub

    ' Each counter of the transmitter is switched on alone (SetCorridor, command 82); every system listens with
    ' the one receiver side (129), and its reply tells in digit 6 (receiver 1) or 5 (receiver 2), with the same
    ' bits as digits 8 and 7, which sides receive a beam. Each system gets its own 129 back; the last SetCorridor
    ' leaves the transmitter's channel open for GetAntennasPosition's restore.
    Private Sub ConfigSystemTransmitterRX(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean, ByVal iRx As Integer, ByVal iSide As Integer)
        Dim vCMD() As Integer = New Integer() {129}
        Dim iPC As Integer
        Dim sSystem As String
        Dim sSaved As String
        Dim iFlags(3) As Integer
        iFlags((iRx - 1) * 2 + iSide - 1) = 1
        For iPC = 1 To 2
            SetCorridor(sSerial, iPC, True, 1)
            For Each sSystem In GetPeopleCounterSystems(sSerial, bUseFormCorridors)
                If Not bOpenChanelAndEntryPass(sSystem, 3, False, True) Then Continue For
                Dim mysystem As MachinesOnSystem_type = MachinesOnSystem(sSystem)
                stcmd_serialport.scmd_machine(129).sdata_tx = ""
                SendSequenceToSystem(mysystem.oKey, vCMD, False)
                sSaved = Mid(stcmd_serialport.scmd_machine(129).sdata_rx, 7, 2)
                SetStatus_AntenasRxPCTX(sSystem, iFlags(3), iFlags(2), iFlags(1), iFlags(0), False)
                If (CInt(Val(Mid(stcmd_serialport.scmd_machine(129).sdata_rx, 7 - iRx, 1))) And iSide) <> 0 Then
                    If iPC = 1 Then
                        SetReceiverSystem(InfoMachineActual.InfoPC1, iRx, iSide, sSystem)
                    Else
                        SetReceiverSystem(InfoMachineActual.InfoPC2, iRx, iSide, sSystem)
                    End If
                End If
                stcmd_serialport.scmd_machine(129).sdata_tx = "00" & sSaved
                SendSequenceToSystem(mysystem.oKey, vCMD, False)
            Next
            SetCorridor(sSerial, iPC, True, 0)
        Next
    End Sub

    Private Sub SetReceiverSystem(ByRef InfoPC As InfoPC_type, ByVal iRx As Integer, ByVal iSide As Integer, ByVal sSystem As String)
        Select Case iRx * 10 + iSide
            Case 11 : InfoPC.sSystemRx1A = sSystem
            Case 12 : InfoPC.sSystemRx1B = sSystem
            Case 21 : InfoPC.sSystemRx2A = sSystem
            Case 22 : InfoPC.sSystemRx2B = sSystem
        End Select
    End Sub

    ' Serials of the systems that may receive the transmitter's beams: the systems of the link, or of its corridor.
    Private Function GetPeopleCounterSystems(ByVal sSerial As String, ByVal bUseFormCorridors As Boolean) As ArrayList
        Dim sSystems As New ArrayList
        Dim sName As String = ""
        Dim sSystem As String = ""
        Dim sID As String = ""
        If Not bUseFormCorridors Then
            sSystems.AddRange(MachinesOnSystem.Keys)
            sSystems.Sort()
            Return sSystems
        End If
        For Each nodeCorridor As TreeNode In FormCorridorClass.TreeViewCorridors.Nodes
            Dim sInCorridor As New ArrayList
            For Each node As TreeNode In nodeCorridor.Nodes
                GetSystemSerialIDFromNode(node.Text, sName, sSystem, sID)
                If MachinesOnSystem.ContainsKey(sSystem) Then sInCorridor.Add(sSystem)
            Next
            If sInCorridor.Contains(sSerial) Then Return sInCorridor
        Next
        Return sSystems
    End Function

    ''' <summary>
    ''' Draws the people-counter page for the position found by GetAntennasPosition (the live twin of
    ''' DisplayReportConfigurationPeopleCounter): the picture of the configuration, the counter, transmitter and
    ''' receiver icons and the antenna names placed by ModuleAntenas; the back view for the positions whose first
    ''' digit is 1.
    ''' </summary>
    Public Sub DisplayConfigurationPeopleCounter(ByVal InfoMachineActual As MachinesOnSystem_type)
        Dim iPos As Integer = InfoMachineActual.iAntennasPositionView1
        Dim bBack As Boolean = (iPos = POSITION_DUAL_10 Or iPos = POSITION_DUAL_11 Or (iPos >= POSITION_SPLIT_100 And iPos <= POSITION_SPLIT_111))
        Dim bRx1 As Boolean = False
        Dim bRx2 As Boolean = False
        With FormMainClass
            Select Case iPos
                Case POSITION_MONO
                    .pctSystems.BackgroundImage = My.Resources.TX
                    SetPeopleCounter_MonoFront(InfoMachineActual, .lblIcoPCounter1, .lblIcoPCounter2, .lblAntTxSide1, .lblAntTxSide2)
                    SetLabelsAntenaMono(.lblTX)
                Case POSITION_DUAL_00 To POSITION_DUAL_ERROR
                    If InfoMachineActual.iConfiguration = MachinesOnSystem_type.eConfiguration.DUAL_RXTX Then
                        bRx1 = True
                        .pctSystems.BackgroundImage = IIf(iPos = POSITION_DUAL_ERROR, My.Resources.TX_RX1_ERROR, My.Resources.TX_RX1)
                        If bBack Then
                            SetPeopleCounter_DualRXTX_TXBack(InfoMachineActual, .lblIcoPCounter1, .lblIcoPCounter2, .lblAntTxSide1, .lblAntTxSide2)
                            SetPeopleCounter_DualRXTX_RXBack(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                        Else
                            SetPeopleCounter_DualRXTX_TXFront(InfoMachineActual, .lblIcoPCounter1, .lblIcoPCounter2, .lblAntTxSide1, .lblAntTxSide2)
                            SetPeopleCounter_DualRXTX_RXFront(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                        End If
                        SetLabelsAntenasDualRxTx(InfoMachineActual, .lblTX, .lblRX1, .lblRX2)
                    Else
                        bRx2 = True
                        .pctSystems.BackgroundImage = IIf(iPos = POSITION_DUAL_ERROR, My.Resources.RX2_TX_ERROR, My.Resources.RX2_TX)
                        If bBack Then
                            SetPeopleCounter_DualTXRX_TXBack(InfoMachineActual, .lblIcoPCounter1, .lblIcoPCounter2, .lblAntTxSide1, .lblAntTxSide2)
                            SetPeopleCounter_DualTXRX_RXBack(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                        Else
                            SetPeopleCounter_DualTXRX_TXFront(InfoMachineActual, .lblIcoPCounter1, .lblIcoPCounter2, .lblAntTxSide1, .lblAntTxSide2)
                            SetPeopleCounter_DualTXRX_RXFront(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                        End If
                        SetLabelsAntenasDualTxRx(InfoMachineActual, .lblTX, .lblRX1, .lblRX2)
                    End If
                Case POSITION_SPLIT_000 To POSITION_SPLIT_ERROR
                    bRx1 = True
                    bRx2 = True
                    .pctSystems.BackgroundImage = IIf(iPos = POSITION_SPLIT_ERROR, My.Resources.RX2_TX_RX1_ERROR, My.Resources.RX2_TX_RX1)
                    If bBack Then
                        SetPeopleCounter_Split_TXBack(InfoMachineActual, .lblIcoPCounter1, .lblIcoPCounter2, .lblAntTxSide1, .lblAntTxSide2)
                        SetPeopleCounter_SplitRX1TXRX2_RX1Back(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                        SetPeopleCounter_SplitRX1TXRX2_RX2Back(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                    Else
                        SetPeopleCounter_Split_TXFront(InfoMachineActual, .lblIcoPCounter1, .lblIcoPCounter2, .lblAntTxSide1, .lblAntTxSide2)
                        SetPeopleCounter_SplitRX1TXRX2_RX1Front(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                        SetPeopleCounter_SplitRX1TXRX2_RX2Front(InfoMachineActual, .lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2)
                    End If
                    SetLabelsAntenasSplitRx1TxRx2(InfoMachineActual, .lblTX, .lblRX1, .lblRX2)
                Case Else
                    .pctSystems.BackgroundImage = My.Resources.UNAVAILABLE
            End Select
            .lblRX1.Visible = bRx1
            .lblAntRx1Side1.Visible = bRx1
            .lblAntRx1Side2.Visible = bRx1
            .lblRX2.Visible = bRx2
            .lblAntRx2Side1.Visible = bRx2
            .lblAntRx2Side2.Visible = bRx2
        End With
    End Sub

End Module
