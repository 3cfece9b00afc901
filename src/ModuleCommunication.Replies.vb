' Handles replies that arrive over the serial link from devices on a loop, and keeps the interface
' in step with them. Received text builds up in a per-connection buffer held in PhysicalLayerData.
' HandlerDataReceived cuts that buffer into replies according to stcmd_serialport.icmd_rx_type:
' modem answers, checksummed machine frames, or 24-hour history records. It then tells the sending
' side what to do next through iready_tx, where 1 moves on and 2 resends. The length and checksum
' helpers decide where a frame ends. TimeOutAnswer handles a reply that never came,
' GetSerialNumber runs its own blocking request and reply exchange with TimerScan paused, and the
' tree sort and the search countdown update the forms.
Imports System.IO.Ports
Imports Tuning.ModuleGeneral

Partial Module ModuleCommunication

    ''' <summary>
    ''' Reorders the top-level nodes by the hexadecimal value of each node's first child text,
    ''' ascending. It works by copying clones into a scratch TreeView and then copying clones back.
    ''' For example, first children "1A", "0F" and "20" give the keys 26, 15 and 32, so the order
    ''' becomes 0F, 1A, 20.
    ''' </summary>
    Public Sub SortSystemsonTreeView(ByRef MyTreeView As TreeView)
        Dim MyNode As TreeNode
        Dim i, intServiceKey As Integer
        Dim arServiceKey() As Integer

        ' One slot per top-level node. If reading a key throws, the loop stops there and the
        ' unfilled slots keep the default value 0, which then sorts first.
        ReDim arServiceKey(MyTreeView.Nodes.Count - 1)
        i = 0
        Dim MyTempTreeview As New TreeView()
        'Add to this service key array all nodes on the parent node
        If MyTreeView.Nodes.Count > 0 Then
            Try
                For Each ChildNode As TreeNode In MyTreeView.Nodes
                    ' The key is the first child's text read as hex, so "0F" becomes 15. A
                    ' top-level node without children throws at this point.
                    arServiceKey(i) = CInt("&H" & ChildNode.Nodes(0).Text)
                    i = i + 1
                Next
            Catch ex As Exception
            End Try
        End If

        'Sort these nodes
        Array.Sort(arServiceKey)

        'Add to the temporary TreeView all the nodes, but in order
        For i = 0 To arServiceKey.Length - 1
            ' For each sorted key, every node carrying that key is cloned in its original relative
            ' order. Equal keys therefore keep their order, like a stable sort.
            For Each MySortedNode As TreeNode In MyTreeView.Nodes
                intServiceKey = CInt("&H" & MySortedNode.Nodes(0).Text)
                ' A key that repeats the one before it adds nothing more: its nodes were added then.
                If intServiceKey = arServiceKey(i) And (i = 0 OrElse arServiceKey(i) <> arServiceKey(i - 1)) Then
                    MyNode = MySortedNode.Clone()
                    MyTempTreeview.Nodes.Add(MyNode)
                End If
            Next
        Next

        'Clear nodes from the calling treeview
        MyTreeView.Nodes.Clear()

        'Add back the ordered TreeView to the calling Tree view
        For Each ChildNode As TreeNode In MyTempTreeview.Nodes
            ' The scratch nodes belong to MyTempTreeview, so they are cloned again before being
            ' added to the caller's tree.
            MyNode = ChildNode.Clone()
            MyTreeView.Nodes.Add(MyNode)
        Next
        ' The node collection was rebuilt from clones, so expansion state is set again for the
        ' whole tree.
        MyTreeView.ExpandAll()
    End Sub

    ''' <summary>
    ''' Reads the serial number of the loop device sID and passes it to UpdateTreview. TimerScan is
    ''' off for the whole exchange, so scan traffic cannot mix with these replies, and it is
    ''' switched back on at the end only when bStatusConnection is 2.
    ''' </summary>
    Sub GetSerialNumber(ByVal oKey As Object, ByVal sID As String)
        ' An sID holding "!" anywhere from its second character on is rejected before any port
        ' traffic happens.
        If InStr(2, sID, "!", vbBinaryCompare) > 0 Then
            Exit Sub
        End If

        ' A disabled TimerScan is also what lets the SendData calls below go out.
        TimerScan.Enabled = False
        Dim bExitFor, bFoundDevicesAlreadyOnTree As Boolean
        bFoundDevicesAlreadyOnTree = False
        Try
            ' A device counts as already shown when the last child of some channel node ends with
            ' sID in its final four characters. In that case nothing is sent.
            For Each mynode As TreeNode In FormMainClass.TreeViewChannels.Nodes
                If mynode.GetNodeCount(True) > 0 Then
                    Dim myChild As TreeNode = mynode.LastNode
                    If Right(myChild.Text, 4) = sID Then
                        bFoundDevicesAlreadyOnTree = True
                        Exit For
                    End If
                End If
            Next
        Catch
            'Device deleted already
            GoTo SkipCode
        End Try

        If bFoundDevicesAlreadyOnTree Then
            GoTo SkipCode
        End If

        Dim infoOldPhysicalLayer As New InfoPhysicalLayer
        Dim objvar As Object
        ' When no layer state is stored for this key yet, a fresh InfoPhysicalLayer is used and
        ' stored back below.
        objvar = PhysicalLayerData(oKey)
        If objvar Is Nothing Then
            infoOldPhysicalLayer = infoOldPhysicalLayer
        Else
            infoOldPhysicalLayer = CType(objvar, InfoPhysicalLayer)
        End If

        Dim i As Integer
        Dim infoPhysicalLayer As InfoPhysicalLayer = infoOldPhysicalLayer
        Dim sMsg As String
        Dim sAnswer As String
        sMsg = ""
        sAnswer = ""

        Try
            PhysicalLayerData(oKey) = infoPhysicalLayer
            bExitFor = True
            If bExitFor Then
                'Goto a connected unit on the loop
                bExitFor = False
                ' "!CC" is sent first, then the receive buffer is cleared, so leftovers from
                ' earlier traffic cannot match the patterns below.
                sMsg = "!CC" & vbNewLine
                If TimerScan.Enabled = False Then
                    SendData(oKey, sMsg)
                End If
                ClearBufferRx()
                ' Up to three attempts are made. Each sends "!OC" followed by sID and waits for a
                ' reply that starts with "!A00" and passes the length and checksum test.
                For i = 0 To 2
                    sAnswer = ""
                    'Request serial number
                    sMsg = "!OC" & sID & vbNewLine
                    Dim sPatternIni As String = "!A00"
                    If TimerScan.Enabled = False Then
                        SendData(oKey, sMsg)
                    End If
                    Timer_ms.Interval = 3000
                    Timer_ms.Start()
                    Timer_ms.Enabled = True
                    ' The poll runs while Timer_ms stays enabled. Application.DoEvents keeps the
                    ' UI and timer events running, and ReadData output is appended so that a frame
                    ' split across reads is still found.
                    While (Timer_ms.Enabled)
                        Application.DoEvents()
                        sAnswer = sAnswer & ReadData(oKey)
                        Dim iPosIni As Integer = InStr(sAnswer, sPatternIni)
                        If iPosIni > 0 Then
                            Dim sTramaReceived As String
                            Dim iLenght As Integer
                            ' The candidate frame runs from the pattern to the end of everything
                            ' received. GetLenghtAndCheckTrama accepts it only once all of its
                            ' declared length has arrived and the checksum matches.
                            sTramaReceived = Mid(sAnswer, iPosIni, sAnswer.Length)
                            iLenght = GetLenghtAndCheckTrama(sTramaReceived)
                            If iLenght > 0 Then
                                ' Exit For leaves both the While and the retry loop. bExitFor
                                ' stays True only on success, and it alone enables the "!ST"
                                ' stage.
                                bExitFor = True
                                Exit For
                            End If
                        End If
                    End While
                Next
            End If


            If bExitFor Then
                For i = 0 To 2
                    sAnswer = ""
                    ' The "!ST" reply must begin with "!S08". Characters 5 to 8 of the accepted
                    ' frame, the four after the pattern, are passed to UpdateTreview with the
                    ' value 107.
                    sMsg = "!ST" & vbNewLine
                    Dim sPatternIni As String = "!S08"
                    If TimerScan.Enabled = False Then
                        SendData(oKey, sMsg)
                    End If
                    Timer_ms.Interval = 3000
                    Timer_ms.Start()
                    Timer_ms.Enabled = True
                    While (Timer_ms.Enabled)
                        Application.DoEvents()
                        sAnswer = sAnswer & ReadData(oKey)
                        Dim iPosIni As Integer = InStr(sAnswer, sPatternIni)
                        If iPosIni > 0 Then
                            Dim sTramaReceived As String
                            Dim iLenght As Integer
                            sTramaReceived = Mid(sAnswer, iPosIni, sAnswer.Length)
                            iLenght = GetLenghtAndCheckTrama(sTramaReceived)
                            If iLenght > 0 Then
                                UpdateTreview(oKey, Mid(sTramaReceived, 5, 4), sID, 107)
                                Exit For
                            End If
                        End If
                    End While
                Next
            End If
        Catch ex As Exception
        End Try
        'Reset number of devices on loop
        sMsg = "!CC" & vbNewLine & "!ID" & vbNewLine
        ' Sent whether or not either stage succeeded, since exceptions above are swallowed and
        ' execution continues here.
        SendData(oKey, sMsg)

SkipCode:
        ' A failed tree lookup and a device already on the tree also arrive here, so the scan
        ' timer is restored on every path that stopped it.
        If bStatusConnection = 2 Then
            TimerScan.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Consumes the receive buffer of okey according to the reply type expected for the last
    ''' command. It sets iready_tx to 1 only when a complete, acceptable reply has been taken.
    ''' Otherwise the buffer is left for the next call to add more data.
    ''' </summary>
    Sub HandlerDataReceived(ByVal okey As Object)

        Dim infoOldPhysicalLayer As New InfoPhysicalLayer
        Dim objvar As Object
        Dim iPosCmd, iPos, scheck, iWordExpected As Integer
        Dim sTramaReceived, sCmd As String
        Dim tFecha As Date
        objvar = PhysicalLayerData(okey)
        If objvar Is Nothing Then
            infoOldPhysicalLayer = infoOldPhysicalLayer
        Else
            infoOldPhysicalLayer = CType(objvar, InfoPhysicalLayer)
        End If
        Dim infoPhysicalLayer As InfoPhysicalLayer = infoOldPhysicalLayer

        ' The echoed copy of the last command (scmd_tx, sdata_tx and a newline) is removed first,
        ' so it is not mistaken for a reply. Replace removes every occurrence.
        If stcmd_serialport.iptr_cmd_tx > 0 Then
            sCmd = stcmd_serialport.scmd_machine(stcmd_serialport.iptr_cmd_tx).scmd_tx & stcmd_serialport.scmd_machine(stcmd_serialport.iptr_cmd_tx).sdata_tx & vbNewLine
            iPosCmd = InStr(infoPhysicalLayer.sBufferRx, sCmd)
            If iPosCmd > 0 Then
                infoPhysicalLayer.sBufferRx = Replace(infoPhysicalLayer.sBufferRx, sCmd, Nothing)
                PhysicalLayerData(okey) = infoPhysicalLayer
            End If
        End If
        ' Type 1 is the machine frame protocol: a frame starts at "!" and its length comes from
        ' GetWordsExpected.
        If stcmd_serialport.icmd_rx_type = 1 Then
            iPosCmd = InStr(infoPhysicalLayer.sBufferRx, "!")
            If iPosCmd > 0 Then
                sTramaReceived = Mid(infoPhysicalLayer.sBufferRx, iPosCmd)
                iWordExpected = GetWordsExpected(sTramaReceived)
                If iWordExpected > 0 Then
                    ' A frame shorter than its declared length is left untouched until more data
                    ' arrives.
                    If sTramaReceived.Length >= iWordExpected Then
                        sTramaReceived = Mid(sTramaReceived, 1, iWordExpected)
                        ' The frame text is removed wherever it occurs, and then every line break
                        ' in the buffer is dropped.
                        infoPhysicalLayer.sBufferRx = Replace(infoPhysicalLayer.sBufferRx, sTramaReceived, Nothing)
                        infoPhysicalLayer.sBufferRx = Replace(infoPhysicalLayer.sBufferRx, vbNewLine, Nothing)
                        PhysicalLayerData(okey) = infoPhysicalLayer
                        If CheckSumOK(sTramaReceived, iWordExpected) Then
                            ' The sender moves on only if the checksum passes and
                            ' HandlerCommandReceived accepts the frame. A rejected frame is still
                            ' removed from the buffer.
                            If HandlerCommandReceived(okey, sTramaReceived) Then
                                stcmd_serialport.iready_tx = 1
                            End If
                        End If
                    End If
                Else
                    ' An unusable header, such as a board digit from 1 to 9 or non-hex length
                    ' characters, is skipped by dropping the leading "!". Everything before it is
                    ' also discarded, so the next call searches from the following "!". This waits
                    ' until at least 4 characters are present.
                    If sTramaReceived.Length >= 4 Then
                        sTramaReceived = Mid(sTramaReceived, 2)
                        infoPhysicalLayer.sBufferRx = sTramaReceived
                        PhysicalLayerData(okey) = infoPhysicalLayer
                    End If
                End If
            End If
        ElseIf stcmd_serialport.icmd_rx_type = 0 Then
            ' Type 0 is the modem protocol: the reply is complete once the expected answer text
            ' scmd_rx for the current command appears anywhere in the buffer. The whole buffer is
            ' then kept as sdata_rx.
            iPosCmd = InStr(infoPhysicalLayer.sBufferRx, stcmd_serialport.scmd_modem(stcmd_serialport.iptr_cmd_tx).scmd_rx)
            If iPosCmd > 0 Then
                stcmd_serialport.scmd_modem(stcmd_serialport.iptr_cmd_tx).sdata_rx = infoPhysicalLayer.sBufferRx
                stcmd_serialport.iready_tx = 1
                infoPhysicalLayer.sBufferRx = ""
                PhysicalLayerData(okey) = infoPhysicalLayer
                ' The answer to modem command 1 marks the link as connected (state 2) and starts a
                ' machine search on the same key.
                If stcmd_serialport.iptr_cmd_tx = 1 Then
                    SetConnection(2)
                    SearchMachines(okey, True)
                End If
            End If
        ElseIf stcmd_serialport.icmd_rx_type = 2 Then
            Try
                Dim arInfoTablesResult() As InfoTablesResultDatosHoraType
                Dim i As Integer
                ' Type 2 is a day of hourly history. Parsing waits until both the "!D" start and
                ' an "&" have arrived.
                iPos = InStr(infoPhysicalLayer.sBufferRx, "!D")
                scheck = InStr(infoPhysicalLayer.sBufferRx, "&")

                If scheck > 0 And iPos > 0 Then
                    ' Slots 0 to 24 are allocated. The loop fills 0 to 23 by hour, and only slot 0
                    ' carries the date.
                    ReDim arInfoTablesResult(24)
                    infoPhysicalLayer.sBufferRx = Mid(infoPhysicalLayer.sBufferRx, iPos)
                    ' The date is the six characters after "!D", read as DDMMYY. For example,
                    ' "!D150324" gives day 15, month 03 and year 24.
                    arInfoTablesResult(0).sFillFecha = Mid(infoPhysicalLayer.sBufferRx, 3, 6)

                    Dim sDia, sMes, sAno As String
                    sDia = Mid(arInfoTablesResult(0).sFillFecha, 1, 2)
                    sMes = Mid(arInfoTablesResult(0).sFillFecha, 3, 2)
                    sAno = Mid(arInfoTablesResult(0).sFillFecha, 5, 2)
                    Try
                        ' A day, month or year of "00", or a date that DateSerial rejects, means
                        ' no record for that day. The reply is dropped and the sender moves on.
                        If sDia <> "00" And sMes <> "00" And sAno <> "00" Then
                            tFecha = DateSerial(CInt(sAno), CInt(sMes), CInt(sDia))
                        Else
                            stcmd_serialport.iready_tx = 1
                            infoPhysicalLayer.sBufferRx = ""
                            infoPhysicalLayer.sDataError = ""
                            PhysicalLayerData(okey) = infoPhysicalLayer
                            Exit Sub
                        End If
                    Catch ex As Exception
                        stcmd_serialport.iready_tx = 1
                        infoPhysicalLayer.sBufferRx = ""
                        infoPhysicalLayer.sDataError = ""
                        PhysicalLayerData(okey) = infoPhysicalLayer
                        Exit Sub
                    End Try
                    ' Each of the 24 lines must sit between two line breaks and begin with its
                    ' two-digit hour, 00 to 23, in order.
                    If infoPhysicalLayer.sBufferRx.Length > 13 Then
                        For i = 0 To 23
                            Dim iPosIni, iPosEnd, iLenght As Integer
                            Dim iPosHour As Integer
                            Dim sData As String
                            ' With the buffer trimmed to start at "!D", the first line break
                            ' follows the date. iLenght excludes the two break characters, so
                            ' sData holds one line's text.
                            iPosIni = InStr(1, infoPhysicalLayer.sBufferRx, vbNewLine)
                            iPosEnd = InStr(iPosIni + 2, infoPhysicalLayer.sBufferRx, vbNewLine)
                            iLenght = iPosEnd - iPosIni - 2
                            sData = Mid(infoPhysicalLayer.sBufferRx, iPosIni + 2, iLenght)

                            ' The buffer is cut at the closing line break, so on the next pass the
                            ' search from position 1 finds it as the opening break.
                            infoPhysicalLayer.sBufferRx = Mid(infoPhysicalLayer.sBufferRx, iPosEnd)
                            iPosHour = CInt(Mid(sData, 1, 2))
                            ' A line out of order stores an error and exits without setting
                            ' iready_tx. The reply then ends through the timeout path, which shows
                            ' the error.
                            If iPosHour <> i Then
                                infoPhysicalLayer.sDataError = "Invalid data on date: " & tFecha.Date
                                PhysicalLayerData(okey) = infoPhysicalLayer
                                Exit Sub
                            End If
                            arInfoTablesResult(iPosHour).sFillDataHora = sData
                            If sData.Length > 2 Then
                                ' The line's fields are hex digits at fixed positions: power-on
                                ' count at 4, jammer count at 5, the three sFillAlarmas groups at
                                ' 6, 9 and 12, sFillEntradas1/sFillSalidas1 at 15 and 18,
                                ' sFillEntradas2/sFillSalidas2 at 21 and 24, and
                                ' sFillAlarmasNearTag at 27 when present.
                                arInfoTablesResult(iPosHour).sFillAlarmas1 = Val("&h" & Mid(sData, 6, 3))
                                arInfoTablesResult(iPosHour).sFillAlarmas2 = Val("&h" & Mid(sData, 9, 3))
                                arInfoTablesResult(iPosHour).sFillAlarmas3 = Val("&h" & Mid(sData, 12, 3))
                                arInfoTablesResult(iPosHour).sFillContadorJammer = Val("&h" & Mid(sData, 5, 1))
                                arInfoTablesResult(iPosHour).sFillContadorPowerOn = Val("&h" & Mid(sData, 4, 1))
                                arInfoTablesResult(iPosHour).sFillEntradas1 = Val("&h" & Mid(sData, 15, 3))
                                arInfoTablesResult(iPosHour).sFillEntradas2 = Val("&h" & Mid(sData, 21, 3))
                                arInfoTablesResult(iPosHour).sFillSalidas1 = Val("&h" & Mid(sData, 18, 3))
                                arInfoTablesResult(iPosHour).sFillSalidas2 = Val("&h" & Mid(sData, 24, 3))
                                If sData.Length > 26 Then
                                    arInfoTablesResult(iPosHour).sFillAlarmasNearTag = Val("&h" & Mid(sData, 27, 2))
                                End If
                                ' Character 3 is read as a decimal bit field: bit 1 sets
                                ' sFillEstadoAntiJammer, bit 2 sFillEstadoContador1 and bit 4
                                ' sFillEstadoContador2. For example, "5" sets the first and third.
                                scheck = Val(Mid(sData, 3, 1))

                                If (scheck And 1) = 1 Then
                                    arInfoTablesResult(iPosHour).sFillEstadoAntiJammer = 1
                                Else
                                    arInfoTablesResult(iPosHour).sFillEstadoAntiJammer = 0
                                End If
                                If (scheck And 2) = 2 Then
                                    arInfoTablesResult(iPosHour).sFillEstadoContador1 = 1
                                Else
                                    arInfoTablesResult(iPosHour).sFillEstadoContador1 = 0
                                End If
                                If (scheck And 4) = 4 Then
                                    arInfoTablesResult(iPosHour).sFillEstadoContador2 = 1
                                Else
                                    arInfoTablesResult(iPosHour).sFillEstadoContador2 = 0
                                End If
                            End If
                        Next

                        ' The day is stored under its six-character date text in the history of
                        ' the selected machine, replacing any earlier copy for that date.
                        Dim myMachine As MachinesOnSystem_type = MachinesOnSystem(sMachineSelected)
                        If myMachine.AlarmHistorial.ContainsKey(arInfoTablesResult(0).sFillFecha) Then
                            myMachine.AlarmHistorial(arInfoTablesResult(0).sFillFecha) = arInfoTablesResult
                        Else
                            myMachine.AlarmHistorial.Add(arInfoTablesResult(0).sFillFecha, arInfoTablesResult)
                        End If
                    End If
                    ' Reached after a full parse, and also when 13 or fewer characters follow
                    ' "!D", in which case nothing is stored.
                    stcmd_serialport.iready_tx = 1
                    infoPhysicalLayer.sBufferRx = ""
                    infoPhysicalLayer.sDataError = ""
                    PhysicalLayerData(okey) = infoPhysicalLayer
                End If
            Catch ex As Exception
                ' A malformed reply is kept as a data error, which the reply timeout shows with Retry.
                infoPhysicalLayer.sDataError = "Invalid data on date: " & tFecha.Date
                PhysicalLayerData(okey) = infoPhysicalLayer
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the full frame length when the whole frame is present and its checksum passes, and 0
    ''' otherwise. The length is the hex value in characters 3 to 4, times 4, plus 12. For example,
    ''' "!A05..." needs 5 × 4 + 12 = 32 characters.
    ''' </summary>
    Function GetLenghtAndCheckTrama(ByVal sTramaRx As String) As Integer
        Dim iLenght As Integer
        Dim bHexaOK As Boolean
        bHexaOK = True
        iLenght = 0
        Try
            'No se comprueban las posiciones necesarias de sErr e iBoard
            iLenght = Val("&H" & Mid(sTramaRx, 3, 2)) * 4 + 12
        Catch ex As Exception
            bHexaOK = False
        End Try

        ' AndAlso keeps CheckSumOK from running on a frame shorter than its declared length.
        If bHexaOK And sTramaRx.Length >= iLenght AndAlso CheckSumOK(sTramaRx, iLenght) Then
            GetLenghtAndCheckTrama = iLenght
        Else
            GetLenghtAndCheckTrama = 0
        End If
    End Function

    ''' <summary>
    ''' Computes the expected frame length from its header alone, without checking the data.
    ''' </summary>
    Function GetWordsExpected(ByVal sTramaRx As String) As Integer
        Dim iLenght, iBoard As Integer
        iLenght = 0
        Try
            ' CInt throws on non-hex length characters, and the function then returns 0.
            iLenght = CInt("&H" & Mid(sTramaRx, 3, 2))
            ' "!X" frames count their length byte directly plus 8, so "!X10" means 16 + 8 = 24.
            ' Other frames count groups of four plus 12, so "!A05" means 32.
            If Left(sTramaRx, 2) = "!X" Then
                iLenght = iLenght + 8
            Else
                iLenght = iLenght * 4 + 12
            End If
            iBoard = Val("&H" & Mid(sTramaRx, 2, 1))
            ' A second character that is a hex digit from 1 to 9 marks a frame this handler does
            ' not parse, so the length becomes 0. Letters such as "A" or "X" pass.
            If iBoard > 0 And iBoard < 10 Then
                iLenght = 0
            End If
        Catch ex As Exception
        End Try
        GetWordsExpected = iLenght
    End Function

    ''' <summary>
    ''' Like GetWordsExpected, but it also checks the checksum of a complete frame and detects
    ''' frames cut short.
    ''' </summary>
    Function GetLenghtTrama(ByVal sTramaRx As String) As Integer
        Try
            Dim iLenght, iPos, iBoard As Integer
            iLenght = GetWordsExpected(sTramaRx)

            ' For an incomplete frame, a new "!" before the expected end means the frame was cut
            ' off, so it returns 0. Without one, it still returns the expected length, so the
            ' caller can wait for the rest.
            If sTramaRx.Length < iLenght Then
                iPos = InStr(2, sTramaRx, "!")
                If iPos > 0 And iPos < iLenght Then
                    iLenght = 0
                End If
            Else
                If Not CheckSumOK(sTramaRx, iLenght) Then iLenght = 0
            End If

            iBoard = Val("&H" & Mid(sTramaRx, 2, 1))
            If iBoard > 0 And iBoard < 10 Then
                iLenght = 0
            End If

            Return iLenght
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Puts every communication timer back to its set interval and disabled state. Only TimerScan
    ''' may be left running, as bTimerScan chooses, and finished is set to True.
    ''' </summary>
    Sub ResetTimers(ByVal bTimerScan As Boolean)
        TimerAnswerCmd.Interval = 3000
        TimerAnswerCmd.Enabled = False
        TimerSetDelay.Interval = 120000
        TimerSetDelay.Enabled = False
        Timer_1seg.Interval = 500
        Timer_1seg.Enabled = False
        ' The 1000 ms interval makes each TimerSystemFound tick one second of the search countdown
        ' shown in lblSeg.
        TimerSystemFound.Interval = 1000
        TimerSystemFound.Enabled = False
        TimerScan.Interval = 100
        TimerScan.Enabled = bTimerScan
        finished = True
    End Sub

    ''' <summary>
    ''' Decides what happens when a command gets no usable reply. iready_tx 2 resends the command
    ''' and 1 moves on. Any path that does not exit early ends by setting iready_tx to 4 and
    ''' clearing the sending state.
    ''' </summary>
    Sub TimeOutAnswer()
        Dim message As String
        Dim icase As Integer

        TimerAnswerCmd.Enabled = False
        TimerSetDelay.Enabled = False
        ' Commands 163, 173, 174 and 175 are allowed to go unanswered and move on without any
        ' message.
        If stcmd_serialport.iptr_cmd_tx = 173 Or stcmd_serialport.iptr_cmd_tx = 174 Or stcmd_serialport.iptr_cmd_tx = 175 Or stcmd_serialport.iptr_cmd_tx = 163 Then
            stcmd_serialport.iready_tx = 1
        Else
            ' With no machines known yet, type-1 timeouts ask the user directly. Abort leaves the
            ' If chain and reaches the stop state at the end.
            If MachinesOnSystem.Count = 0 And stcmd_serialport.icmd_rx_type = 1 Then
                message = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 210).Value & ": "
                message = message & stcmd_serialport.scmd_machine(stcmd_serialport.iptr_cmd_tx).scmd_tx & vbNewLine
                message = message & FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 212).Value
                icase = MsgBox(message, MsgBoxStyle.AbortRetryIgnore, "Warning")
                If icase = MsgBoxResult.Abort Then

                ElseIf icase = MsgBoxResult.Retry Then
                    stcmd_serialport.iready_tx = 2 'Resend command
                    Exit Sub
                ElseIf icase = MsgBoxResult.Ignore Then
                    stcmd_serialport.iready_tx = 1 'Continue and pass to the next command
                    Exit Sub
                End If
            Else
                ' Any exception in this branch, such as sMachineSelected missing from
                ' MachinesOnSystem, is swallowed, and the stop state below still applies.
                Try
                    Dim myMachine As MachinesOnSystem_type = MachinesOnSystem(sMachineSelected)
                    Dim infoOldPhysicalLayer As New InfoPhysicalLayer
                    Dim objvar As Object

                    objvar = PhysicalLayerData(myMachine.oKey)
                    If objvar Is Nothing Then
                        infoOldPhysicalLayer = infoOldPhysicalLayer
                    Else
                        infoOldPhysicalLayer = CType(objvar, InfoPhysicalLayer)
                    End If
                    Dim infoPhysicalLayer As InfoPhysicalLayer = infoOldPhysicalLayer

                    infoPhysicalLayer.sBufferRx = ""
                    PhysicalLayerData(myMachine.oKey) = infoPhysicalLayer
                    ' A history request that timed out shows any stored parse error with
                    ' Retry/Cancel. Cancel, or no error at all, hides the progress bar and returns
                    ' the reply type to 1 before stopping.
                    If stcmd_serialport.icmd_rx_type = 2 Then
                        If infoPhysicalLayer.sDataError = "" Then
                        Else
                            icase = MsgBox(infoPhysicalLayer.sDataError, MsgBoxStyle.RetryCancel, "Warning")
                            infoPhysicalLayer.sDataError = ""
                            PhysicalLayerData(myMachine.oKey) = infoPhysicalLayer
                            If icase = MsgBoxResult.Retry Then
                                stcmd_serialport.iready_tx = 2
                                Exit Sub
                            End If
                        End If
                        FormHistorialDataClass.ProgressBarAlarm.Visible = False
                        stcmd_serialport.icmd_rx_type = 1
                    ElseIf stcmd_serialport.icmd_rx_type = 1 And stcmd_serialport.iptr_cmd_tx <= 182 Then
                        ' Timeouts for commands 71, 87 and 126 move on quietly. Command 71 also
                        ' sets the selected machine's model to 0, and command 87 ends discovery.
                        If stcmd_serialport.iptr_cmd_tx = 71 Then
                            stcmd_serialport.iready_tx = 1
                            myMachine.InfoVersion.iModel = 0
                            MachinesOnSystem(sMachineSelected) = myMachine
                            Exit Sub
                        ElseIf stcmd_serialport.iptr_cmd_tx = 87 Then
                            stcmd_serialport.iready_tx = 1
                            discovery_on = False
                            Return 'DO not display anything
                        ElseIf stcmd_serialport.iptr_cmd_tx = 126 Then
                            stcmd_serialport.iready_tx = 1
                            Exit Sub
                        Else
                            message = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 210).Value & ": "
                            message = message & stcmd_serialport.scmd_machine(stcmd_serialport.iptr_cmd_tx).scmd_tx & vbNewLine
                            message = message & FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 212).Value
                            icase = MsgBox(message, MsgBoxStyle.AbortRetryIgnore, "Warning")
                            If icase = MsgBoxResult.Abort Then

                            ElseIf icase = MsgBoxResult.Retry Then
                                stcmd_serialport.iready_tx = 2 'Resend command
                                Exit Sub
                            ElseIf icase = MsgBoxResult.Ignore Then
                                stcmd_serialport.iready_tx = 1 'Continue and pass to the next command
                                Exit Sub
                            End If
                        End If
                    ElseIf stcmd_serialport.icmd_rx_type = 0 And stcmd_serialport.iptr_cmd_tx <= 1 Then
                        ' A modem command 0 or 1 that timed out only shows an information message,
                        ' and then the stop state follows.
                        message = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 211).Value & vbNewLine
                        message = message & FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 212).Value
                        MsgBox(message, MsgBoxStyle.Information, "Warning")
                    End If
                Catch
                End Try
            End If

            ' Stop state: reached on Abort, Cancel, an unhandled command index or an exception.
            stcmd_serialport.iready_tx = 4
            finished = True
            bAccessMachine = False
            bSending = False
        End If
    End Sub

    ''' <summary>
    ''' Counts the system search down one step per tick. The count lives in TimerSystemFound.Tag,
    ''' and the search completes through bttOkWarning_Click once SearchSystemsCounter ticks have
    ''' passed.
    ''' </summary>
    Sub TimerSystemFound_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSystemFound.Tick
        Dim iTActual As Integer
        ' Tag starts out empty, which converts to 0, and holds the count as text afterwards.
        iTActual = CType(TimerSystemFound.Tag, Integer)
        If iTActual >= SearchSystemsCounter Then
            TimerSystemFound.Enabled = False
            TimerSystemFound.Tag = 0
            FormMainClass.bttOkWarning_Click(sender, e)
        Else
            ' For example, with SearchSystemsCounter = 10, the first tick moves Tag from 0 to 1
            ' and shows "9s". The tick that finds 10 stops the timer and resets Tag.
            iTActual = iTActual + 1
            TimerSystemFound.Tag = CStr(iTActual)
            FormMainClass.ProgressBar1.Value = iTActual
            FormMainClass.lblSeg.Text = CStr(SearchSystemsCounter - iTActual) & "s"
        End If
    End Sub

End Module
