' Stand-in for the gate controllers (see Controller.vb): the history part. Command 12 asks a day by MMDD only, so
' its year is the most recent one in which that day is not in the future (of the controller's clock); command 163
' answers the counters of the controller's current hour, taken from that hour's row of today's hYYMMDD entry:
' alarms 1-3, four zero words, ins 1, outs 1, ins 2, outs 2 (one word each), near tag in the high byte of the last.
Partial Module Controller

    ' Day YYMMDD of the history day MMDD asked now.
    Private Function HistoryDate(ByVal unit As Dictionary(Of String, String), ByVal sMMDD As String) As String
        Dim tNow As DateTime = ClockNow(unit)
        Dim iYear As Integer = tNow.Year
        Dim iMonth As Integer = CInt(Val(Left(sMMDD, 2)))
        Dim iDay As Integer = CInt(Val(Mid(sMMDD, 3, 2)))
        If iMonth > tNow.Month Or (iMonth = tNow.Month And iDay > tNow.Day) Then iYear -= 1
        Return (iYear Mod 100).ToString("00") & sMMDD
    End Function

    ' Reply to 163: this hour's counters (all 0 when today has no row for it).
    Private Function HourNow(ByVal unit As Dictionary(Of String, String)) As String
        Dim tNow As DateTime = ClockNow(unit)
        Dim rows() As String = GetValue(unit, "h" & tNow.ToString("yyMMdd")).Split("|"c)
        Dim sRow As String = If(tNow.Hour < rows.Length, rows(tNow.Hour), "").PadRight(26, "0"c)
        Dim sNear As String = Mid(sRow, 25, 2)
        Dim sWords As String = ""
        For Each iPos As Integer In {4, 7, 10}               ' alarms 1-3 (3 hex digits in the row)
            sWords &= Mid(sRow, iPos, 3).PadLeft(4, "0"c)
        Next
        sWords &= New String("0"c, 16)
        For Each iPos As Integer In {13, 16, 19, 22}         ' ins 1, outs 1, ins 2, outs 2
            sWords &= Mid(sRow, iPos, 3).PadLeft(4, "0"c)
        Next
        Return Frame(sCmdRx(163), sWords & sNear & "00")
    End Function

End Module
