' Stand-in for the gate controllers (the device the program talks to, which these machines lack).
' A console program that serves one or more controllers, kept in a small state file, over TCP on 127.0.0.1:
'     Controller.exe <state file> listen <port>     waits for the program in TCP client mode
'     Controller.exe <state file> connect <port>    connects to the program's listening port (TCP server mode)
' It answers the commands of the program's own table (ModuleGeneral.GetCommandTable in Tuning.exe) in the
' frame format the program checks: "!" + type + NN, NN + 1 words of 4 hex digits, checksum = sum of the words
' And &H7FFF ("!X" frames: NN characters, checksum = sum of the character codes). A command sent with data
' stores it, the same command without data returns what is stored; each change is written back to the file.
' The controllers share one line, as on a bus: after "!CC" no channel is open and every controller answers
' "!ST" and "!ID"; "!OC" + serial (or ID) opens one controller, which then answers the other commands alone.
'
' State file: one block per controller, started by a line [serial]; then key=value lines:
'     id, model, version (decimal), password (8 characters), hardlevel, softlevel, status (the 8 status words),
'     clock (seconds that the controller's clock is ahead of the PC's), cNNN = value of command NNN,
'     dNNN = its default (a reset command puts it back; written from cNNN when missing),
'     hYYMMDD = the 24 rows of that day's history, separated by "|" (row i without its hour prefix).

