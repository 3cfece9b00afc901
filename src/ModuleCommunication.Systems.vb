' Drives the connected device systems over either a serial port or TCP sockets. Most commands
' follow one pattern: look up the selected system in MachinesOnSystem, write payload strings into
' numbered slots of stcmd_serialport.scmd_machine, then pass a list of those slot numbers, in
' sending order, to SendSequenceToSystem with the system's key. stconfig.icommunication_type picks
' the transport: 0 and 1 use the serial port, and other values use the per-channel entries of
' PhysicalLayerData. The SendData and ReadData overloads hide that choice from the callers.
' sMachineSelected, bSaveData and several timers are module state shared by these methods.
Imports System.Threading
Imports System.IO.Ports
Imports System.Threading.Timer
Imports System.Net.Sockets

Partial Module ModuleCommunication

    'Control every system. If parameter have been changed, ask for saving data.
    Public Sub CheckSaveParameters()
        ' The prompt appears only when bSaveData is set, and the flag is cleared whatever the
        ' answer, so answering No drops the pending save until something sets the flag again.
        Dim iRet As Integer
        If bSaveData Then
            Dim mystring1 As String
            ' The prompt text is the language grid entry for the current language in column 216,
            ' and the selected machine's serial is appended to it.
            mystring1 = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 216).Value
            iRet = MsgBox(mystring1 & ": " & sMachineSelected & "?", MsgBoxStyle.YesNo, "Warning")
            If iRet = vbYes Then
                SaveParameters()
            End If
        End If
        bSaveData = False
    End Sub


    Public Sub SendDiscovery()
        Dim cmd_list() As Integer = {13}
        Dim cmd_list2() As Integer = {87}
        Dim cmd_list3() As Integer = {89}
        Dim mysystem As MachinesOnSystem_type

        ' TimerSetDelay is switched off before any discovery command goes out.
        TimerSetDelay.Enabled = False

        mysystem = MachinesOnSystem.Item(sMachineSelected)

        ' The button caption decides the branch: if it matches language entry 112, discovery
        ' starts; any other caption sends only command 87 with payload "0000".
        If FormMainClass.bttDiscovery.Text = FormLanguages.DataGridLanguages.Item(stconfig.ilanguage, 112).Value Then
            ' When scope_on is set, command 89 with "0000" is sent as a separate sequence before
            ' command 13.
            If scope_on Then
                stcmd_serialport.scmd_machine(89).sdata_tx = "0000"
                Call SendSequenceToSystem(mysystem.oKey, cmd_list3, True)
            End If
            stcmd_serialport.scmd_machine(87).sdata_tx = "0000"
            ' Command 13 gets both its expected reply "!O3F" and its payload "0001" before the
            ' sequence is sent.
            stcmd_serialport.scmd_machine(13).scmd_rx = "!O3F"
            stcmd_serialport.scmd_machine(13).sdata_tx = "0001"
            Call SendSequenceToSystem(mysystem.oKey, cmd_list, True)
        Else
            stcmd_serialport.scmd_machine(87).sdata_tx = "0000"
            Call SendSequenceToSystem(mysystem.oKey, cmd_list2, True)
        End If
    End Sub

    Public Sub SendMultiplierVAC(ByVal iThreshold As Integer)
        Dim cmd_list() As Integer = {128}
        Dim mysystem As MachinesOnSystem_type
        Dim sReg As String
        mysystem = MachinesOnSystem.Item(sMachineSelected)

        ' Hex adds no padding, so sReg is four characters only for thresholds 0 to 15. For
        ' example, 5 gives "0555", but 16 gives "0101010".
        sReg = "0" & Hex(iThreshold) & Hex(iThreshold) & Hex(iThreshold)

        ' The payload sent with command 128 is "00190000" followed by sReg.
        stcmd_serialport.scmd_machine(128).sdata_tx = "00190000" & sReg
        Call SendSequenceToSystem(mysystem.oKey, cmd_list, True)

        ' brefresh_combovalue is true only while the three antenna combo texts are set to the
        ' threshold here.
        brefresh_combovalue = True
        FormMainClass.cmbMultThresholdAnt1.Text = iThreshold.ToString
        FormMainClass.cmbMultThresholdAnt2.Text = iThreshold.ToString
        FormMainClass.cmbMultThresholdAnt3.Text = iThreshold.ToString
        brefresh_combovalue = False
    End Sub

    Public Sub AccessSystem(ByVal sSerial As String)
        ' The entry is fetched before the ContainsKey test, so an unknown serial leads to no
        ' channel being opened and no read.
        Dim mysystem As MachinesOnSystem_type = MachinesOnSystem.Item(sSerial)
        If MachinesOnSystem.ContainsKey(sSerial) Then
            ' acces_machine runs only if opening the channel with this serial and the arguments 3,
            ' True, True returns True.
            If bOpenChanelAndEntryPass(mysystem.sSerial, 3, True, True) Then
                Call acces_machine(mysystem.oKey)
            End If
        End If
    End Sub
    Public Function bOpenChannelNotInTreeView(ByVal okey As Object, ByVal sSerie As String) As Boolean
        Dim sDataRx As String
        Dim i As Integer
        Dim bFind As Boolean

        ' Timer_ms serves as a 3 second timeout for each attempt. TimerScan and Timer_1seg stay
        ' off for the whole search and are switched back on at the end, whether or not the system
        ' answered.
        Timer_ms.Enabled = False
        TimerScan.Enabled = False
        Timer_1seg.Enabled = False
        ' There are up to four attempts. Each one broadcasts "!CC" and then "!OC" plus the serial
        ' to every channel.
        For i = 0 To 3
            SendData("!CC" & Chr(13) & Chr(10))
            SendData("!OC" & sSerie & Chr(13) & Chr(10))
            sDataRx = ""
            bFind = False
            Timer_ms.Interval = 3000
            Timer_ms.Start()
            Timer_ms.Enabled = True
            ' The wait ends when a read contains "!A00" plus the serial, or when Timer_ms is no
            ' longer enabled.
            While Timer_ms.Enabled
                ' DoEvents keeps UI messages and timer ticks flowing during this busy wait.
                System.Windows.Forms.Application.DoEvents()
                ' ReadData clears sDataRx on each call, so the match must appear within a single
                ' read. okey is replaced by the key of the channel that produced the data, and
                ' that key is what gets stored.
                okey = ReadData(sDataRx)
                If InStr(sDataRx, "!A00" & sSerie) > 0 Then
                    bFind = True
                    Exit While
                End If
            End While
            If bFind Then
                Exit For
            End If
        Next
        If bFind Then
            sMachineSelected = sSerie

            UpdateTreview(okey, sSerie, "", 59)

            ' The existing entry is discarded. The stored value carries only the serial, an empty
            ' ID and the answering channel's key.
            Dim mysystem As MachinesOnSystem_type = MachinesOnSystem.Item(sSerie)
            mysystem = Nothing
            mysystem.sSerial = sSerie
            mysystem.sID = ""
            mysystem.oKey = okey

            If MachinesOnSystem.Contains(sSerie) Then 'If exists the key, update the value
                MachinesOnSystem.Item(sSerie) = mysystem
            Else
                MachinesOnSystem.Add(sSerie, mysystem) 'If not, add to the hashtable
            End If
        End If
        TimerScan.Enabled = True
        Timer_1seg.Enabled = True
        Return bFind
    End Function
    Public Sub RefreshParameters()
        Dim mysystem As MachinesOnSystem_type
        mysystem = MachinesOnSystem.Item(sMachineSelected)

        ' Re-reads the selected system through its stored channel key.
        Call acces_machine(mysystem.oKey)
    End Sub

    Public Sub SaveParameters(Optional ByVal sSerial As String = "")
        ' An empty argument means the currently selected machine.
        If sSerial = "" Then
            sSerial = sMachineSelected
        End If

        Dim cmd_list() As Integer = {76}
        Dim cmd_list2() As Integer = {72, 73, 74}
        Dim mysystem As MachinesOnSystem_type
        mysystem = MachinesOnSystem.Item(sSerial)
        ' Models 0 to 2 save with the single command 76. Every other model uses commands 72, 73
        ' and 74 in that order, all with empty payloads.
        If mysystem.InfoVersion.iModel = 0 Or mysystem.InfoVersion.iModel = 1 Or mysystem.InfoVersion.iModel = 2 Then
            stcmd_serialport.scmd_machine(76).sdata_tx = ""
            Call SendSequenceToSystem(mysystem.oKey, cmd_list, True)
        Else
            stcmd_serialport.scmd_machine(72).sdata_tx = ""
            stcmd_serialport.scmd_machine(73).sdata_tx = ""
            stcmd_serialport.scmd_machine(74).sdata_tx = ""
            Call SendSequenceToSystem(mysystem.oKey, cmd_list2, True)
        End If
        ' Clearing the flag stops CheckSaveParameters from prompting for data that has just been
        ' saved.
        bSaveData = False
    End Sub

    Public Sub ResetParameters()
        Dim cmd_list() As Integer = {46, 45}
        Dim cmd_list2() As Integer = {46}
        Dim cmd_list3() As Integer = {104, 103, 102}
        Dim mysystem As MachinesOnSystem_type
        Dim bold As Boolean

        ' The master checkbox is read once, before any command is sent, and that value steers the
        ' later waiting and reconnect logic.
        bold = FormMainClass.chkMaster.Checked

        mysystem = MachinesOnSystem.Item(sMachineSelected)
        ' Models 0 and 1 send 46 then 45, and model 2 sends only 46. All other models send 104,
        ' 103 and 102 with payloads "0003", "0002" and "0001".
        If mysystem.InfoVersion.iModel = 0 Or mysystem.InfoVersion.iModel = 1 Then
            stcmd_serialport.scmd_machine(46).sdata_tx = ""
            stcmd_serialport.scmd_machine(45).sdata_tx = ""
            Call SendSequenceToSystem(mysystem.oKey, cmd_list, True)
        ElseIf mysystem.InfoVersion.iModel = 2 Then
            stcmd_serialport.scmd_machine(46).sdata_tx = ""
            Call SendSequenceToSystem(mysystem.oKey, cmd_list2, True)
        Else
            stcmd_serialport.scmd_machine(104).sdata_tx = "0003"
            stcmd_serialport.scmd_machine(103).sdata_tx = "0002"
            stcmd_serialport.scmd_machine(102).sdata_tx = "0001"
            ' The reply slot of command 102 is emptied first, so a non-empty value after the
            ' sequence shows that a reply arrived.
            stcmd_serialport.scmd_machine(102).sdata_rx = ""
            Call SendSequenceToSystem(mysystem.oKey, cmd_list3, True)

            ' For a non-master system, the UI thread shows a notice, disables the main tabs and
            ' blocks for 5 seconds.
            If Not bold Then
                MessageBox.Show("Synchronization is currently running. Please wait 5 seconds to refresh parameters.", "Reset System", MessageBoxButtons.OK, MessageBoxIcon.Information)
                FormMainClass.TabControlMain.Enabled = False
                Call Thread.Sleep(5000)
            End If

            ' AndAlso skips the reconnect call unless the left side is true. The method exits only
            ' when a reconnect was needed and failed. Example: master with a reply in slot 102
            ' gives False on the left, so there is no reconnect and the code goes straight to
            ' acces_machine.
            If (stcmd_serialport.scmd_machine(102).sdata_rx = "" Or (Not bold)) AndAlso (Not bOpenChanelAndEntryPass(mysystem.sSerial, 3, True, True)) Then
                Exit Sub
            End If
        End If
        ' After the read-back, bSaveData is set, so a later close asks whether to save the reset
        ' values.
        Call acces_machine(mysystem.oKey)
        bSaveData = True
    End Sub

    Public Sub CloseSystem(ByVal sSerial As String)
        ' The save prompt runs before the channel is closed, while SaveParameters can still reach
        ' the system.
        Call CheckSaveParameters()

        FormMainClass.TabControlMain.Enabled = False

        Dim mysystem As MachinesOnSystem_type = MachinesOnSystem.Item(sSerial)
        ' Only the channel of the given serial receives "!CC", and the key comes from
        ' MachinesOnSystem.
        Call SendData(mysystem.oKey, "!CC" & Chr(13) & Chr(10))

        Call Reset_Controls()
        Call Reset_Variables()
    End Sub
    Public Sub SetConnection(ByVal bconnection_status As Integer)

        ' Links are closed before bStatusConnection changes, so close_connections still sees the
        ' old status.
        If bconnection_status = StatusConection.DISCONNECTED Then
            Call close_connections()
        End If

        bStatusConnection = bconnection_status

        Call Reset_Variables()
        Call Reset_Controls()

        UpdateControlsForVersion()

        ' Both 1 and 2 count as connected, but the status text and the TimerAnswerCmd interval are
        ' set only for 2.
        If bconnection_status = 2 Or bconnection_status = 1 Then   'connect
            FormMainClass.MenuConnect.Enabled = False

            Call ResetTimers(True)

            If bconnection_status = 2 Then
                If stconfig.icommunication_type = 0 Then
                    FormMainClass.StatusLabelComText.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 53).Value & ". "
                    FormMainClass.StatusLabelComText.Text = FormMainClass.StatusLabelComText.Text & FormSettingsClass.cmbComm.Text & ": 19200baud"

                    ' Serial and modem links get a 1000 ms answer interval, while the TCP types
                    ' further down get 3000 ms.
                    TimerAnswerCmd.Interval = 1000

                ElseIf stconfig.icommunication_type = 1 Then
                    FormMainClass.StatusLabelComText.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 53).Value & ". "
                    FormMainClass.StatusLabelComText.Text = FormMainClass.StatusLabelComText.Text & FormSettingsClass.cmbCommModem.Text & ": 19200baud"

                    TimerAnswerCmd.Interval = 1000

                ElseIf stconfig.icommunication_type = 2 Or stconfig.icommunication_type = 3 Then
                    FormMainClass.StatusLabelComText.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 53).Value & ". "
                    ' Only type 2 puts the IP address in the status text; type 3 shows just the
                    ' port.
                    If stconfig.icommunication_type = 2 Then
                        'Ip
                        FormMainClass.StatusLabelComText.Text = FormMainClass.StatusLabelComText.Text & FormSettingsClass.txtIP.Text & " "
                    End If

                    'ip_port
                    FormMainClass.StatusLabelComText.Text = FormMainClass.StatusLabelComText.Text & FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 11).Value
                    FormMainClass.StatusLabelComText.Text = FormMainClass.StatusLabelComText.Text & ": " & FormSettingsClass.txtIP_PORT.Text

                    TimerAnswerCmd.Interval = 3000
                End If
            End If

            FormMainClass.StatusLabelCom.Image = My.Resources.ConnectSmall

            FormMainClass.TabControlID.Enabled = True
            FormMainClass.TabControlMain.Enabled = False
            FormMainClass.MenuConnect.Enabled = False
            FormMainClass.MenuConnect.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 53).Value
            FormMainClass.MenuDisconnect.Enabled = True

        ElseIf bconnection_status = StatusConection.DISCONNECTED Then     'disconnect
            Call ResetTimers(False)

            FormMainClass.StatusLabelComText.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 55).Value
            FormMainClass.StatusLabelCom.Image = My.Resources.DisconnectSmall

            FormMainClass.TabControlMain.Enabled = False
            FormMainClass.TabControlID.Enabled = False
            FormMainClass.MenuConnect.Enabled = True
            FormMainClass.MenuConnect.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 52).Value
            FormMainClass.MenuDisconnect.Enabled = False

            FormMainClass.pnlSearchSystems.Visible = False

            FormMainClass.TxtChannelsID.Text = ""
            FormMainClass.TxtChannelsSN.Text = ""

            FormMainClass.TabControlMain.SelectedIndex = 0
        End If

    End Sub

    Public Sub close_connections()
        Dim cmd_async() As Integer = {105, 106, 108}
        Dim myPhysicalLayer As New InfoPhysicalLayer
        Dim sCommand As String
        Dim i As Integer
        Dim j As Integer
        Dim key As Object
        Dim keysarray() As Object
        ' finished is set before anything else, even when a branch exits early.
        finished = True

        sCommand = ""
        Try
            ' The texts of commands 105, 106 and 108, each ended with CR LF, are sent as one block
            ' before each link is closed. Any exception in the Try is swallowed.
            sCommand = stcmd_serialport.scmd_machine(105).scmd_tx & Chr(13) & Chr(10)
            sCommand = sCommand & stcmd_serialport.scmd_machine(106).scmd_tx & Chr(13) & Chr(10)
            sCommand = sCommand & stcmd_serialport.scmd_machine(108).scmd_tx & Chr(13) & Chr(10)

            If stconfig.icommunication_type = 0 Or stconfig.icommunication_type = 1 Then
                SendData(0, sCommand)
                ' The serial port lives in the entry under key 0. The entry is read out, the port
                ' is closed, and the entry is stored back.
                myPhysicalLayer = PhysicalLayerData.Item(0)
                myPhysicalLayer.SerialPort1.Close()
                PhysicalLayerData.Item(0) = myPhysicalLayer

            ElseIf stconfig.icommunication_type = 2 Then
                TCPIP_Conn_Responded = True 'for connect as client
                bConnectingClient = False
                myPhysicalLayer = PhysicalLayerData.Item(0)
                ' With no client socket there is nothing to close, so the method returns without
                ' the command block being sent.
                If myPhysicalLayer.SocketClient Is Nothing Then
                    Exit Sub
                End If
                If myPhysicalLayer.SocketClient.Connected Then
                    SendData(0, sCommand)
                    myPhysicalLayer = PhysicalLayerData.Item(0)
                    myPhysicalLayer.sStrmCliente.Close()
                    myPhysicalLayer.SocketClient.Close()
                    PhysicalLayerData.Item(0) = myPhysicalLayer
                End If

            ElseIf stconfig.icommunication_type = 3 Then 'in this case will close all the machines connected to the system
                TCPIP_Conn_Responded = True 'for connect as client
                Try
                    If TCPIP_ListenerStarted Then
                        TCPIP_Listener.Stop()
                    End If
                Catch ex As Exception
                End Try
                TCPIP_ListenerStarted = False

                TimerSystemFound.Enabled = False

                ' Keys are copied first because the loop writes PhysicalLayerData.Item while
                ' walking them, and changing a Hashtable during a For Each over its Keys throws.
                ' With no entries, the array is empty and the loop does nothing.
                ReDim keysarray(PhysicalLayerData.Keys.Count - 1)
                j = 0
                For Each key In PhysicalLayerData.Keys
                    keysarray(j) = key
                    j = j + 1
                Next
                For i = 0 To keysarray.Length - 1
                    myPhysicalLayer = PhysicalLayerData.Item(keysarray(i))
                    ' Only connected sockets receive the close block. Each one's stream and socket
                    ' are closed, and the entry is stored back.
                    If myPhysicalLayer.SocketClient.Connected Then
                        SendData(keysarray(i), sCommand)

                        myPhysicalLayer.sStrmCliente.Close()
                        myPhysicalLayer.SocketClient.Close()
                        PhysicalLayerData.Item(keysarray(i)) = myPhysicalLayer
                    End If
                Next
            End If

        Catch ex As Exception
        End Try

    End Sub

    'This sub sends the command to every channel
    Public Sub SendData(ByVal sDataTx As String)
        ' On a serial link there is a single port, so one write reaches every channel.
        If stconfig.icommunication_type = 0 Or stconfig.icommunication_type = 1 Then
            WriteSerialPort(sDataTx)
            Exit Sub
        End If

        Dim i As Integer
        Dim keysarray() As Object
        Dim key As Object
        ' The key snapshot lets each channel get the same text through the keyed overload.
        ReDim keysarray(PhysicalLayerData.Keys.Count - 1)
        Dim j As Integer = 0
        For Each key In PhysicalLayerData.Keys
            keysarray(j) = key
            j = j + 1
        Next

        Dim myPhysicalLayer As New InfoPhysicalLayer
        For i = 0 To keysarray.Length - 1
            myPhysicalLayer = PhysicalLayerData.Item(keysarray(i))
            SendData(keysarray(i), sDataTx)
        Next
    End Sub

    'Send command. In case of serialport the command will be send to the Com Port. In case of TCPIP/USB, the key is the associated ID
    Public Sub SendData(ByVal oKey As Object, ByVal sDataTx As String)
        ' On serial links the key is ignored; otherwise it selects the socket to write to.
        If stconfig.icommunication_type = 0 Or stconfig.icommunication_type = 1 Then
            WriteSerialPort(sDataTx)
        Else
            WriteSocket(oKey, sDataTx)
        End If
    End Sub

    'This function returns the key associated. If no channel responds returns an empty object
    Public Function ReadData(ByRef sDataRx As String) As Object
        Dim ret As New Object
        Dim i As Integer
        Dim keysarray() As Object
        Dim key As Object
        ' The keys are snapshotted before each channel is polled through the keyed String
        ' overload.
        ReDim keysarray(PhysicalLayerData.Keys.Count - 1)
        Dim j As Integer = 0
        For Each key In PhysicalLayerData.Keys
            keysarray(j) = key
            j = j + 1
        Next

        Dim myPhysicalLayer As New InfoPhysicalLayer
        Dim sRead As String
        ' If several channels produce data, the last one wins; a channel with nothing to read
        ' keeps what an earlier one gave. When none does, the plain Object created above is returned.
        sDataRx = ""
        For i = 0 To keysarray.Length - 1
            myPhysicalLayer = PhysicalLayerData.Item(keysarray(i))
            sRead = ReadData(keysarray(i))
            If sRead <> "" Then
                sDataRx = sRead
                ret = keysarray(i)
            End If
        Next

        Return ret
    End Function

    Public Function ReadData(ByVal oKey As Object) As String
        Dim sDataRx_temp As String = ""

        ' Serial links read the one port whatever the key is; other types read the socket of that
        ' key.
        If stconfig.icommunication_type = 0 Or stconfig.icommunication_type = 1 Then
            'Input data serial port;
            sDataRx_temp = ReadSerialPort()

        Else
            'TCPIP
            sDataRx_temp = ReadSocket(oKey)
        End If

        Return sDataRx_temp
    End Function


    Public Sub SearchMachines()
        Dim i As Integer
        Dim keysarray() As Object
        Dim key As Object

        ' Calls the single-key overload for each channel. That overload does not clear
        ' SystemsFound, so results from all channels add up.
        ReDim keysarray(PhysicalLayerData.Keys.Count - 1)
        Dim j As Integer = 0
        For Each key In PhysicalLayerData.Keys
            keysarray(j) = key
            j = j + 1
        Next
        For i = 0 To keysarray.Length - 1
            SearchMachines(keysarray(i))
        Next
    End Sub

    Public Sub SearchMachines(ByVal oKey As Object, ByVal bPanelWarningVisible As Boolean)
        Dim sDataTx As String

        ' Earlier results are cleared, and the panel and the TimerSystemFound timer follow
        ' bPanelWarningVisible.
        SystemsFound.Clear()

        FormMainClass.pnlSearchSystems.Visible = bPanelWarningVisible
        TimerSystemFound.Enabled = bPanelWarningVisible

        ' The Tag of TimerSystemFound is the elapsed counter; it restarts at 0 and the progress
        ' bar resets to match.
        TimerSystemFound.Tag = 0 'Counter = 0

        FormMainClass.lblNumberSystemsFound.Text = "0"
        FormMainClass.lblSeg.Text = FormMainClass.ProgressBar1.Maximum & "s"

        FormMainClass.ProgressBar1.Value = 0

        ' The receive type and transmit pointer are reset before "!CC", "!ST" and "!ID" go out as
        ' one CR LF separated block.
        stcmd_serialport.icmd_rx_type = 1
        stcmd_serialport.iptr_cmd_tx = 0

        sDataTx = "!CC" & Chr(13) & Chr(10) _
                & "!ST" & Chr(13) & Chr(10) _
                & "!ID" & Chr(13) & Chr(10)

        SendData(oKey, sDataTx)

    End Sub

    Public Sub SearchMachines(ByVal oKey As Object)
        Dim sDataTx As String

        ' Unlike the two-argument overload, this one always enables TimerSystemFound and leaves
        ' the panel and SystemsFound untouched.
        TimerSystemFound.Enabled = True


        TimerSystemFound.Tag = 0 'Counter = 0

        FormMainClass.lblNumberSystemsFound.Text = "0"
        FormMainClass.lblSeg.Text = FormMainClass.ProgressBar1.Maximum & "s"

        FormMainClass.ProgressBar1.Value = 0

        stcmd_serialport.icmd_rx_type = 1
        stcmd_serialport.iptr_cmd_tx = 0

        sDataTx = "!CC" & Chr(13) & Chr(10) _
                & "!ST" & Chr(13) & Chr(10) _
                & "!ID" & Chr(13) & Chr(10)

        SendData(oKey, sDataTx)

    End Sub


    Public Sub SendMachineBZ(Optional ByVal bTimesToSound0 As Boolean = False)
        Dim cmd_list() As Integer = {8}
        Dim cmd_param As Integer
        Dim mysystem As MachinesOnSystem_type
        Dim iFirstTime As Integer
        Dim iOffTime As Integer
        Dim iTimesToSound As Integer
        Dim i As Integer

        cmd_param = 0
        iFirstTime = 0
        iOffTime = 0
        iTimesToSound = 0

        mysystem = MachinesOnSystem.Item(sMachineSelected)
        ' Models 3, 4 and 8 pack more into the word: the first-beep list position plus one times
        ' 1024, and the off-time position plus one times 32. A text not in its list gives IndexOf
        ' -1, which adds 0.
        If mysystem.InfoVersion.iModel = 3 Or mysystem.InfoVersion.iModel = 4 Or mysystem.InfoVersion.iModel = 8 Then

            i = FormMainClass.cmbFirstBeepTimeTagAlarm.Items.IndexOf(FormMainClass.cmbFirstBeepTimeTagAlarm.Text) + 1
            i = i * 1024 'Data_CMD(9) - Data_CMD(12)
            iFirstTime = i
            i = FormMainClass.cmbOffTimeTagAlarm.Items.IndexOf(FormMainClass.cmbOffTimeTagAlarm.Text) + 1
            i = i * 32
            iOffTime = i
        End If
        ' When bTimesToSound0 is True, the count field stays 0.
        If Not bTimesToSound0 Then
            iTimesToSound = CInt(FormMainClass.cmbTimesTagAlarm.Text)
        End If

        ' Example: first-beep position 1, off position 0 and 3 beeps give 2048 + 32 + 3 = 2083,
        ' which is hex 823 and is sent as "0823".
        cmd_param = iFirstTime + iOffTime + iTimesToSound

        ' Right keeps the last four hex digits, so values above FFFF lose their high digits.
        stcmd_serialport.scmd_machine(8).sdata_tx = Right("0000" & Hex(cmd_param), 4)

        SendSequenceToSystem(mysystem.oKey, cmd_list, True)

    End Sub

End Module
