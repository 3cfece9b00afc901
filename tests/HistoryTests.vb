' The history window's job: the days downloaded from two stand-in systems summed per day in the table; then, on
' replies handed to HandlerDataReceived as the link does, its period rules, its date check and its export.
<Collection("Program")>
Public Class HistoryTests

    Public Sub New()
        ProgramFixture.Start()
        stconfig.sdateformat = "dd/MM/yyyy"
    End Sub

    ' One history row: status, power-on, jammer, alarms 1-3, ins and outs 1-2, near tag (hex, as the controller sends).
    Private Shared Function Row(ByVal iAlarms1 As Integer, ByVal iIns1 As Integer) As String
        Return "600" & iAlarms1.ToString("X3") & "000000" & iIns1.ToString("X3") & "000000000" & "00"
    End Function

    ' The reply to command 12 for day sYYMMDD: rows for hours 8 and 9 only.
    Private Shared Function DayReply(ByVal sYYMMDD As String, ByVal iBase As Integer) As String
        Dim sReply As String = "!D" & sYYMMDD & vbCrLf
        For iHour As Integer = 0 To 23
            sReply &= iHour.ToString("00")
            If iHour = 8 Or iHour = 9 Then sReply &= Row(iBase + iHour, 2 * iHour)
            sReply &= vbCrLf
        Next
        Return sReply & "&"
    End Function

    ' Hands sText to HandlerDataReceived as the link's receive buffer of channel oKey: the reply to command 12, with
    ' no echo of the command in it (iptr_cmd_tx 0: nothing to strip). The channel is gone again afterwards.
    Private Shared Sub Receive(ByVal oKey As Object, ByVal sText As String)
        stcmd_serialport.iptr_cmd_tx = 0
        Dim tModule As Type = GetType(FormMain).Assembly.GetType("Tuning.ModuleCommunication")
        Dim oTable As Hashtable = CType(tModule.GetField("PhysicalLayerData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Hashtable)
        ' Typed ValueType, not Object, so that VB does not copy the boxed structure before its field is set.
        Dim oLayer As ValueType = CType(Activator.CreateInstance(tModule.GetNestedType("InfoPhysicalLayer", Reflection.BindingFlags.NonPublic)), ValueType)
        oLayer.GetType().GetField("sBufferRx").SetValue(oLayer, sText)
        oTable(oKey) = oLayer
        HandlerDataReceived(oKey)
        oTable.Remove(oKey)
    End Sub

    ' Two checked systems in one corridor, each with the days 5 and 6 March 2024 received; the history window open.
    Private Shared Sub OpenWithTwoSystems()
        If FormHistorialDataClass IsNot Nothing Then FormHistorialDataClass.Close()
        FormCorridorClass.TreeViewCorridors.Nodes.Clear()
        Dim corridor As TreeNode = FormCorridorClass.TreeViewCorridors.Nodes.Add("Main entrance")
        For Each sSerial As String In {"0145", "0146"}
            Dim m As New MachinesOnSystem_type
            m.sSerial = sSerial
            m.sID = sSerial
            m.oKey = 0
            m.AlarmHistorial = New Hashtable
            MachinesOnSystem(sSerial) = m
            corridor.Nodes.Add("Gate " & sSerial & GetSerialIDBrands(sSerial, sSerial)).Checked = True
            sMachineSelected = sSerial
            Dim iBase As Integer = If(sSerial = "0145", 0, 100)
            stcmd_serialport.icmd_rx_type = 2
            Receive(0, DayReply("240305", iBase))
            Receive(0, DayReply("240306", iBase + 10))
        Next
        stcmd_serialport.icmd_rx_type = 1
        corridor.Checked = True

        ShowHistorialData()
        FormHistorialDataClass.pickerListTo.Value = New Date(2024, 3, 6)
        FormHistorialDataClass.pickerListFrom.Value = New Date(2024, 3, 5)
        FormHistorialDataClass.pnlVisualization.Visible = True
        Refresh_HistorialData(True)
    End Sub

    Private Shared Function Column(ByVal iColumn As Integer) As List(Of String)
        Column = New List(Of String)
        For Each r As DataGridViewRow In FormHistorialDataClass.HistorialTable.Rows
            Column.Add(CStr(r.Cells(iColumn).Value))
        Next
    End Function

    ' The job: two stand-in systems with rows for hours 8 and 9 of the last two days, checked in the corridors
    ' window; History, Get Data, and the days table holds the sums of both systems, the systems tab their totals.
    <Fact>
    Public Sub GetDataDownloadsTheCheckedSystemsAndSumsThemPerDay()
        Dim tDay1 As Date = Date.Today.AddDays(-2), tDay2 As Date = Date.Today.AddDays(-1)
        Dim sState As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "two-gates.txt"))
        sState = sState.Replace("[0815]", "[0815]" & vbLf & DayRows(tDay1, 0) & DayRows(tDay2, 10))
        sState = sState.Replace("[0145]", "[0145]" & vbLf & DayRows(tDay1, 100) & DayRows(tDay2, 110))
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort, sState)
        Try
            ConnectAndSearch(iPort)
            File.WriteAllLines(spathCorridors, {LINE_0815, LINE_0145})
            FormCorridorClass.Show()
            FormMainClass.MenuHistory.PerformClick()
            With FormHistorialDataClass
                .pickerListTo.Value = tDay2
                .pickerListFrom.Value = tDay1
                .bttGetAlarmList.PerformClick()
                ' Alarms 1 of hours 8 and 9: (8+9) + (108+109), then (18+19) + (118+119).
                Assert.Equal(New List(Of String) From {tDay1.ToString("dd/MM/yy"), tDay2.ToString("dd/MM/yy")}, Column(0))
                Assert.Equal("Alarms Tx", .HistorialTable.Columns(1).HeaderText)
                Assert.Equal(New List(Of String) From {"234", "274"}, Column(1))
                ' Systems tab: the corridor, then its systems (0145 listed first, as the corridors window has them).
                Assert.Equal("508", .DataGridSystemsTotal(0, 0).Value)
                Assert.Equal("454", .DataGridSystemsTotal(0, 1).Value)
                Assert.Equal("54", .DataGridSystemsTotal(0, 2).Value)
                Assert.Equal(274, .HistorialChart.Series(0).Points(1).YValues(0))
                .Close()
            End With
        Finally
            FormCorridorClass.Hide()
            FormMainClass.MenuDisconnect.PerformClick()
            oController.Kill()
        End Try
    End Sub

    ' A system whose download fails (no link: its password window closed) asks Retry or Cancel; Retry tries again.
    <Fact>
    Public Sub GetDataRetriesAFailedSystem()
        SetConnection(StatusConection.DISCONNECTED)
        OpenWithTwoSystems()
        DialogAnswerer.Answer("Cancel", "OK", "Retry", "Cancel", "OK", "Cancel")
        FormHistorialDataClass.bttGetAlarmList.PerformClick()
        Assert.Equal(6, DialogAnswerer.Shown.Count)
        Assert.Contains("Cannot receive Historial Data of system: 0145", DialogAnswerer.Shown(5))
        FormHistorialDataClass.Close()
    End Sub

    ' The stand-in's state line of a day's rows (hYYMMDD), with rows for hours 8 and 9 only.
    Private Shared Function DayRows(ByVal tDay As Date, ByVal iBase As Integer) As String
        Dim sRows(23) As String
        For iHour As Integer = 0 To 23
            sRows(iHour) = If(iHour = 8 Or iHour = 9, Row(iBase + iHour, 2 * iHour), "")
        Next
        Return "h" & tDay.ToString("yyMMdd") & "=" & String.Join("|", sRows) & vbLf
    End Function

    <Fact>
    Public Sub PeriodsAreHoursDaysWeeksCutAtToAndMonths()
        OpenWithTwoSystems()
        With FormHistorialDataClass
            ' The systems tab sums every day from From to To, whatever times of day the pickers hold.
            .pickerListTo.Value = New Date(2024, 3, 6, 8, 0, 0)
            .pickerListFrom.Value = New Date(2024, 3, 5, 10, 0, 0)
            Refresh_HistorialData(True)
            Assert.Equal("508", .DataGridSystemsTotal(0, 0).Value)

            ' Hours of the chosen day: 24 rows, hours without data blank.
            .pickerListDay.Value = New Date(2024, 3, 6)
            .cmbPeriod.SelectedIndex = 0
            Assert.Equal(24, .HistorialTable.Rows.Count)
            Assert.Equal("08", .HistorialTable(0, 8).Value)
            Assert.Equal("136", .HistorialTable(1, 8).Value)
            Assert.Equal("138", .HistorialTable(1, 9).Value)
            Assert.Equal("", .HistorialTable(1, 10).Value)

            ' Weeks from From, the last one cut at To; months likewise.
            .pickerListTo.Value = New Date(2024, 3, 20)
            .pickerListFrom.Value = New Date(2024, 3, 1)
            .cmbPeriod.SelectedIndex = 2
            Assert.Equal(New List(Of String) From {"01/03/24-07/03/24", "08/03/24-14/03/24", "15/03/24-20/03/24"}, Column(0))
            Assert.Equal(New List(Of String) From {"508", "", ""}, Column(1))

            .pickerListTo.Value = New Date(2024, 3, 10)
            .pickerListFrom.Value = New Date(2024, 1, 15)
            .cmbPeriod.SelectedIndex = 3
            Assert.Equal(New List(Of String) From {"15/01/24-14/02/24", "15/02/24-10/03/24"}, Column(0))
            Assert.Equal(New List(Of String) From {"", "508"}, Column(1))
            .Close()
        End With
    End Sub

    <Fact>
    Public Sub GetDataWantsFromNotAfterToAndACheckedSystem()
        OpenWithTwoSystems()
        With FormHistorialDataClass
            .pickerListFrom.Value = New Date(2024, 3, 7)
            DialogAnswerer.Answer("OK")
            Assert.False(.bHistoricalDatesOK())
            Assert.Contains(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 200).Value, DialogAnswerer.Shown(0))
            .pickerListFrom.Value = New Date(2024, 3, 6)
            Assert.True(.bHistoricalDatesOK())

            For Each node As TreeNode In .TreeViewHistorialCorridors.Nodes(0).Nodes
                node.Checked = False
            Next
            DialogAnswerer.Answer("OK")
            .bttGetAlarmList.PerformClick()
            Assert.Contains(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 257).Value, DialogAnswerer.Shown(0))
            .Close()
        End With
    End Sub

    ' Two selections match only where each system matches with every one of its machines, machines or none.
    <Fact>
    Public Sub SelectionsMatchOnEveryMachine()
        Dim tv1 As New TreeView, tv2 As New TreeView
        For Each tv As TreeView In {tv1, tv2}
            tv.Nodes.Add("Main entrance").Checked = True
        Next
        Using f As New FormHistorialData
            Assert.True(f.bSystemsSelectionMatch(tv1, tv2))
            For Each tv As TreeView In {tv1, tv2}
                tv.Nodes(0).Nodes.Add("Gate 0145").Checked = tv Is tv1
                tv.Nodes(0).Nodes.Add("Gate 0146").Checked = True
            Next
            Assert.False(f.bSystemsSelectionMatch(tv1, tv2))
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesTheTableAsText()
        OpenWithTwoSystems()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "history-export.txt")
        SaveDataGridHistorialIntoTextFile(sFile)
        Dim lines() As String = File.ReadAllLines(sFile)
        Assert.Equal(FormHistorialDataClass.lblPeriodTableTitle.Text, lines(0))
        Assert.Equal(FormHistorialDataClass.HistorialTable.ColumnCount, lines(1).Split(vbTab(0)).Length)
        Assert.StartsWith("Day" & vbTab & "Alarms Tx" & vbTab, lines(1))
        Assert.StartsWith("05/03/24" & vbTab & "234" & vbTab, lines(2))
        Assert.Equal(4, lines.Length)
        FormHistorialDataClass.Close()
    End Sub

End Class
