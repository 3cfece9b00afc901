' Polls every device kept in PhysicalLayerData, appends what each returns to that device's receive
' buffer and hands any non-empty buffer to HandlerDataReceived, while ClearBufferRx empties the
' buffers before reading the sockets again. SendSequenceToSystem sends a list of command indexes
' to one device. Its progress is driven by the shared stcmd_serialport.iready_tx state: 1 sends
' the next command, 0 waits for a reply, 2 resends the previous one, 3 restarts the list and 4
' aborts with failure. Application.DoEvents lets timers and other events change that state while
' the loop runs. CheckSumOK validates a received frame, and UpdatePeopleCounter and UpdateTime
' decode fixed-position fields of a frame into form controls. UpdateTime can also push the PC
' clock back to the selected machine through SendSequenceToSystem.
Partial Module ModuleCommunication
    Public WithEvents TimerSetDelay As New Timer
    Public WithEvents Timer_ms As New Timer
    Public WithEvents TimerSystemFound As New Timer
    Public WithEvents TimerAnswerCmd As New Timer
    Public WithEvents TimerScan As New Timer
    Public WithEvents Timer_1seg As New Timer

    Const MAX_TRIES = 2
    ''' <summary>
    ''' Reset to zero at the start of each SendSequenceToSystem call and whenever the send state is
    ''' 1.
    ''' </summary>
    Dim iPtrMaxTries As Integer = 0
    Dim TCPIP_Conn_Responded As Boolean
    Dim TCPIP_Listener As System.Net.Sockets.TcpListener
    Dim TCPIP_ListenerStarted As Boolean
    Dim bConnectingClient As Boolean


    ''' <summary>
    ''' Maps each physical device key to its InfoPhysicalLayer. Entries are read out, changed and
    ''' written back under the same key.
    ''' </summary>
    Dim PhysicalLayerData As New Hashtable

    Sub ClearBufferRx()
        Dim i As Integer
        Dim key As Object
        ' The keys are copied to an array first because the loop below assigns to the Hashtable,
        ' and changing a Hashtable while enumerating its Keys throws. With no devices the array is
        ' empty and neither loop runs.
        Dim key_vec(PhysicalLayerData.Keys.Count - 1) As Object
        i = 0
        For Each key In PhysicalLayerData.Keys
            'key es el key del elemento físico para poder acceder a la hashtable
            key_vec(i) = key
            i = i + 1
        Next

        'Lee los datos de todos los dispositivos físicos.
        For i = 0 To key_vec.Length - 1
            ' An exception from one device ends only its own step, so the devices after it are
            ' still cleared and read on this call.
            Try
                Dim infoPhysicalLayer_i As InfoPhysicalLayer = PhysicalLayerData(key_vec(i))
                ' The buffer is emptied before ReadSocket, so data already received is discarded
                ' rather than handled.
                infoPhysicalLayer_i.sBufferRx = ""
                PhysicalLayerData(key_vec(i)) = infoPhysicalLayer_i
                ReadSocket(key_vec(i))
            Catch ex As Exception

            End Try
        Next
    End Sub

    Sub Scan()
        Dim i As Integer
        Dim key As Object
        ' The keys are copied for the same reason as in ClearBufferRx: entries are written back
        ' while looping.
        Dim key_vec(PhysicalLayerData.Keys.Count - 1) As Object
        Dim sDatoLeido As String

        i = 0
        For Each key In PhysicalLayerData.Keys
            'key es el key del elemento físico para poder acceder a la hashtable
            key_vec(i) = key
            i = i + 1
        Next

        'Lee los datos de todos los dispositivos físicos.
        For i = 0 To key_vec.Length - 1
            ' An exception from one device ends only its own step; the devices after it are still read.
            Try
                Dim infoPhysicalLayer_i As InfoPhysicalLayer = PhysicalLayerData(key_vec(i))
                ' New data is appended rather than replacing the buffer, so a frame that arrives
                ' in pieces builds up across scans.
                sDatoLeido = ReadData(key_vec(i))
                infoPhysicalLayer_i.sBufferRx = infoPhysicalLayer_i.sBufferRx + sDatoLeido
                PhysicalLayerData(key_vec(i)) = infoPhysicalLayer_i
                ' The raw text is echoed to the keyboard box only while Timer_1seg is off,
                ' something was read and the current command index is not 128.
                If Timer_1seg.Enabled = False And sDatoLeido <> "" Then
                    If stcmd_serialport.iptr_cmd_tx <> 128 Then
                        FormKeyboardClass.TextBoxKeyboard.AppendText(sDatoLeido)
                        FormKeyboardClass.TextBoxKeyboard.ScrollToCaret()
                    End If
                End If

                ' The handler runs whenever the buffer holds anything, not only when new data
                ' arrived, so leftover text is offered again on each scan.
                If infoPhysicalLayer_i.sBufferRx.Length > 0 Then
                    HandlerDataReceived(key_vec(i))
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' iwords_expected is the frame length. The last four characters are a hex checksum, and
    ''' characters 5 to length-4 are summed and masked to 15 bits. For example, with length 16 the
    ''' checksum is in characters 13-16 and the data in 5-12. The result is False on any mismatch or
    ''' parse error.
    ''' </summary>
    Function CheckSumOK(ByVal sTramaRx As String, ByVal iwords_expected As Integer) As Boolean
        Dim j As Integer
        Dim ichksum As Integer
        Dim ichksumans As Integer

        CheckSumOK = False

        'Check sum
        ichksum = 0

        Try
            ' A length below 4 gives Mid a start below 1, which throws, so the function returns
            ' False here.
            ichksumans = Val("&H" & Mid(sTramaRx, iwords_expected - 3, 4))
            ' The received value is masked too, so its top bit is ignored in the comparison.
            ichksumans = ichksumans And &H7FFF
        Catch EX As Exception
            Exit Function
        End Try

        Try
            ' Frames containing "!X" are summed character by character using character codes. All
            ' other frames are summed as 4-digit hex words, so with length 16 only the words at 5
            ' and 9 are added.
            If InStr(sTramaRx, "!X") > 0 Then
                For j = 5 To iwords_expected - 4
                    ichksum = ichksum + Asc(Mid(sTramaRx, j, 1))
                    ' The mask keeps 15 bits, so &H7FFF + 2 wraps to &H0001.
                    ichksum = ichksum And &H7FFF
                Next
            Else
                For j = 5 To iwords_expected - 4 Step 4
                    ichksum = ichksum + Val("&H" & Mid(sTramaRx, j, 4))
                    ichksum = ichksum And &H7FFF
                Next
            End If

        Catch EX As Exception
            Exit Function
        End Try

        'Exit if message wasn'f well received
        If ichksumans <> ichksum Then
            Exit Function
        End If

        CheckSumOK = True
    End Function

    Public Function SendSequenceToSystem(ByVal oKey As Object, ByVal icmd_squence() As Integer, Optional ByVal bProgresBarVisible As Boolean = True) As Boolean
        Dim iIndex As Integer
        Dim sTx As String = ""
        Dim infoPhysicalLayer As InfoPhysicalLayer
        Try
            iPtrMaxTries = 0
            'Show Message Processing
            finished = False
            FormMainClass.ProgressBarMain.Value = 0
            bSending = True

            ' Starting in state 1 makes the inner loop send the first command right away.
            stcmd_serialport.iready_tx = 1

            While finished = False
                ' This is where the method yields. While iready_tx is 0 the outer loop spins here,
                ' letting timer ticks and other events move the state on.
                Application.DoEvents()

                If bStatusConnection = StatusConection.DISCONNECTED Then
                    Exit While
                End If

                'Timeout en espera de respuesta, continua siguiente comando
                If finished = True Then
                    Exit While
                End If

                infoPhysicalLayer = PhysicalLayerData(oKey)
                'Proceso de la maquina de estados dentro de comms
                While stcmd_serialport.iready_tx <> 0
                    'Sale si hay error o finalizada trasmision
                    If bStatusConnection = StatusConection.DISCONNECTED Or stcmd_serialport.iready_tx = 4 Or finished = True Then
                        stcmd_serialport.iready_tx = 4
                        finished = True
                        Exit While
                    End If

                    ' iIndex already points past the last command sent, so state 2 steps it back
                    ' and the same command goes out again. For example, after index 2 is sent
                    ' iIndex is 3, state 2 makes it 2 and that command is repeated.
                    If stcmd_serialport.iready_tx = 2 And iIndex > 0 Then
                        iIndex = iIndex - 1
                    ElseIf stcmd_serialport.iready_tx = 3 Then
                        iIndex = 0
                    ElseIf stcmd_serialport.iready_tx = 1 Then
                        iPtrMaxTries = 0
                    End If

                    'No hay comandos a transmitir, termina
                    If iIndex >= icmd_squence.Length Then
                        finished = True
                        Exit While
                    End If

                    ' The reply timer is stopped before each send and restarted below only for
                    ' commands that wait for an answer.
                    TimerAnswerCmd.Enabled = False
                    TimerScan.Enabled = True


                    'Procesa los comandos de la secuencia
                    stcmd_serialport.iptr_cmd_tx = icmd_squence(iIndex)

                    ' Receive types 1 and 2 take the command text from the machine table, and type
                    ' 0 takes it from the modem table.
                    If (stcmd_serialport.icmd_rx_type = 1) Or (stcmd_serialport.icmd_rx_type = 2) Then
                        sTx = stcmd_serialport.scmd_machine(stcmd_serialport.iptr_cmd_tx).scmd_tx & stcmd_serialport.scmd_machine(stcmd_serialport.iptr_cmd_tx).sdata_tx
                    ElseIf (stcmd_serialport.icmd_rx_type = 0) Then
                        sTx = stcmd_serialport.scmd_modem(stcmd_serialport.iptr_cmd_tx).scmd_tx & stcmd_serialport.scmd_modem(stcmd_serialport.iptr_cmd_tx).sdata_tx
                    End If

                    ' Every command is terminated with CR LF.
                    sTx = sTx & Chr(13) & Chr(10)
                    SendData(oKey, sTx)

                    'ESPERAR RESPUESTA

                    If stcmd_serialport.iptr_cmd_tx <> 108 And stcmd_serialport.iptr_cmd_tx <> 107 And
                        stcmd_serialport.iptr_cmd_tx <> 132 And stcmd_serialport.iptr_cmd_tx <> 105 And
                        stcmd_serialport.iptr_cmd_tx <> 106 Then
                        stcmd_serialport.iready_tx = 0
                        TimerAnswerCmd.Enabled = True
                        TimerAnswerCmd.Start()
                    Else
                        stcmd_serialport.iready_tx = 1
                    End If

                    iIndex = iIndex + 1
                    'Actualiza el % de progreso
                    If bProgresBarVisible Then
                        ' The percentage is commands sent over the list length. For example, 2 of
                        ' 3 sent gives 66.67, which is rounded to 67 when stored in the progress
                        ' bar.
                        FormMainClass.ProgressBarMain.Value = Val(((iIndex * 100) / icmd_squence.Length))
                    End If
                End While
            End While
        Catch ex As Exception
            ' Any exception is treated as a failed send.
            stcmd_serialport.iready_tx = 4
            finished = True
        End Try

        TimerAnswerCmd.Enabled = False
        bSending = False

        Try
            FormMainClass.ProgressBarMain.Value = 0
        Catch ex As Exception

        End Try

        ' A disconnect caught by the outer check leaves iready_tx unchanged, so the result then
        ' depends on the last state.
        SendSequenceToSystem = True

        'Hubo exito al enviar el mensaje?
        If stcmd_serialport.iready_tx = 4 Then
            SendSequenceToSystem = False
        End If
    End Function


    ''' <summary>
    ''' Fields are 4 hex digits each, starting at character 5, and each is shown as an unsigned
    ''' number; for example "00FF" shows 255. Each field has its own Try, so one bad field blanks
    ''' only its label.
    ''' </summary>
    Sub UpdatePeopleCounter(ByVal InfoMachineActual As MachinesOnSystem_type, ByVal strama As String)
        Try
            FormMainClass.lblTxtAlarmsHourAnt1.Text = CUInt(CUShort(("&H" & Mid(strama, 5, 4))))
        Catch ex As Exception
            FormMainClass.lblTxtAlarmsHourAnt1.Text = ""
        End Try
        Try
            FormMainClass.lblTxtAlarmsHourAnt2.Text = CUInt(CUShort(("&H" & Mid(strama, 9, 4))))
        Catch ex As Exception
            FormMainClass.lblTxtAlarmsHourAnt2.Text = ""
        End Try
        Try
            FormMainClass.lblTxtAlarmsHourAnt3.Text = CUInt(CUShort(("&H" & Mid(strama, 13, 4))))
        Catch ex As Exception
            FormMainClass.lblTxtAlarmsHourAnt3.Text = ""
        End Try
        Try
            FormMainClass.lblTxtAlarmsDayAnt1.Text = CUInt(CUShort(("&H" & Mid(strama, 17, 4))))
        Catch ex As Exception
            FormMainClass.lblTxtAlarmsDayAnt1.Text = ""
        End Try
        Try
            FormMainClass.lblTxtAlarmsDayAnt2.Text = CUInt(CUShort(("&H" & Mid(strama, 21, 4))))
        Catch ex As Exception
            FormMainClass.lblTxtAlarmsDayAnt2.Text = ""
        End Try
        Try
            FormMainClass.lblTxtAlarmsDayAnt3.Text = CUInt(CUShort(("&H" & Mid(strama, 25, 4))))
        Catch ex As Exception
            FormMainClass.lblTxtAlarmsDayAnt3.Text = ""
        End Try
        ' The four hour in/out counters at characters 33-48 are read only for model 4 above
        ' version 17, or for model 8.
        If (InfoMachineActual.InfoVersion.iModel = 4 And InfoMachineActual.InfoVersion.iVersion > 17) Or (InfoMachineActual.InfoVersion.iModel = 8) Then
            Try
                FormMainClass.lblTxtInsHoursCounter1.Text = CUInt(CUShort(("&H" & Mid(strama, 33, 4))))
            Catch ex As Exception
                FormMainClass.lblTxtInsHoursCounter1.Text = ""
            End Try
            Try
                FormMainClass.lblTxtOutsHoursCounter1.Text = CUInt(CUShort(("&H" & Mid(strama, 37, 4))))
            Catch ex As Exception
                FormMainClass.lblTxtOutsHoursCounter1.Text = ""
            End Try
            Try
                FormMainClass.lblTxtInsHoursCounter2.Text = CUInt(CUShort(("&H" & Mid(strama, 41, 4))))
            Catch ex As Exception
                FormMainClass.lblTxtInsHoursCounter2.Text = ""
            End Try
            Try
                FormMainClass.lblTxtOutsHoursCounter2.Text = CUInt(CUShort(("&H" & Mid(strama, 45, 4))))
            Catch ex As Exception
                FormMainClass.lblTxtOutsHoursCounter2.Text = ""
            End Try
        End If

        ' This 2-digit hex field at character 49 is read only for models 3 and 4 from version 144,
        ' or for model 8.
        If ((InfoMachineActual.InfoVersion.iModel = 3 Or InfoMachineActual.InfoVersion.iModel = 4) And InfoMachineActual.InfoVersion.iVersion >= 144) Or (InfoMachineActual.InfoVersion.iModel = 8) Then
            Try
                FormMainClass.lblTxtTotalHourNearTagAlarms.Text = CUInt(CUShort(("&H" & Mid(strama, 49, 2))))
            Catch ex As Exception
                FormMainClass.lblTxtTotalHourNearTagAlarms.Text = ""
            End Try
        End If
    End Sub

    Sub UpdateTime(ByVal strama As String)
        Dim iAno, iMes, iDia, iHora, iMinuto, iSegundo As Integer
        Dim diff As Integer
        '    Rutina para comparrar y visualziar el tiempo de los lectores de TAG
        Dim sMensajeError As String

        ' Characters 5-16 hold the device time as decimal YYMMDDhhmmss, and "20" is prefixed to
        ' the year. An impossible value such as month 13 makes New Date throw.
        Try
            iAno = Val("20" & Mid(strama, 5, 2))
            iMes = Val(Mid(strama, 7, 2))
            iDia = Val(Mid(strama, 9, 2))
            iHora = Val(Mid(strama, 11, 2))
            iMinuto = Val(Mid(strama, 13, 2))
            iSegundo = Val(Mid(strama, 15, 2))
            FormMainClass.pickerDate.Value = New Date(iAno, iMes, iDia)
            FormMainClass.pickerTime.Value = New Date(iAno, iMes, iDia, iHora, iMinuto, iSegundo)
        Catch EX As Exception
            ' A parse failure sets bHoraOnTime, which skips the clock comparison below while it
            ' stays True.
            If bHoraOnTime = False Then
                bHoraOnTime = True
                sMensajeError = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 248).Value
            End If
        End Try

        ' The clock is compared only while no prompt has been raised and a serial number is shown.
        If bHoraOnTime = False And FormMainClass.lblTxtSerial.Text <> "" Then
            Dim fechaest As Date
            Dim fechasys As Date
            Dim iResult As Integer
            Dim bState As Boolean
            Try
                fechaest = FormMainClass.pickerTime.Value
                fechasys = Date.Now
                ' The difference is in whole minutes between the device time and the PC time.
                ' Anything beyond 15 minutes either way counts as out of step.
                iResult = DateDiff(DateInterval.Minute, fechaest, fechasys)
                If iResult > 15 Or iResult < -15 Then
                    ' The first three out-of-step readings only increase the counter, and the
                    ' fourth in a row shows the prompt. Any in-step reading resets the counter, so
                    ' only consecutive readings count.
                    If ErrorTimesHora < 3 Then
                        ErrorTimesHora = ErrorTimesHora + 1
                        Exit Sub
                    End If
                    ' Setting bHoraOnTime stops further prompts on later calls.
                    bHoraOnTime = True
                    ErrorTimesHora = 0
                    iAno = Val(Strings.Right(("00" & Date.Now.Year.ToString()), 2))
                    iMes = Val(Strings.Right(("00" & Date.Now.Month.ToString()), 2))
                    iDia = Val(Strings.Right(("00" & Date.Now.Day.ToString()), 2))
                    iHora = Val(Strings.Right(("00" & Date.Now.Hour.ToString()), 2))
                    iMinuto = Val(Strings.Right(("00" & Date.Now.Minute.ToString()), 2))
                    iSegundo = Val(Strings.Right(("00" & Date.Now.Second.ToString()), 2))
                    ' Timer_1seg is paused while the modal message box is open and then restored
                    ' to its earlier state.
                    bState = Timer_1seg.Enabled
                    Timer_1seg.Enabled = False
                    sMensajeError = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 246).Value
                    Dim result As Integer = MsgBox(sMensajeError, MsgBoxStyle.OkCancel, "Warning")
                    If result = vbOK Then
                        Dim cmd_machine_aux As Integer() = New Integer(0) {68}
                        ' Command 68 carries the PC time as two-digit YYMMDDhhmmss, the same
                        ' layout parsed above. Prefixing "00" and keeping the right two characters
                        ' pads single digits; for example, month 3 becomes "03".
                        stcmd_serialport.scmd_machine(68).sdata_tx = Strings.Right(("00" & Date.Now.Year.ToString()), 2) + Strings.Right(("00" & Date.Now.Month.ToString()), 2) + Strings.Right(("00" & Date.Now.Day.ToString()), 2) + Strings.Right(("00" & Date.Now.Hour.ToString()), 2) + Strings.Right(("00" & Date.Now.Minute.ToString()), 2) + Strings.Right(("00" & Date.Now.Second.ToString()), 2)
                        Dim infomachine_spoll As MachinesOnSystem_type = MachinesOnSystem(sMachineSelected)
                        ' The command is sent as a one-item sequence to the currently selected
                        ' machine, with the progress bar shown.
                        SendSequenceToSystem(infomachine_spoll.oKey, cmd_machine_aux, True)
                    End If
                    Timer_1seg.Enabled = bState
                Else
                    ErrorTimesHora = 0
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

End Module
