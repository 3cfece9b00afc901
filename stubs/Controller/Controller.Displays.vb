' Stand-in for the gate controllers, display part (see Controller.vb): the frames of discovery (13), scope (48)
' and slide bars (81, and the null command: a bare CR LF) made from the open controller's state. State keys:
'     tx1, tx2 = transmitter voltage of loop 1 / loop 2 (Vpp), temp = temperature (°C),
'     signal = level that the receivers get from the controller's own transmitter (0..127),
'     noise = noise level (0..127), other = level of another system's transmitter (0..127, 0 = none).
' Discovery and scope: "!O3F" + 128 signed samples (2 hex digits) over one mains period: the own transmitter's four
' bursts (samples 8-15, 40-47, 72-79, 104-111) are +signal, another system's two bursts (24-31, 88-95) -other,
' the rest noise in -noise..+noise. After 13 ("0001") the controller keeps sending discovery frames every 500 ms
' until 87 (or !CC). Slide bars ("!B0E", layout in the program's ModuleGeneral.LiveDisplays.vb): tx2, tx1, temp, then per
' antenna signal loop 1, noise loop 1, signal loop 2, noise loop 2 on the 0..255 receiver scale (2 x the level).

Partial Module Controller

    Private DiscoveryUnit As Dictionary(Of String, String)
    Private oRandom As New Random()

    ' The reply to a display command of the open controller.
    Function DisplayAnswer(ByVal iCmd As Integer, ByVal sData As String, ByVal unit As Dictionary(Of String, String)) As String
        Select Case iCmd
            Case 13                                     ' discovery on (data 0001)
                DiscoveryUnit = unit
                Return Frame(sCmdRx(13), Samples(unit))
            Case 48                                     ' scope samples (calibration info)
                Return Frame(sCmdRx(48), Samples(unit))
            Case 81                                     ' slide bars
                Return SlideBars(unit)
            Case 87                                     ' discovery off
                DiscoveryUnit = Nothing
                Return Frame("!A00", "0000")
            Case 89                                     ' scope off
                Return Frame("!A00", "0000")
        End Select
        Return ""
    End Function

    ' The null command (an empty line) gets the open controller's slide bars.
    Function AnswerNull(ByVal sLine As String) As String
        If sLine <> "" Or OpenUnit Is Nothing Then Return ""
        Return SlideBars(OpenUnit)
    End Function

    ' While discovery is on and the program sends nothing, a discovery frame every 500 ms.
    Sub SendDiscoveryStream(ByVal oStream As NetworkStream)
        Dim iWait As Integer
        If DiscoveryUnit IsNot OpenUnit Then DiscoveryUnit = Nothing
        While DiscoveryUnit IsNot Nothing AndAlso Not oStream.DataAvailable
            If iWait = 0 Then
                Dim bytes() As Byte = Encoding.ASCII.GetBytes(Frame(sCmdRx(13), Samples(DiscoveryUnit)))
                Try
                    oStream.Write(bytes, 0, bytes.Length)
                Catch ex As IO.IOException
                    DiscoveryUnit = Nothing
                    Exit Sub
                End Try
            End If
            Threading.Thread.Sleep(50)
            iWait = (iWait + 50) Mod 500
        End While
    End Sub

    Private Function Samples(ByVal unit As Dictionary(Of String, String)) As String
        Dim iSignal As Integer = Level(unit, "signal")
        Dim iNoise As Integer = Level(unit, "noise")
        Dim iOther As Integer = Level(unit, "other")
        Dim sb As New StringBuilder
        For i As Integer = 0 To 127
            Dim iSample As Integer = oRandom.Next(-iNoise, iNoise + 1)
            If (i Mod 32) >= 8 And (i Mod 32) < 16 Then iSample = iSignal + oRandom.Next(0, iNoise \ 2 + 1)
            If iOther > 0 And (i Mod 64) >= 24 And (i Mod 64) < 32 Then iSample = -iOther - oRandom.Next(0, iNoise \ 2 + 1)
            iSample = Math.Max(-128, Math.Min(127, iSample))
            sb.Append((iSample And &HFF).ToString("X2"))
        Next
        Return sb.ToString()
    End Function

    Private Function SlideBars(ByVal unit As Dictionary(Of String, String)) As String
        Dim sb As New StringBuilder
        sb.Append(CInt(Val(GetValue(unit, "tx2"))).ToString("X4"))
        sb.Append(CInt(Val(GetValue(unit, "tx1"))).ToString("X4"))
        sb.Append(CInt(Val(GetValue(unit, "temp"))).ToString("X4"))
        For iAntenna As Integer = 1 To 3
            For iLoop As Integer = 1 To 2
                sb.Append((Level(unit, "signal") * 2 + oRandom.Next(0, 4)).ToString("X4"))
                sb.Append((Level(unit, "noise") * 2 + oRandom.Next(0, 4)).ToString("X4"))
            Next
        Next
        Return Frame(sCmdRx(81), sb.ToString())
    End Function

    Private Function Level(ByVal unit As Dictionary(Of String, String), ByVal sKey As String) As Integer
        Return Math.Max(0, Math.Min(127, CInt(Val(GetValue(unit, sKey)))))
    End Function

End Module
