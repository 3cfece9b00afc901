' Opening a system found on the link with its password (System > Open, FormClave), what the main window shows of
' it, closing it; the clock-drift rule of UpdateTime and the read order of GetCommands that the report relies on.
<Collection("Program")>
Public Class OpenSystemTests

    Public Sub New()
        ProgramFixture.Start()
        SetConnection(StatusConection.DISCONNECTED)
    End Sub

    <Fact>
    Public Sub OpenedSystemShowsSerialLevelsClockAndCountersAndCloseResetsTheWindow()
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort)
        Try
            ConnectAndSearch(iPort)
            OpenSystem("0815", "1234")
            With FormMainClass
                Assert.True(.TabControlMain.Enabled)
                Assert.Equal("0815", .lblTxtSerial.Text)
                Assert.Equal("1220", .lblTxtHardLevel.Text)
                Assert.Equal("0145", .lblTxtSoftLevel.Text)
                Assert.True(.chkMaster.Checked)
                Assert.Equal(Date.Today, .pickerDate.Value.Date)
                Assert.InRange(Math.Abs((.pickerTime.Value - Date.Now).TotalMinutes), 0, 1)
                Assert.Equal("2", .lblTxtAlarmsHourAnt1.Text)
                Assert.Equal("16", .lblTxtAlarmsDayAnt1.Text)
                Assert.Equal("42", .lblTxtInsHoursCounter1.Text)
                Assert.Equal("41", .lblTxtOutsHoursCounter1.Text)
                Assert.Equal("3", .lblTxtTotalHourNearTagAlarms.Text)
                Dim mysystem As MachinesOnSystem_type = MachinesOnSystem("0815")
                Assert.Equal(4, mysystem.InfoVersion.iModel)
                Assert.Equal(145, mysystem.InfoVersion.iVersion)
                ' The open system is polled: its clock goes on.
                Dim tRead As Date = .pickerTime.Value
                WaitFor(Function() .pickerTime.Value > tRead)

                .MenuCloseSystem.PerformClick()
                Assert.False(.TabControlMain.Enabled)
                Assert.Equal("", .lblTxtSerial.Text)
                Assert.Equal("", .lblTxtAlarmsHourAnt1.Text)
                Assert.Equal("", sMachineSelected)
                ' A counters reply that the poll waited for and that comes after Close is taken, not shown.
                stcmd_serialport.iptr_cmd_tx = COMMAND.CS_GET_REFERENCIAL_CALIBRATED_TEMPERATURES
                Assert.True(HandlerCommandReceived(Nothing, "!A0B0002000100000010000800000000002A0029000000000300"))
                Assert.Equal("", .lblTxtAlarmsHourAnt1.Text)
            End With
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndTheSystemStaysClosed()
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort)
        Try
            ConnectAndSearch(iPort)
            OpenSystem("0145", "1234", "OK")
            Assert.Equal(2, DialogAnswerer.Shown.Count)
            Assert.Contains(LanguageRow(217), DialogAnswerer.Shown(1))
            Assert.False(FormMainClass.TabControlMain.Enabled)
            Assert.Equal("", FormMainClass.lblTxtSerial.Text)
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    ' Readings within 15 minutes of the PC's clock pass; beyond, the fourth reading in a row asks (row 246), and OK
    ' sets the controller's clock to the PC's (command 68). The fourth is the polled reading of a controller an hour
    ' ahead.
    <Fact>
    Public Sub ClockDriftPromptsOnTheFourthReadingAndOKSetsTheControllerClock()
        Dim iPort As Integer = FreePort()
        Dim sState As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "two-gates.txt"))
        Dim oController As Process = StartController("listen", iPort, sState.Replace("clock=0", "clock=3600"))
        Try
            ConnectAndSearch(iPort)
            OpenSystem("0815", "1234")
            Timer_1seg.Enabled = False
            Pump(300)
            ErrorTimesHora = 0

            ' OK for the prompt; Abort for a reply that would not come.
            DialogAnswerer.Answer("OK", "Abort")
            For i As Integer = 1 To 4
                UpdateTime(ClockFrame(Date.Now.AddMinutes(10)))
            Next
            For i As Integer = 1 To 3
                UpdateTime(ClockFrame(Date.Now.AddMinutes(60)))
            Next
            Assert.Empty(DialogAnswerer.Shown)
            Timer_1seg.Enabled = True
            WaitFor(Function() DialogAnswerer.Shown.Count > 0)
            Assert.Contains(LanguageRow(246), DialogAnswerer.Shown(0))
            WaitFor(Function() Math.Abs(CInt(StateValue(iPort, "0815", "clock"))) <= 2)
            Pump(1000)
            Assert.Equal(1, DialogAnswerer.Shown.Count)
        Finally
            ' Answers that no dialog took are used up here, so that they do not answer another test's dialogs.
            For i As Integer = DialogAnswerer.Shown.Count To 1
                MsgBox("")
            Next
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    ' The report file keeps the replies in GetCommands' order and maps its three "!TH" lines back to 85, 86, 63;
    ' the multipliers (98) divide the thresholds 64-66, so they are read first. 71 is read before the list.
    <Fact>
    Public Sub GetCommandsReadsTheThresholdsInTheOrderTheReportMapsBack()
        For Each iModel As Integer In New Integer() {0, 1, 2, 3, 4, 8}
            For Each iVersion As Integer In New Integer() {5, 21, 143, 144, 160, 172}
                Dim cmds As New List(Of Integer)(GetCommands(iModel, iVersion))
                Assert.DoesNotContain(71, cmds)
                Assert.True(cmds.IndexOf(85) >= 0 And cmds.IndexOf(85) < cmds.IndexOf(86) And cmds.IndexOf(86) < cmds.IndexOf(63))
                For Each iThreshold As Integer In New Integer() {64, 65, 66}
                    If cmds.Contains(iThreshold) Then Assert.InRange(cmds.IndexOf(98), 0, cmds.IndexOf(iThreshold))
                Next
            Next
        Next
    End Sub

    ' A value of one controller in the stand-in's state file.
    Private Function StateValue(ByVal iPort As Integer, ByVal sSerial As String, ByVal sKey As String) As String
        Dim bUnit As Boolean = False
        For Each sLine As String In File.ReadAllLines(StateFile(iPort))
            If sLine.StartsWith("[") Then bUnit = (sLine = "[" & sSerial & "]")
            If bUnit And sLine.StartsWith(sKey & "=") Then Return sLine.Substring(sKey.Length + 1)
        Next
        Return Nothing
    End Function

    Private Function ClockFrame(ByVal t As Date) As String
        Return "!A02" & t.ToString("yyMMddHHmmss") & "0000"
    End Function

End Class
