' Timer handlers that drive the communication module. After a command is sent, one handler decides
' whether the reply is good enough or counts as a miss, and after repeated misses it calls
' TimeOutAnswer. Another polls Scan while a link is up or while the TCP server listens, and clears
' the scope graphics on request. A one-shot handler sends a fixed three-command sequence. The
' one-second handler sends periodic queries to the selected machine, chosen by the visible tab,
' unless a busy flag, the machine model or an open view suppresses them. All handlers share
' stcmd_serialport and the MachinesOnSystem entry keyed by sMachineSelected.
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading

Partial Module ModuleCommunication

    Private Sub TimerAnswerCmd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAnswerCmd.Tick

        ' The timer is disabled at once so each arming yields a single check; this handler never
        ' re-enables it.
        TimerAnswerCmd.Enabled = False

        Try

            ' Any failure in this lookup or below, such as an unknown key, is swallowed by the
            ' outer Catch, and the tick then ends without judging the reply.
            Dim MachinesOnSystemData As MachinesOnSystem_type = MachinesOnSystem.Item(sMachineSelected)

            ' In every branch, iready_tx values 2 and 3 lead to the buffer clear and retry
            ' counting below; value 1, or a value left unchanged, does not.
            If stcmd_serialport.icmd_rx_type = 1 Then

                If (stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_OUTSENS Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_OUTACT Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_OUTTC Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_OUTPF Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_OUTTS Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_OUTTB Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_VERSIONSOFT Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_VERSIONHAR Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SYSCTRL_DATE Or _
                    stcmd_serialport.iptr_cmd_tx = COMMAND.CS_ACK_SET_REFERENCIAL_CALIBRATION) Then

                    ' These listed acknowledgements are marked 1, which keeps them out of the
                    ' retry and timeout path.
                    stcmd_serialport.iready_tx = 1

                ElseIf (stcmd_serialport.iptr_cmd_tx = COMMAND.ACK_SYSCTRL_START_SAVING And _
                        MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.computerTuning) Then
                    ' SI PTR_RX = 43

                    If CInt(FormMainClass.lblTxtSoftLevel.Text) <= 519 And CInt(FormMainClass.lblTxtHardLevel.Text) <= 605 Then
                        stcmd_serialport.iready_tx = 1
                    End If

                ElseIf stcmd_serialport.iptr_cmd_tx = COMMAND.ACK_SYSCTRL_ATUOM_SAMPLING Then
                    ' SI PTR_RX = 49

                    If MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.computerTuning Or _
                        MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.ComputerEvaluation Then


                        stcmd_serialport.iready_tx = 1
                    End If

                ElseIf stcmd_serialport.iptr_cmd_tx = 13 Or _
                        stcmd_serialport.iptr_cmd_tx = 88 Then
                    ' SI PTR_RX = 13 O 88 (REVISAR)


                    If MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.computerTuning Or _
                        MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.ComputerEvaluation Then


                        ' Value 3 is treated the same as 2 by the retry block, but it stays
                        ' distinguishable from a plain miss.
                        stcmd_serialport.iready_tx = 3

                    End If

                ElseIf stcmd_serialport.iptr_cmd_tx = COMMAND.ACK_SYSCTRL_SETLEVEL Or _
                        stcmd_serialport.iptr_cmd_tx = COMMAND.ACK_SYSCTRL_SETLEVEL_SEQUENCE Then


                    If MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.computerTuning Or _
                    MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.ComputerEvaluation Then


                        stcmd_serialport.iready_tx = 3

                    End If

                Else

                    ' Any other command received with type 1 counts as a miss.
                    stcmd_serialport.iready_tx = 2

                End If

            ElseIf stcmd_serialport.icmd_rx_type = 0 Then
                ' For type 0, only a pending command index of 0 is marked; otherwise iready_tx
                ' keeps its earlier value.
                If stcmd_serialport.iptr_cmd_tx = 0 Then
                    stcmd_serialport.iready_tx = 2
                End If

            ElseIf stcmd_serialport.icmd_rx_type = 2 Then
                ' RX es Texto

                stcmd_serialport.iready_tx = 2


            End If

            If stcmd_serialport.iready_tx = 2 Or stcmd_serialport.iready_tx = 3 Then

                Try
                    Dim CommLayerData As InfoPhysicalLayer = PhysicalLayerData.Item(MachinesOnSystemData.oKey)
                    ' The entry is copied out, its receive buffer is emptied, and it is stored
                    ' back under the same key. A missing key is ignored by the empty Catch.
                    CommLayerData.sBufferRx = ""
                    PhysicalLayerData.Item(MachinesOnSystemData.oKey) = CommLayerData
                Catch

                End Try

                ' Starting from 0, the first two counted ticks raise the counter to 1 and then 2.
                ' The third resets it to 0 and calls TimeOutAnswer. The counter is not reset here
                ' on a good answer.
                If iPtrMaxTries < 2 Then
                    iPtrMaxTries = iPtrMaxTries + 1
                Else
                    iPtrMaxTries = 0

                    TimeOutAnswer()

                End If


            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TimerScan_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScan.Tick

        ' Scan runs for both serial and TCP connections.
        If bStatusConnection = StatusConection.CONNECTED Or bStatusConnection = StatusConection.CONNECTED_TCP Then
            Scan()
        End If

        ' In TCP server mode with the listener started, a pending connection is accepted before
        ' scanning. If both conditions hold, Scan runs twice in this tick.
        If FormSettingsClass.rbTCPServer.Checked And TCPIP_ListenerStarted Then
            AcceptEntranceConnectionTCP()
            Scan()
        End If

        If bClearGraphics Then
            ClearGraficsAction(FormMainClass.lblRxScope, FormMainClass.lblDeactivatorScope, FormMainClass.lblDiscoverySystem, FormMainClass.Line0ms, FormMainClass.Line5ms, FormMainClass.Line10ms, FormMainClass.Line15ms)
            ' The flag is cleared after the clear so the graphics reset happens once per request.
            bClearGraphics = False
        End If

    End Sub

    Private Sub TimerSetDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSetDelay.Tick

        ' The commands are sent in this order: delay, timers, then sleep.
        Dim SequenceCmd() As Integer = {COMMAND.CS_SET_MITSUBISHI_DELAY, COMMAND.CS_SET_MITSUBISHI_TIMERS, COMMAND.CS_SLEEP}
        Dim DelayData As String

        DelayData = ""
        ' The command-table payloads are filled in before the sequence is sent, and the sleep
        ' entry's expected reply text is replaced as well.
        stcmd_serialport.scmd_machine(COMMAND.CS_SET_MITSUBISHI_DELAY).sdata_tx = DelayData

        DelayData = "0000"
        stcmd_serialport.scmd_machine(COMMAND.CS_SET_MITSUBISHI_TIMERS).sdata_tx = DelayData

        DelayData = "!O3F"
        stcmd_serialport.scmd_machine(COMMAND.CS_SLEEP).scmd_rx = DelayData

        DelayData = "0001"
        stcmd_serialport.scmd_machine(COMMAND.CS_SLEEP).sdata_tx = DelayData

        Dim MachinesOnSystemData As MachinesOnSystem_type = MachinesOnSystem.Item(sMachineSelected)

        SendSequenceToSystem(MachinesOnSystemData.oKey, SequenceCmd, True)

        ' The timer is disabled after sending, so the sequence goes out once per enabling.
        TimerSetDelay.Enabled = False

    End Sub

    Private Sub Timer_1seg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_1seg.Tick

        Dim sCmdTxPassive As String = ""

        ' While sending, reading history or reading configuration, the tick does nothing, so
        ' periodic queries never interleave with those exchanges.
        If bSending = True Then Exit Sub

        If bGettingHistorialData Then Exit Sub
        If bGettingConfiguration Then Exit Sub

        ' During auto-tuning, the tick only refreshes the time label and sends no command.
        If bAutoTunning Then

            Dim sDay As String = Right("00" & Date.Now.Year, 2)
            Dim sMonth As String = Right("00" & Date.Now.Month, 2)
            Dim sYear As String = Right("00" & Date.Now.Day, 2)
            Dim Shour As String = Right("00" & Date.Now.Hour, 2)
            Dim sMinute As String = Right("00" & Date.Now.Minute, 2)
            Dim sSecond As String = Right("00" & Date.Now.Second, 2)

            FormCorridorClass.lblAutotuningTime.Text = sYear & "/" & sMonth & "/" & sDay & " " & Shour & ":" & sMinute & ":" & sSecond

        Else

            If bFormCorridorVisible Then Exit Sub

            Try

                Dim MachinesOnSystemData As MachinesOnSystem_type = MachinesOnSystem.Item(sMachineSelected)

                ' These three models get no periodic polling.
                If MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.computerTuning Or _
                MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.ComputerEvaluation Or _
                    MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.computerProgrammer Then
                    Exit Sub
                End If



                ' No query is sent while main tab 2 shows its second visualization tab, or while
                ' scope or discovery is active.
                If FormMainClass.TabControlMain.SelectedIndex = 2 And FormMainClass.TabControlRxVisualization.SelectedIndex = 1 Then
                    Exit Sub
                End If

                If scope_on Or discovery_on Then
                    Exit Sub
                End If

                Dim iCmd() As Integer

                If (FormMainClass.TabControlMain.SelectedIndex = 0) Then 'Si está en la pestaña de tarjeta

                    ' While either picker has focus, nothing is sent for this tick.
                    If FormMainClass.pickerTime.Focused Or FormMainClass.pickerDate.Focused Then
                        Exit Sub
                    Else

                        iCmd = {COMMAND.CS_Get_REFERENCIAL_CALIBRATED, COMMAND.CS_GET_REFERENCIAL_CALIBRATED_TEMPERATURES}
                        SendSequenceToSystem(MachinesOnSystemData.oKey, iCmd, False)

                        ' And binds tighter than Or, so this means T1 or T2 at version 17 or
                        ' above, or any EEPROMReprogrammer. A T2 at version 16 is skipped; an
                        ' EEPROMReprogrammer at version 3 is queried.
                        If (MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.ComputerTuningT1 Or _
                             MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.ComputerTuningT2) And _
                             MachinesOnSystemData.InfoVersion.iVersion >= 17 Or _
                             MachinesOnSystemData.InfoVersion.iModel = enumModelVersion.EEPROMReprogrammer Then

                            iCmd = {COMMAND.CS_GET_RFI_FRAMEWORK}
                            SendSequenceToSystem(MachinesOnSystemData.oKey, iCmd, False)

                        End If


                    End If

                ElseIf (FormMainClass.TabControlMain.SelectedIndex = 1) Or _
                   (FormMainClass.TabControlMain.SelectedIndex = 2) Then

                    'Empty command just to send cariage return and line feed
                    sCmdTxPassive = stcmd_serialport.scmd_machine(COMMAND.CS_NULL).scmd_tx & vbCrLf

                    ' Tabs 1 and 2 send only the null command's text plus CR LF, directly and not
                    ' as a sequence.
                    SendData(MachinesOnSystemData.oKey, sCmdTxPassive)


                ElseIf (FormMainClass.TabControlMain.SelectedIndex = 3) Then

                    ' On tab 3, machines below version 17 get no query.
                    If MachinesOnSystemData.InfoVersion.iVersion >= 17 Then

                        iCmd = {COMMAND.CS_GET_REFERENCIAL_CALIBRATED_TEMPERATURES, COMMAND.CS_GET_RFI_FRAMEWORK}
                        SendSequenceToSystem(MachinesOnSystemData.oKey, iCmd, False)
                    End If

                End If


            Catch ex As Exception

            End Try

        End If

    End Sub


    Private Sub Timer_ms_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_ms.Tick
        ' This timer only disables itself on its first tick.
        Timer_ms.Enabled = False
    End Sub

End Module
