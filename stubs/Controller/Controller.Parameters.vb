' Stand-in for the gate controllers (see Controller.vb): the parameter part, for what the core's "data stores,
' no data reads" rule cannot do alone.
'     83 / 84 "100S" / "200S": people counter 1 / 2 switched to state S (kept in c082 as the core's 82 keeps it).
'     98: the threshold multipliers, kept in register form "0HHH" (the 128 write, digit per antenna 3, 2, 1);
'         models 3, 4, 8 before firmware 171 and at 172 answer one multiplier for all antennas.
'     129: digits 7 and 8 = the receiver flags of receiver 2 and 1 (PCTX2 * 2 + PCTX1) as written; digits 5 and 6
'         are not written, and the reply gives in them, with the same bits, the enabled sides of receiver 2 and 1 that
'         see a beam now. State keys rx1a, rx1b, rx2a, rx2b = "SSSS.N": that receiver side (a = side 1,
'         b = side 2) faces the beam of people counter N of controller SSSS, lit while that counter is on (c082).
' The defaults that the reset commands (45, 46, 102-104) put back are the dNNN lines of the state file.
Partial Module Controller

    Function ParameterAnswer(ByVal iCmd As Integer, ByVal sData As String, ByVal unit As Dictionary(Of String, String)) As String
        Select Case iCmd
            Case 83, 84
                Dim sPC As String = GetValue(unit, "c082").PadLeft(4, "0"c)
                If sData.Length >= 4 Then
                    Dim sState As String = sData.Substring(sData.Length - 1)
                    If iCmd = 83 Then sPC = sPC.Substring(0, 3) & sState Else sPC = sPC.Substring(0, 1) & sState & sPC.Substring(2)
                    SetValue(unit, "c082", sPC)
                End If
                Return Frame(sCmdRx(iCmd), sPC)
            Case 98
                If sData <> "" Then SetValue(unit, "c098", sData)
                Dim sMult As String = GetValue(unit, "c098").PadLeft(4, "0"c)
                Dim iModel As Integer = CInt(Val(GetValue(unit, "model")))
                Dim iVersion As Integer = CInt(Val(GetValue(unit, "version")))
                If (iModel = 3 Or iModel = 4 Or iModel = 8) And (iVersion < 171 Or iVersion = 172) Then sMult = "000" & sMult.Substring(3)
                Return Frame(sCmdRx(98), sMult)
            Case 129
                If sData <> "" Then SetValue(unit, "c129", "00" & Strings.Right(sData.PadLeft(4, "0"c), 2))
                Dim sFlags As String = GetValue(unit, "c129").PadLeft(4, "0"c).Substring(2)
                Return Frame(sCmdRx(129), BeamsSeen(unit, 2, sFlags(0)) & BeamsSeen(unit, 1, sFlags(1)) & sFlags)
        End Select
        Return ""
    End Function

    ' The enabled sides of receiver iRx (flag digit cFlags) that face a lit beam, as one digit.
    Private Function BeamsSeen(ByVal unit As Dictionary(Of String, String), ByVal iRx As Integer, ByVal cFlags As Char) As String
        Dim iSeen As Integer = 0
        Dim iFlags As Integer = CInt(Val(cFlags))
        For iSide As Integer = 1 To 2
            Dim sBeam() As String = GetValue(unit, "rx" & iRx & If(iSide = 1, "a", "b")).Split("."c)
            If (iFlags And iSide) = 0 Or sBeam.Length < 2 Then Continue For
            For Each tx As Dictionary(Of String, String) In Units
                If String.Equals(tx("serial"), sBeam(0), StringComparison.OrdinalIgnoreCase) Then
                    Dim sPC As String = GetValue(tx, "c082").PadLeft(4, "0"c)
                    If (sBeam(1) = "1" And sPC(3) = "1"c) Or (sBeam(1) = "2" And sPC(1) = "1"c) Then iSeen += iSide
                End If
            Next
        Next
        Return CStr(iSeen)
    End Function

End Module