Partial Module Controller

    Private sStateFile As String
    Private Units As New List(Of Dictionary(Of String, String))
    Private OpenUnit As Dictionary(Of String, String)
    ' Behind the program's TCP client ("listen") the controllers share one line and only an open channel tells its
    ' ID: the program lists them at the end of its search countdown (DisplaySystemsonTreeView). The program's TCP
    ' server runs no countdown, so there ("connect") each controller tells its ID at once, on "!ID" and "!CI".
    Private bSharedLine As Boolean
    Private sCmdTx(182) As String
    Private sCmdRx(182) As String

    Function Main(ByVal args() As String) As Integer
        If args.Length < 3 Then
            Console.WriteLine("Controller.exe <state file> listen|connect <port>")
            Return 1
        End If
        sStateFile = args(0)
        LoadCommandTable()
        LoadState()
        Dim iPort As Integer = CInt(args(2))
        bSharedLine = (args(1) = "listen")
        If args(1) = "listen" Then
            Dim oListener As New TcpListener(IPAddress.Loopback, iPort)
            oListener.Start()
            Console.WriteLine("listening on 127.0.0.1:" & iPort)
            Do
                Using oClient As TcpClient = oListener.AcceptTcpClient()
                    Serve(oClient)
                End Using
            Loop
        Else
            Do
                Try
                    Using oClient As New TcpClient()
                        oClient.Connect(IPAddress.Loopback, iPort)
                        Console.WriteLine("connected to 127.0.0.1:" & iPort)
                        Serve(oClient)
                    End Using
                Catch ex As SocketException
                End Try
                Threading.Thread.Sleep(500)
            Loop
        End If
    End Function

    ' The texts and reply heads of the program's command table.
    Private Sub LoadCommandTable()
        Dim tModule As Type = Assembly.Load("Tuning").GetType("Tuning.ModuleGeneral")
        Dim oTable As Object = tModule.GetMethod("GetCommandTable").Invoke(Nothing, Nothing)
        Dim oCommands As Array = CType(oTable.GetType().GetField("scmd_machine").GetValue(oTable), Array)
        For i As Integer = 0 To 182
            Dim oCmd As Object = oCommands.GetValue(i)
            sCmdTx(i) = CStr(oCmd.GetType().GetField("scmd_tx").GetValue(oCmd))
            sCmdRx(i) = CStr(oCmd.GetType().GetField("scmd_rx").GetValue(oCmd))
        Next
    End Sub

    Private Sub LoadState()
        Dim unit As Dictionary(Of String, String) = Nothing
        For Each sLine As String In File.ReadAllLines(sStateFile)
            sLine = sLine.Trim()
            If sLine = "" Or sLine.StartsWith("#") Then Continue For
            If sLine.StartsWith("[") Then
                unit = New Dictionary(Of String, String)
                unit("serial") = sLine.Trim("["c, "]"c)
                Units.Add(unit)
            ElseIf unit IsNot Nothing And sLine.Contains("=") Then
                Dim iPos As Integer = sLine.IndexOf("="c)
                unit(sLine.Substring(0, iPos).Trim().ToLower()) = sLine.Substring(iPos + 1)
            End If
        Next
        For Each unit In Units
            For Each sKey As String In New List(Of String)(unit.Keys)
                If sKey Like "c###" AndAlso Not unit.ContainsKey("d" & sKey.Substring(1)) Then
                    unit("d" & sKey.Substring(1)) = unit(sKey)
                End If
            Next
        Next
        SaveState()
    End Sub

    Private Sub SaveState()
        Dim sb As New StringBuilder
        ' The comment lines at the top are kept.
        For Each sLine As String In File.ReadAllLines(sStateFile)
            If Not sLine.StartsWith("#") Then Exit For
            sb.AppendLine(sLine)
        Next
        For Each unit As Dictionary(Of String, String) In Units
            sb.AppendLine("[" & unit("serial") & "]")
            For Each kv As KeyValuePair(Of String, String) In unit
                If kv.Key <> "serial" Then sb.AppendLine(kv.Key & "=" & kv.Value)
            Next
        Next
        File.WriteAllText(sStateFile, sb.ToString())
    End Sub

    Private Sub Serve(ByVal oClient As TcpClient)
        Dim oStream As NetworkStream = oClient.GetStream()
        Dim buffer(1023) As Byte
        Dim sPending As String = ""
        OpenUnit = Nothing
        Do
            SendDiscoveryStream(oStream)
            Dim n As Integer
            Try
                n = oStream.Read(buffer, 0, buffer.Length)
            Catch ex As IOException
                Exit Do
            End Try
            If n <= 0 Then Exit Do
            sPending &= Encoding.ASCII.GetString(buffer, 0, n)
            Dim iPos As Integer = sPending.IndexOf(vbLf)
            While iPos >= 0
                Dim sLine As String = sPending.Substring(0, iPos).TrimEnd(vbCr(0))
                sPending = sPending.Substring(iPos + 1)
                Dim sReply As String = Answer(sLine)
                If sReply <> "" Then
                    Dim bytes() As Byte = Encoding.ASCII.GetBytes(sReply)
                    Try
                        oStream.Write(bytes, 0, bytes.Length)
                    Catch ex As IOException
                        Exit Do
                    End Try
                End If
                iPos = sPending.IndexOf(vbLf)
            End While
        Loop
    End Sub

    ' The reply of the controllers to one line (several frames, each ended by CR LF), "" when none answers.
    Function Answer(ByVal sLine As String) As String
        Dim iCmd As Integer = FindCommand(sLine)
        If iCmd < 0 Then Return AnswerNull(sLine)
        Dim sData As String = sLine.Substring(sCmdTx(iCmd).Length)
        Dim sReply As New StringBuilder
        Dim unit As Dictionary(Of String, String)

        Select Case iCmd
            Case 105                                    ' !CC: no channel open
                OpenUnit = Nothing
                Return ""
            Case 32                                     ' !OC: open the channel of a serial or ID
                OpenUnit = Nothing
                For Each unit In Units
                    If String.Equals(unit("serial"), sData, StringComparison.OrdinalIgnoreCase) Or String.Equals(GetValue(unit, "id"), sData, StringComparison.OrdinalIgnoreCase) Then
                        OpenUnit = unit
                        Return Frame("!A00", unit("serial"))
                    End If
                Next
                Return ""
            Case 173                                    ' maintenance access for a serial: that controller's channel opens
                OpenUnit = Nothing
                For Each unit In Units
                    If String.Equals(unit("serial"), sData, StringComparison.OrdinalIgnoreCase) Then
                        OpenUnit = unit
                        Return Frame("!A00", "0000")
                    End If
                Next
                Return ""
            Case 108                                    ' !CI + serial: that controller answers its channel ID
                If bSharedLine Then Return ""
                For Each unit In Units
                    If sData <> "" And String.Equals(unit("serial"), sData, StringComparison.OrdinalIgnoreCase) Then
                        Return Frame(sCmdRx(133), GetValue(unit, "id"))
                    End If
                Next
                Return ""
            Case 130, 133                               ' !ST / !ID: the open controller, or all of them
                For Each unit In Units
                    If OpenUnit Is Nothing Or unit Is OpenUnit Then
                        If iCmd = 130 Then
                            sReply.Append(Frame(sCmdRx(130), unit("serial") & GetValue(unit, "status")))
                        ElseIf Not (bSharedLine And OpenUnit Is Nothing) Then
                            sReply.Append(Frame(sCmdRx(133), GetValue(unit, "id")))
                        End If
                    End If
                Next
                Return sReply.ToString()
        End Select

        If OpenUnit Is Nothing Or sCmdRx(iCmd) = "" Then Return ""
        unit = OpenUnit
        Dim sOK As String = Frame("!A00", "0000")
        Dim sError As String = Frame("!A00", "0001")

        Select Case iCmd
            Case 22, 60, 174, 175                       ' password check
                Return If(sData = GetValue(unit, "password"), sOK, sError)
            Case 23, 61                                 ' password change
                If sData = "" Then Return sError
                SetValue(unit, "password", sData)
                Return sOK
            Case 71                                     ' model and firmware version
                Return Frame(sCmdRx(71), Hex2(GetValue(unit, "model")) & Hex2(GetValue(unit, "version")))
            Case 59                                     ' serial, hardware and software levels
                Return Frame(sCmdRx(59), unit("serial") & GetValue(unit, "hardlevel") & GetValue(unit, "softlevel"))
            Case 69                                     ' clock
                Return Frame(sCmdRx(69), ClockNow(unit).ToString("yyMMddHHmmss"))
            Case 68                                     ' set the clock
                Dim tNew As DateTime
                If Not DateTime.TryParseExact(sData, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, tNew) Then Return sError
                SetValue(unit, "clock", CStr(CLng((tNew - DateTime.Now).TotalSeconds)))
                Return sOK
            Case 45, 46, 102, 103, 104                  ' reset: every value back to its default
                For Each sDefault As String In New List(Of String)(unit.Keys)
                    If sDefault Like "d###" Then unit("c" & sDefault.Substring(1)) = unit(sDefault)
                Next
                SaveState()
                Return sOK
            Case 72, 73, 74, 76                         ' save: the values are kept already
                Return sOK
            Case 85, 86, 63                             ' !TH: no data = threshold; RRRR = read register; RRRRVVVV = write
                Dim sReg As String = If(sData.Length >= 4, sData.Substring(0, 4), "0000")
                Dim sKeyTh As String = If(sReg = "0001", "c086", "c085")
                If sData.Length >= 8 Then SetValue(unit, sKeyTh, sData.Substring(4))
                Return Frame(sCmdRx(85), GetValue(unit, sKeyTh))
            Case 128                                    ' register write RRRR 0000 VVVV: register 0019 = multipliers (98)
                If sData.Length >= 12 AndAlso sData.Substring(0, 4) = "0019" Then SetValue(unit, "c098", sData.Substring(8, 4))
                Return sOK
            Case 82                                     ' people counters: write N00S sets counter N to S; read 0 c2 0 c1
                Dim sPC As String = GetValue(unit, "c082").PadLeft(4, "0"c)
                If sData.Length >= 4 Then
                    Dim sState As String = sData.Substring(sData.Length - 1)
                    If sData.StartsWith("1") Then sPC = sPC.Substring(0, 3) & sState
                    If sData.StartsWith("2") Then sPC = sPC.Substring(0, 1) & sState & sPC.Substring(2)
                    SetValue(unit, "c082", sPC)
                End If
                Return Frame(sCmdRx(82), sPC)
            Case 83, 84, 98, 129 : Return ParameterAnswer(iCmd, sData, unit)   ' parameters (Controller.Parameters.vb)
            Case 13, 48, 81, 87, 89                     ' displays (Controller.Displays.vb)
                Return DisplayAnswer(iCmd, sData, unit)
            Case 12                                     ' history of the day MMDD
                Return HistoryDay(unit, sData)
            Case 163                                    ' counters of the current hour
                Return HourNow(unit)
        End Select

        ' Any other command: data stores the value, no data reads it.
        Dim sKey As String = "c" & iCmd.ToString("000")
        If sData <> "" Then SetValue(unit, sKey, sData)
        Return Frame(sCmdRx(iCmd), GetValue(unit, sKey))
    End Function

    ' Index of the longest command text the line starts with (case ignored), -1 if none.
    Private Function FindCommand(ByVal sLine As String) As Integer
        Dim iFound As Integer = -1
        For i As Integer = 1 To 182
            If sCmdTx(i) <> "" AndAlso sLine.StartsWith(sCmdTx(i), StringComparison.OrdinalIgnoreCase) Then
                If iFound < 0 OrElse sCmdTx(i).Length > sCmdTx(iFound).Length Then iFound = i
            End If
        Next
        Return iFound
    End Function

    ' A frame with head sHead: "!X" heads carry text, the others words (sData padded or cut to NN + 1 words).
    Function Frame(ByVal sHead As String, ByVal sData As String) As String
        Dim iSum As Integer = 0
        If sHead = "!X" Then
            For Each c As Char In sData
                iSum = (iSum + AscW(c)) And &H7FFF
            Next
            Return "!X" & sData.Length.ToString("X2") & sData & iSum.ToString("X4") & vbCrLf
        End If
        If sHead.Length = 2 Then sHead &= Hex2(CStr(Math.Max(1, (sData.Length + 3) \ 4) - 1))
        Dim iChars As Integer = (Convert.ToInt32(sHead.Substring(2, 2), 16) + 1) * 4
        sData = sData.PadLeft(iChars, "0"c)
        sData = sData.Substring(sData.Length - iChars)
        For i As Integer = 0 To iChars - 1 Step 4
            iSum = (iSum + Convert.ToInt32(sData.Substring(i, 4), 16)) And &H7FFF
        Next
        Return sHead & sData & iSum.ToString("X4") & vbCrLf
    End Function

    ' "!D" YYMMDD, then the 24 rows "HH" + row, each ended by CR LF, then "&".
    Private Function HistoryDay(ByVal unit As Dictionary(Of String, String), ByVal sMMDD As String) As String
        Dim sDay As String = HistoryDate(unit, sMMDD)
        Dim rows() As String = GetValue(unit, "h" & sDay).Split("|"c)
        Dim sb As New StringBuilder("!D" & sDay & vbCrLf)
        For i As Integer = 0 To 23
            sb.Append(i.ToString("00"))
            If i < rows.Length Then sb.Append(rows(i))
            sb.Append(vbCrLf)
        Next
        Return sb.Append("&").ToString()
    End Function

    Private Function ClockNow(ByVal unit As Dictionary(Of String, String)) As DateTime
        Return DateTime.Now.AddSeconds(Val(GetValue(unit, "clock")))
    End Function

    Private Function GetValue(ByVal unit As Dictionary(Of String, String), ByVal sKey As String) As String
        If unit.ContainsKey(sKey) Then Return unit(sKey)
        Return ""
    End Function

    Private Sub SetValue(ByVal unit As Dictionary(Of String, String), ByVal sKey As String, ByVal sValue As String)
        unit(sKey) = sValue
        SaveState()
    End Sub

    Private Function Hex2(ByVal sDecimal As String) As String
        Return CInt(Val(sDecimal)).ToString("X2")
    End Function

End Module
