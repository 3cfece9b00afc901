Partial Module ModuleGeneral

    ' Command table of the controllers: index i of scmd_machine is command i of the program (the COMMAND enum,
    ' the sequences of the modules and the keyboard window's list use these indexes).
    ' scmd_tx: text sent ("!" and two characters; the three "!TH" reads are told apart by their data).
    ' scmd_rx: head that the reply must start with. "!A" + NN is the ordinary answer of NN + 1 words (the generic
    ' OK "!A0000000000" is "!A00" with one word 0000); the other heads: "!S08" status (9 words, word 1 = serial),
    ' "!I00" channel ID, "!O3F" the 128 samples of discovery and scope, "!B0E" the slide bars (15 words),
    ' "!T" the totals, "!X" the LCD texts, "!D" the history of a day. An empty scmd_rx marks a command without reply.
    Public Function GetCommandTable() As stcmd_serialport_type
        Dim stTable As stcmd_serialport_type
        Dim i As Integer

        ReDim stTable.scmd_machine(182)
        ReDim stTable.scmd_modem(1)

        ' Indexes that no code uses keep a name of their own, so every text of the list stays unique.
        For i = 0 To 182
            SetCommand(stTable, i, "!Q" & Right("00" & CStr(i), 3), "!A00")
        Next

        SetCommand(stTable, COMMAND.CS_NULL, "", "")    ' only CR LF; 0 is also the search pointer
        SetCommand(stTable, COMMAND.CS_SET_MITSUBISHI_DELAY, "!MD", "!A00")
        SetCommand(stTable, COMMAND.CS_SET_MITSUBISHI_TIMERS, "!MT", "!A00")
        SetCommand(stTable, COMMAND.CS_GET_RFI_FRAMEWORK, "!RF", "!A00")
        SetCommand(stTable, 5, "!GP", "!A00")           ' general parameter
        SetCommand(stTable, 8, "!BZ", "!A00")           ' tag-alarm buzzer (old firmware)
        SetCommand(stTable, 10, "!CA", "!A00")          ' capacitors
        SetCommand(stTable, 12, "!HI", "!D")            ' history of a day (MMDD)
        SetCommand(stTable, COMMAND.CS_SLEEP, "!DS", "!O3F") ' discovery samples
        SetCommand(stTable, 15, "!HF", "!A00")          ' hard filter
        SetCommand(stTable, 17, "!JT", "!A00")          ' jammer threshold
        SetCommand(stTable, 19, "!L1", "!A00")          ' tag-alarm flashes RX antenna 1
        SetCommand(stTable, 20, "!L2", "!A00")          ' antenna 2
        SetCommand(stTable, 21, "!L3", "!A00")          ' antenna 3
        SetCommand(stTable, 22, "!PM", "!A00")          ' maintenance password
        SetCommand(stTable, 23, "!CM", "!A00")          ' change maintenance password
        SetCommand(stTable, 26, "!N1", "!A00")          ' noise antenna 1
        SetCommand(stTable, 27, "!N2", "!A00")          ' noise antenna 2
        SetCommand(stTable, 28, "!N3", "!A00")          ' noise antenna 3
        SetCommand(stTable, 29, "!SN", "!A00")          ' silence near tag
        SetCommand(stTable, 30, "!NF", "!A00")          ' narrow filter
        SetCommand(stTable, 32, "!OC", "!A00")          ' open the channel of a serial (or ID)
        SetCommand(stTable, 33, "!LM", "!A00")          ' LED mode
        SetCommand(stTable, 35, "!P1", "!A00")          ' receiver loop 1 antenna 1
        SetCommand(stTable, 36, "!P2", "!A00")          ' receiver loop 2 antenna 1
        SetCommand(stTable, 37, "!P3", "!A00")          ' loop 1 antenna 2
        SetCommand(stTable, 38, "!P4", "!A00")          ' loop 2 antenna 2
        SetCommand(stTable, 39, "!P5", "!A00")          ' loop 1 antenna 3
        SetCommand(stTable, 40, "!P6", "!A00")          ' loop 2 antenna 3
        SetCommand(stTable, 41, "!RT", "!A00")          ' RS232 tag alarm
        SetCommand(stTable, 42, "!CF", "!A00")          ' configuration bits
        SetCommand(stTable, 43, "!RL", "!A00")          ' relay time
        SetCommand(stTable, 45, "!DF", "!A00")          ' defaults
        SetCommand(stTable, 46, "!DE", "!A00")          ' defaults of the EEPROM
        SetCommand(stTable, 48, "!SC", "!O3F")          ' calibration info (scope samples)
        SetCommand(stTable, 49, "!SD", "!A00")          ' set delay
        SetCommand(stTable, 50, "!G0", "!A00")          ' gain
        SetCommand(stTable, 51, "!G1", "!A00")          ' gain antenna 1
        SetCommand(stTable, 52, "!G2", "!A00")          ' gain antenna 2
        SetCommand(stTable, 53, "!G3", "!A00")          ' gain antenna 3
        SetCommand(stTable, 54, "!PT", "!A00")          ' pointer
        SetCommand(stTable, 59, "!SL", "!A02")          ' serial, hardware and software levels
        SetCommand(stTable, 60, "!PW", "!A00")          ' password
        SetCommand(stTable, 61, "!CP", "!A00")          ' change password
        SetCommand(stTable, 62, "!MO", "!A00")          ' mode
        SetCommand(stTable, 63, "!TH", "!A00")          ' threshold (read as steps)
        SetCommand(stTable, 64, "!T1", "!A00")          ' threshold antenna 1
        SetCommand(stTable, 65, "!T2", "!A00")          ' threshold antenna 2
        SetCommand(stTable, 66, "!T3", "!A00")          ' threshold antenna 3
        SetCommand(stTable, 67, "!TC", "!T")            ' total counters
        SetCommand(stTable, 68, "!SK", "!A00")          ' set the clock (YYMMDDhhmmss)
        SetCommand(stTable, COMMAND.CS_Get_REFERENCIAL_CALIBRATED, "!HE", "!A02") ' clock (YYMMDDhhmmss)
        SetCommand(stTable, 71, "!VE", "!A00")          ' model and firmware version
        SetCommand(stTable, 72, "!S1", "!A00")          ' save, part 1
        SetCommand(stTable, 73, "!S2", "!A00")          ' save, part 2
        SetCommand(stTable, 74, "!S3", "!A00")          ' save, part 3
        SetCommand(stTable, 76, "!SV", "!A00")          ' save (models 0-2)
        SetCommand(stTable, 80, "!IS", "!A00")          ' ignore switches
        SetCommand(stTable, 81, "!SH", "!B0E")          ' slide bars
        SetCommand(stTable, 82, "!PC", "!A00")          ' people counters on/off
        SetCommand(stTable, 83, "!PA", "!A00")          ' people counter 1 side set-up
        SetCommand(stTable, 84, "!PB", "!A00")          ' people counter 2 side set-up
        SetCommand(stTable, 85, "!TH", "!A00")          ' threshold value
        SetCommand(stTable, 86, "!TH", "!A00")          ' threshold multiplier (data 0001)
        SetCommand(stTable, 87, "!EC", "!A00")          ' leave discovery (enter calibration)
        SetCommand(stTable, 88, "!AQ", "!A00")          ' acquisition
        SetCommand(stTable, 89, "!SS", "!A00")          ' stop scope
        SetCommand(stTable, 92, "!MM", "!A00")          ' multimode
        SetCommand(stTable, 93, "!TX", "!A00")          ' transmitters
        SetCommand(stTable, 94, "!TA", "!A00")          ' transmitter 1
        SetCommand(stTable, 95, "!TB", "!A00")          ' transmitter 2
        SetCommand(stTable, 96, "!C2", "!A00")          ' capacitor antenna 2
        SetCommand(stTable, 97, "!C3", "!A00")          ' capacitor antenna 3
        SetCommand(stTable, 98, "!MU", "!A00")          ' threshold multipliers
        SetCommand(stTable, 99, "!RR", "!A00")          ' remote receivers
        SetCommand(stTable, 100, "!R2", "!A00")         ' remote receiver antenna 2
        SetCommand(stTable, 101, "!R3", "!A00")         ' remote receiver antenna 3
        SetCommand(stTable, 102, "!Y1", "!A00")         ' synchronism reset, step 1
        SetCommand(stTable, 103, "!Y2", "!A00")         ' step 2
        SetCommand(stTable, 104, "!Y3", "!A00")         ' step 3
        SetCommand(stTable, 105, "!CC", "")             ' close the channel (no reply)
        SetCommand(stTable, 106, "!EX", "")             ' end of session (no reply)
        SetCommand(stTable, 107, "!LE", "")             ' (no reply)
        SetCommand(stTable, 108, "!CI", "")             ' channel identification (no reply)
        SetCommand(stTable, 109, "!V1", "!A00")         ' transmitter 1 voltage
        SetCommand(stTable, 110, "!K1", "!A00")         ' skip test 1
        SetCommand(stTable, 111, "!K2", "!A00")         ' skip test 2
        SetCommand(stTable, 112, "!K3", "!A00")         ' skip test 3
        SetCommand(stTable, 113, "!K4", "!A00")         ' skip test 4
        SetCommand(stTable, 114, "!FT", "!A00")         ' from / to hours
        SetCommand(stTable, 115, "!PO", "!A00")         ' people-counter order
        SetCommand(stTable, 116, "!O1", "!A00")         ' order people counter 1
        SetCommand(stTable, 117, "!O2", "!A00")         ' order people counter 2
        SetCommand(stTable, 118, "!BT", "!A02")         ' beep timing (models 0-2)
        SetCommand(stTable, 120, "!SI", "!A00")         ' silence ins
        SetCommand(stTable, 121, "!SO", "!A00")         ' silence outs
        SetCommand(stTable, 122, "!J1", "!A00")         ' silence ins PC1
        SetCommand(stTable, 123, "!J2", "!A00")         ' silence outs PC1
        SetCommand(stTable, 124, "!J3", "!A00")         ' silence ins PC2
        SetCommand(stTable, 125, "!J4", "!A00")         ' silence outs PC2
        SetCommand(stTable, 126, "!BG", "!A00")         ' background
        SetCommand(stTable, COMMAND.CS_GET_REFERENCIAL_CALIBRATED_TEMPERATURES, "!PE", "!A0B") ' people counter and alarms (live)
        SetCommand(stTable, 128, "!WR", "!A00")         ' register write
        SetCommand(stTable, 129, "!IR", "!A00")         ' people-counter antennas
        SetCommand(stTable, 130, "!ST", "!S08")         ' status (search: word 1 = serial)
        SetCommand(stTable, 132, "!NR", "")             ' (no reply)
        SetCommand(stTable, 133, "!ID", "!I00")         ' channel ID
        SetCommand(stTable, 134, "!SY", "!A00")         ' synchronism
        SetCommand(stTable, 136, "!M1", "!X")           ' LCD text tag alarm
        SetCommand(stTable, 137, "!E2", "!A00")         ' RS232 jammer
        SetCommand(stTable, 138, "!H2", "!A00")         ' silence jammer
        SetCommand(stTable, 139, "!M2", "!X")           ' LCD text jammer
        SetCommand(stTable, 140, "!E3", "!A00")         ' RS232 near tag
        SetCommand(stTable, 141, "!H3", "!A00")         ' silence near tag
        SetCommand(stTable, 142, "!M3", "!X")           ' LCD text near tag
        SetCommand(stTable, 143, "!E4", "!A00")         ' RS232 bad sync
        SetCommand(stTable, 144, "!H4", "!A00")         ' silence bad sync
        SetCommand(stTable, 145, "!M4", "!X")           ' LCD text sync
        SetCommand(stTable, 146, "!E5", "!A00")         ' RS232 outs
        SetCommand(stTable, 147, "!M5", "!X")           ' LCD text outs
        SetCommand(stTable, 148, "!E6", "!A00")         ' RS232 ins
        SetCommand(stTable, 149, "!M6", "!X")           ' LCD text ins
        SetCommand(stTable, 150, "!E7", "!A00")         ' RS232 people counter locked
        SetCommand(stTable, 151, "!M7", "!X")           ' LCD text people counter locked
        SetCommand(stTable, 152, "!H7", "!A00")         ' silence people counter locked
        SetCommand(stTable, 153, "!H1", "!A00")         ' silence tag alarm
        SetCommand(stTable, 154, "!Z1", "!A04")         ' alarm group: tag alarm
        SetCommand(stTable, 155, "!Z2", "!A04")         ' near tag
        SetCommand(stTable, 156, "!Z3", "!A04")         ' jammer
        SetCommand(stTable, 157, "!Z4", "!A04")         ' ins
        SetCommand(stTable, 158, "!Z5", "!A04")         ' outs
        SetCommand(stTable, 159, "!Z6", "!A04")         ' bad sync
        SetCommand(stTable, 160, "!Z7", "!A04")         ' people counter locked
        SetCommand(stTable, 163, "!HC", "!A0B")         ' counters of the current hour
        SetCommand(stTable, COMMAND.ACK_SYSCTRL_SETLEVEL_SEQUENCE, "!LQ", "!A00")
        SetCommand(stTable, 165, "!CL", "!A00")         ' capacitors loop 1
        SetCommand(stTable, COMMAND.ACK_SYSCTRL_ATUOM_SAMPLING, "!AM", "!A00")
        SetCommand(stTable, COMMAND.ACK_SYSCTRL_SETLEVEL, "!LV", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_OUTSENS, "!OS", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_OUTACT, "!OA", "!A00")
        SetCommand(stTable, 170, "!CO", "!A00")         ' coil loop 1
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_OUTTC, "!OT", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_OUTPF, "!OP", "!A00")
        SetCommand(stTable, 173, "!MQ", "!A00")         ' maintenance access question (data = serial)
        SetCommand(stTable, 174, "!PX", "!A00")         ' maintenance password, no retry
        SetCommand(stTable, 175, "!PY", "!A00")         ' password, no retry
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_OUTTS, "!OU", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_OUTTB, "!OB", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_VERSIONSOFT, "!VS", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_VERSIONHAR, "!VH", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SYSCTRL_DATE, "!DT", "!A00")
        SetCommand(stTable, COMMAND.CS_ACK_SET_REFERENCIAL_CALIBRATION, "!RC", "!A00")
        SetCommand(stTable, COMMAND.ACK_SYSCTRL_START_SAVING, "!SA", "!A00")

        ' Modem (icmd_rx_type 0): a reply is found by InStr of scmd_rx in the text received.
        stTable.scmd_modem(0).scmd_tx = "AT"            ' probe
        stTable.scmd_modem(0).scmd_rx = "OK"
        stTable.scmd_modem(1).scmd_tx = "ATDT"          ' dial the number in sdata_tx
        stTable.scmd_modem(1).scmd_rx = "CONNECT"
        For i = 0 To 1
            stTable.scmd_modem(i).sdata_tx = ""
            stTable.scmd_modem(i).sdata_rx = ""
        Next

        stTable.iptr_cmd_tx = 0
        stTable.iready_tx = 1
        stTable.icmd_rx_type = 1
        Return stTable
    End Function

    ' The table as the program starts with it (CreateForms, before the keyboard window lists it).
    Public Sub InitCommandTable()
        stcmd_serialport = GetCommandTable()
    End Sub

    Private Sub SetCommand(ByRef stTable As stcmd_serialport_type, ByVal i As Integer, ByVal sTx As String, ByVal sRx As String)
        stTable.scmd_machine(i).scmd_tx = sTx
        stTable.scmd_machine(i).sdata_tx = ""
        stTable.scmd_machine(i).scmd_rx = sRx
        stTable.scmd_machine(i).sdata_rx = ""
    End Sub

    ''' <summary>
    ''' A whole frame, checksum checked, taken from the buffer of oKey (HandlerDataReceived). True when it answers
    ''' the pending command (stcmd_serialport.iptr_cmd_tx): the next command is then sent.
    ''' </summary>
    Public Function HandlerCommandReceived(ByVal oKey As Object, ByVal sTramaReceived As String) As Boolean
        Dim iptr As Integer = stcmd_serialport.iptr_cmd_tx
        Dim sHead As String

        ' Search (SearchMachines sets the pointer to 0): status replies give the serials, ID replies the channels.
        If iptr = 0 Then
            sHead = stcmd_serialport.scmd_machine(130).scmd_rx
            If Left(sTramaReceived, Len(sHead)) = sHead Then
                AddIDOnSystemsFound(oKey, sTramaReceived)
            End If
            sHead = stcmd_serialport.scmd_machine(133).scmd_rx
            If Left(sTramaReceived, Len(sHead)) = sHead Then
                GetSerialNumber(oKey, Mid(sTramaReceived, 5, 4))
            End If
            Return False
        End If

        ' Display frames (slide bars, scope, discovery) are drawn on the main window.
        If DrawLiveFrame(sTramaReceived) Then Return False

        ' Only replies that start with the head of the pending command answer it; the others are dropped.
        sHead = stcmd_serialport.scmd_machine(iptr).scmd_rx
        If sHead = "" Or Left(sTramaReceived, Len(sHead)) <> sHead Then
            Return False
        End If

        stcmd_serialport.scmd_machine(iptr).sdata_rx = sTramaReceived
        If Not UpdateSystemFromReply(iptr, sTramaReceived) Then Return False
        ' The parameters that the main window lets the user change (alarms, flashes, receivers, people counters).
        Try
            UpdateParametersFromReply(iptr, sTramaReceived)
        Catch ex As Exception
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Globals of the open system (SetConnection in every state, CloseSystem). Once disconnected, the link's
    ''' channels and the systems found on it are forgotten, so the next Connect starts afresh.
    ''' </summary>
    Public Sub Reset_Variables()
        sMachineSelected = ""
        sPassword = ""
        bSaveData = False
        bHoraOnTime = False
        ErrorTimesHora = 0
        scope_on = False
        discovery_on = False
        bAccessMachine = False
        Timer_1seg.Enabled = False
        If bStatusConnection = StatusConection.DISCONNECTED Then
            ClearPhysicalLayerData()
            MachinesOnSystem.Clear()
            SystemsFound.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The main window's system controls back to empty (SetConnection, CloseSystem); disconnected, the tree of
    ''' systems too.
    ''' </summary>
    Public Sub Reset_Controls()
        Dim ctrl As Control
        If bStatusConnection = StatusConection.DISCONNECTED Then
            FormMainClass.TreeViewChannels.Nodes.Clear()
        End If

        ' Setting Text or Checked raises the controls' change events: the guard keeps their handlers from sending.
        brefresh_combovalue = True
        With FormMainClass
            .chkMaster.Checked = False
            ' Blank rather than zero, so an unread value is not taken for a real zero count.
            For Each ctrl In New Control() {.lblTxtSerial, .lblTxtHardLevel, .lblTxtSoftLevel, _
                    .lblTxtAlarmsHourAnt1, .lblTxtAlarmsHourAnt2, .lblTxtAlarmsHourAnt3, _
                    .lblTxtAlarmsDayAnt1, .lblTxtAlarmsDayAnt2, .lblTxtAlarmsDayAnt3, .lblTxtTotalHourNearTagAlarms, _
                    .lblTxtInsHoursCounter1, .lblTxtOutsHoursCounter1, .lblTxtInsHoursCounter2, .lblTxtOutsHoursCounter2, _
                    .cmbMultThreshold, .cmbMultThresholdAnt1, .cmbMultThresholdAnt2, .cmbMultThresholdAnt3, _
                    .cmbBlinksRxAnt1, .cmbOnTimeRxAnt1, .cmbOffTimeRxAnt1, _
                    .cmbBlinksRxAnt2, .cmbOnTimeRxAnt2, .cmbOffTimeRxAnt2, _
                    .cmbBlinksRxAnt3, .cmbOnTimeRxAnt3, .cmbOffTimeRxAnt3}
                ctrl.Text = ""
            Next
            For Each ctrl In .GroupBoxAlarmsSound.Controls
                If TypeOf ctrl Is ComboBox Then ctrl.Text = ""
            Next
            .chkSilenceTagAlarm.Checked = False
            .optLinear.Checked = False
            .optGraphical.Checked = True
            .TabControlAntennasRX.SelectedIndex = 0
            ClearSlideBars(.lblVL2, .pnlV2Buttons, .lblVL1, .pnlV1Buttons, .lblTemp, .pnlTempButtons, .GroupBoxSlideBarsRx, _
                           .lblS1ValueAnt1, .lblN1ValueAnt1, .lblS2ValueAnt1, .lblN2ValueAnt1, _
                           .lblS1ValueAnt2, .lblN1ValueAnt2, .lblS2ValueAnt2, .lblN2ValueAnt2, _
                           .lblS1ValueAnt3, .lblN1ValueAnt3, .lblS2ValueAnt3, .lblN2ValueAnt3)
        End With
        brefresh_combovalue = False
        ' The scope and discovery pictures are wiped by the next scan.
        bClearGraphics = True
    End Sub

    ''' <summary>
    ''' Reads the open system once its channel and password are open (AccessSystem, RefreshParameters,
    ''' ResetParameters): the version (71) gives model and firmware, then the read sequence of that model and
    ''' firmware (GetCommands, sent by UpdateCommandsForVersion) fills the main window, which then shows the
    ''' pages and controls of that model. An aborted read (TimeOutAnswer clears bAccessMachine) stops it.
    ''' </summary>
    Public Sub acces_machine(ByVal oKey As Object)
        Dim vCmd() As Integer = New Integer() {71}

        bAccessMachine = True
        Call Reset_Controls()
        stcmd_serialport.scmd_machine(71).sdata_tx = ""
        stcmd_serialport.scmd_machine(71).sdata_rx = ""
        SendSequenceToSystem(oKey, vCmd, True)
        If bAccessMachine Then
            UpdateCommandsForVersion(sMachineSelected)
        End If
        Call UpdateControlsForVersion()
        ' From now on the open system is polled (Timer_1seg: its clock and counters on the first page).
        Timer_1seg.Enabled = bAccessMachine
        bAccessMachine = False
    End Sub

    ''' <summary>
    ''' The commands read from a system of that model and firmware, in order (after 71, which gives them). The
    ''' report file keeps one line per command in this order, and its three "!TH" lines are taken back as 85, 86
    ''' and 63 in that order; 98 (multipliers) comes before the thresholds 64-66 that it divides.
    ''' </summary>
    Public Function GetCommands(ByVal iModel As Integer, ByVal iVersion As Integer) As Integer()
        Dim cmds As New List(Of Integer)
        Dim bNew As Boolean = (iVersion >= 144 Or iModel = 8)   ' alarm groups, LCD texts, RS232 and silences

        ' Status, clock, totals and counters; configuration bits.
        cmds.AddRange(New Integer() {59, COMMAND.CS_Get_REFERENCIAL_CALIBRATED, 67, COMMAND.CS_GET_REFERENCIAL_CALIBRATED_TEMPERATURES, 42})
        Select Case iModel
            Case 0, 1, 2
                cmds.AddRange(New Integer() {49, 85, 86, 63, 50, 26, 8, 118, 43})
                If iModel = 1 Then cmds.AddRange(New Integer() {17, 80})
                If iModel = 2 Then cmds.Add(109)
                If iModel <> 0 Then cmds.AddRange(New Integer() {110, 111, 112, 113})
            Case 3, 4, 8
                cmds.AddRange(New Integer() {15, 30, 80, 110, 111, 112, 113, 33, 114, 49, _
                                             85, 86, 63, 98, 64, 65, 66, 50, 51, 52, 53, 26, 27, 28, 126, _
                                             35, 36, 37, 38, 39, 40, 99, 100, 101, 19, 20, 21, 93, 92, 10})
                If iModel = 8 Then cmds.AddRange(New Integer() {165, 170})
                If iVersion >= 160 Or iModel = 8 Then cmds.Add(134)
                If iModel = 4 Or iModel = 8 Then
                    cmds.AddRange(New Integer() {62, 82, 115})
                    If iVersion >= 21 Or iModel = 8 Then cmds.Add(129)
                End If
                If bNew Then
                    cmds.AddRange(New Integer() {154, 155, 156, 159, 160, 136, 139, 142, 145, 151, _
                                                 41, 137, 140, 143, 150, 153, 141, 138, 144, 152})
                    If iModel = 4 Or iModel = 8 Then cmds.AddRange(New Integer() {157, 158, 147, 149, 146, 148})
                Else
                    cmds.AddRange(New Integer() {8, 29})
                End If
                If iModel = 4 Or iModel = 8 Then cmds.AddRange(New Integer() {120, 121})
                cmds.AddRange(New Integer() {17, 43})
        End Select
        Return cmds.ToArray()
    End Function

    ''' <summary>
    ''' Enables and shows the main window's pages and controls for the open system's model and firmware (the live
    ''' twin of UpdateReportControls); with no system open the pages stay disabled. Everything is disabled first,
    ''' then enabled by model, so a system opened after a richer one keeps nothing of it.
    ''' </summary>
    Public Sub UpdateControlsForVersion()
        Dim ctrl As Control
        Dim InfoMachineActual As MachinesOnSystem_type
        Dim iModel, iVersion As Integer
        Dim bNew As Boolean

        If sMachineSelected <> "" And MachinesOnSystem.ContainsKey(sMachineSelected) Then
            InfoMachineActual = MachinesOnSystem.Item(sMachineSelected)
        End If
        iModel = InfoMachineActual.InfoVersion.iModel
        iVersion = InfoMachineActual.InfoVersion.iVersion
        bNew = (iModel = 3 Or iModel = 4) And iVersion >= 144 Or iModel = 8

        With FormMainClass
            .TabControlMain.Enabled = (sMachineSelected <> "" And Not InfoMachineActual.sSerial Is Nothing)

            ' System page: clock for models 3, 4 and 8; near-tag total from firmware 144 (model 8 always).
            .GroupBoxClock.Enabled = (iModel = 3 Or iModel = 4 Or iModel = 8)
            .lblTotalHourNearTagAlarms.Enabled = bNew
            .lblTxtTotalHourNearTagAlarms.Enabled = bNew
            .chkMaster.Enabled = (iModel = 1)

            ' Transmitter page: voltages and temperature for models 3, 4 (two loops) and 8 (one loop).
            .GroupBoxVoltagesTemp.Visible = (iModel = 3 Or iModel = 4 Or iModel = 8)
            .GroupBoxVoltagesTemp.Enabled = (iModel = 3 Or iModel = 4 Or iModel = 8)
            .pnlV2Buttons.Visible = (iModel <> 8)
            .lblVoltageLoop2.Visible = (iModel <> 8)
            .lblVL2.Visible = (iModel <> 8)

            ' Receiver page: one antenna for models 0-2 (no second loop on model 2), three for 3, 4 and 8.
            .cmbMultThreshold.Enabled = (iModel = 3 Or iModel = 4 Or iModel = 8)
            For Each ctrl In New Control() {.PanelR1L2Signal, .PanelR1L2Noise, .lblS2ValueAnt1, .lblN2ValueAnt1}
                ctrl.Visible = (iModel <> 2 And iModel <> 8)
            Next
            If iModel = 0 Or iModel = 1 Then
                .GroupBoxSlideBarsRx.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 128).Value
            ElseIf iModel = 2 Then
                .GroupBoxSlideBarsRx.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 198).Value
            Else
                .GroupBoxSlideBarsRx.Text = .TabControlAntennasRX.TabPages(0).Text
            End If

            ' Alarm page: the tag-alarm count always; the rest by model and firmware.
            For Each ctrl In .GroupBoxAlarmsSound.Controls
                If TypeOf ctrl Is ComboBox Or TypeOf ctrl Is CheckBox Then ctrl.Enabled = False
            Next
            .cmbTimesTagAlarm.Enabled = True
            If iModel = 3 Or iModel = 4 Or iModel = 8 Then
                .chkSilenceTagAlarm.Enabled = True
                .cmbOffTimeTagAlarm.Enabled = True
                .cmbFirstBeepTimeTagAlarm.Enabled = True
            End If
            If bNew Then
                For Each ctrl In New Control() {.cmbEvensBeepTagAlarm, .cmbOddsBeepTagAlarm, _
                        .cmbTimesNearTag, .cmbFirstBeepTimeNearTag, .cmbOffTimeNearTag, .cmbEvensBeepTimeNearTag, .cmbOddsBeepTimeNearTag, _
                        .cmbTimesJammerAlarm, .cmbFirstBeepTimeJammerAlarm, .cmbOffTimeJammerAlarm, .cmbEvensBeepTimeJammerAlarm, .cmbOddsBeepTimeJammerAlarm, _
                        .cmbTimesBadSync, .cmbFirstBeepTimeBadSync, .cmbOffTimeBadSync, .cmbEvensBeepTimeBadSync, .cmbOddsBeepTimeBadSync, _
                        .cmbTimesPCounterLocked, .cmbFirstBeepTimePCounterLocked, .cmbOffTimePCounterLocked, .cmbEvensBeepTimePCounterLocked, .cmbOddsBeepTimePCounterLocked}
                    ctrl.Enabled = True
                Next
                If iModel = 4 Or iModel = 8 Then
                    For Each ctrl In New Control() {.cmbTimesIns, .cmbFirstBeepTimeIns, .cmbOffTimeIns, .cmbEvensBeepTimeIns, .cmbOddsBeepTimeIns, _
                            .cmbTimesOuts, .cmbFirstBeepTimeOuts, .cmbOffTimeOuts, .cmbEvensBeepTimeOuts, .cmbOddsBeepTimeOuts}
                        ctrl.Enabled = True
                    Next
                End If
            End If
            ' Tag-alarm flashes of the receivers: models 3, 4 and 8.
            For Each ctrl In New Control() {.GroupBoxRxAnt1Blinks, .GroupBoxRxAnt2Blinks, .GroupBoxRxAnt3Blinks}
                ctrl.Enabled = (iModel = 3 Or iModel = 4 Or iModel = 8)
            Next

            ' People-counter page: models 4 and 8; the antenna icons from firmware 21 (model 8 always).
            .TabPagePCounter.Enabled = (iModel = 4 Or iModel = 8)
            .GroupBoxPC1.Enabled = .TabPagePCounter.Enabled
            .GroupBoxPC2.Enabled = .TabPagePCounter.Enabled
            .bttPCAutoConfig.Enabled = .TabPagePCounter.Enabled
            For Each ctrl In New Control() {.lblAntRx1Side1, .lblAntRx1Side2, .lblAntRx2Side1, .lblAntRx2Side2}
                ctrl.Enabled = (iModel = 4 And iVersion >= 21 Or iModel = 8)
            Next
        End With
    End Sub

    ''' <summary>
    ''' What a reply of the open system shows on the main window, as HandlerCommandReport does for the report's
    ''' controls of the same names; model, hardware level, password and the counters of the hour are written back
    ''' to its record. False for a reply to "!OC" that is neither the serial nor the OK (it is sent again).
    ''' </summary>
    Private Function UpdateSystemFromReply(ByVal iptr As Integer, ByVal strama As String) As Boolean
        Dim mysystem As MachinesOnSystem_type = MachinesOnSystem.Item(sMachineSelected)
        Dim bOK As Boolean = (strama = "!A0000000000")
        Dim iValue As Integer

        Select Case iptr
            Case 71                                     ' model and firmware, hex at 5 and 7
                mysystem.InfoVersion.iModel = Val("&H" & Mid(strama, 5, 2))
                mysystem.InfoVersion.iVersion = Val("&H" & Mid(strama, 7, 2))
            Case 32                                     ' open channel: echo of the serial or the OK
                If Mid(strama, 5, 4) <> stcmd_serialport.scmd_machine(32).sdata_tx And Not bOK Then Return False
                Return True
            Case 22, 174                                ' maintenance password: recorded once accepted
                If Not bOK Then Return True
                mysystem.InfoPassword.bPasswordAsked = True
                mysystem.bAccessMaintenance = True
            Case 60, 175                                ' password
                If Not bOK Then Return True
                mysystem.InfoPassword.bPasswordAsked = True
                mysystem.bAccessMaintenance = False
                mysystem.InfoPassword.sPassword = stcmd_serialport.scmd_machine(iptr).sdata_tx
            Case 23, 61                                 ' password changed
                If Not bOK Then Return True
                mysystem.InfoPassword.sPassword = stcmd_serialport.scmd_machine(iptr).sdata_tx
            Case 59                                     ' serial, hardware and software levels
                FormMainClass.lblTxtSerial.Text = Mid(strama, 5, 4)
                FormMainClass.lblTxtHardLevel.Text = Mid(strama, 9, 4)
                FormMainClass.lblTxtSoftLevel.Text = Mid(strama, 13, 4)
                mysystem.InfoVersion.iHardwareLevel = Val("&H" + Mid(strama, 9, 4))
            Case 163                                    ' counters of the current hour (history window)
                mysystem.AlarmHour = GetHourData(mysystem, strama)
            Case COMMAND.CS_Get_REFERENCIAL_CALIBRATED
                ' After the scan that took this reply: when the clock is off UpdateTime asks and sends 68, whose
                ' reply only a later scan can take.
                FormMainClass.BeginInvoke(New Action(Of String)(AddressOf UpdateTime), strama)
                Return True
            Case COMMAND.CS_GET_REFERENCIAL_CALIBRATED_TEMPERATURES ' a late reply after Close is not shown
                If sMachineSelected <> "" Then UpdatePeopleCounter(mysystem, strama)
                Return True
            Case 42                                     ' configuration bits: bit 10 master
                Try
                    iValue = CUShort("&H" & Mid(strama, 5, 4))
                Catch
                    iValue = 0
                End Try
                FormMainClass.chkMaster.Checked = (iValue And 1024) <> 0
                Return True
            Case Else
                Return True
        End Select
        If MachinesOnSystem.ContainsKey(sMachineSelected) Then
            MachinesOnSystem.Item(sMachineSelected) = mysystem
        End If
        Return True
    End Function

End Module
