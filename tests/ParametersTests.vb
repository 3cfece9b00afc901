' The parameters of an open system on the main window (alarm groups, flashes, receivers, antenna icons): a change
' sent to the controller stand-in and read back, the encodings of the Send* routines and the decoding of the same
' replies (UpdateParametersFromReply).
<Collection("Program")>
Public Class ParametersTests

    Public Sub New()
        ProgramFixture.Start()
        SetConnection(StatusConection.DISCONNECTED)
    End Sub

    <Fact>
    Public Sub TagAlarmChangeIsSentAndReadBackOnRefresh()
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort)
        Try
            ConnectAndSearch(iPort)
            OpenSystem("0815", "1234")
            Assert.Equal("0815", FormMainClass.lblTxtSerial.Text)
            With FormMainClass
                Assert.Equal("0.5", .cmbFirstBeepTimeTagAlarm.Text)
                .cmbFirstBeepTimeTagAlarm.SelectedIndex = 7
                Assert.Contains("c154=00040070003000200010", File.ReadAllText(StateFile(iPort)))
                .MenuRefresh.PerformClick()
                Assert.Equal("0.7", .cmbFirstBeepTimeTagAlarm.Text)
                Assert.Equal("5", .cmbTimesTagAlarm.Text)
                Assert.Equal("0.1", .cmbOffTimeRxAnt2.Text)
            End With
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    ' The people-counter auto configuration (split RX1-TX-RX2, command 62 = 3): the receivers that see each beam of
    ' 0815's counters, on 0815 and on 0145 (its password asked once), drawn as the split layout; both controllers
    ' keep their receivers and counters.
    <Fact>
    Public Sub AutoConfigurationFindsTheReceiversOfEachBeam()
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort)
        Try
            ConnectAndSearch(iPort)
            OpenSystem("0815", "1234")
            Assert.Equal("0815", FormMainClass.lblTxtSerial.Text)
            FormMainClass.TabControlMain.SelectedTab = FormMainClass.TabPagePCounter
            DialogAnswerer.Answer("5678")
            FormMainClass.bttPCAutoConfig.PerformClick()
            Assert.Equal(1, DialogAnswerer.Shown.Count)
            Dim mysystem As MachinesOnSystem_type = MachinesOnSystem("0815")
            Assert.Equal("0815", mysystem.InfoPC1.sSystemRx1A)
            Assert.Equal("0815", mysystem.InfoPC2.sSystemRx2B)
            Assert.Equal("0145", mysystem.InfoPC2.sSystemRx1B)
            Assert.Equal("", mysystem.InfoPC1.sSystemRx2B)
            Assert.Equal(POSITION_SPLIT_010, mysystem.iAntennasPositionView1)
            Assert.True(FormMainClass.lblRX2.Visible)
            Dim sState As String = File.ReadAllText(StateFile(iPort))
            Assert.Contains("c082=0101", sState)
            Assert.Contains("c129=0031", sState)
            Assert.Contains("c129=0000", sState)
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    ' Index -> hex fields, and the fallbacks when a text matches no item (or the first item of the off, evens
    ' and odds lists): the Send* routines fill sdata_tx before sending (nothing goes out while disconnected).
    <Fact>
    Public Sub SendRoutinesEncodeTheComboIndexes()
        Dim mysystem As New MachinesOnSystem_type
        mysystem.sSerial = "0815"
        mysystem.InfoVersion.iModel = 4
        MachinesOnSystem("0815") = mysystem
        sMachineSelected = "0815"
        brefresh_combovalue = True
        With FormMainClass
            SetTexts(.cmbTimesTagAlarm, "5", .cmbFirstBeepTimeTagAlarm, "0.3", .cmbOffTimeTagAlarm, "0.0", .cmbEvensBeepTagAlarm, "x", .cmbOddsBeepTagAlarm, "1.0")
            SendMachineZ1(mysystem)
            Assert.Equal("000400300016001600A0", stcmd_serialport.scmd_machine(154).sdata_tx)
            SetTexts(.cmbTimesTagAlarm, "99", .cmbFirstBeepTimeTagAlarm, "9.99", .cmbOffTimeTagAlarm, "0.1", .cmbEvensBeepTagAlarm, "0.2", .cmbOddsBeepTagAlarm, "0.3")
            SendMachineZ1(mysystem)
            Assert.Equal("00050016001000200030", stcmd_serialport.scmd_machine(154).sdata_tx)

            ' Flashes: (on + 1) * 1024 or 256, (off + 1) * 32, blinks; nothing selected counts 0.
            .cmbOnTimeRxAnt2.SelectedIndex = 1
            .cmbOffTimeRxAnt2.SelectedIndex = 0
            .cmbBlinksRxAnt2.Text = "3"
            SendMachineL2()
            Assert.Equal("0223", stcmd_serialport.scmd_machine(20).sdata_tx)
            .cmbOnTimeRxAnt1.SelectedIndex = -1
            .cmbOffTimeRxAnt1.SelectedIndex = 2
            .cmbBlinksRxAnt1.Text = "4"
            SendMachineL1()
            Assert.Equal("0064", stcmd_serialport.scmd_machine(19).sdata_tx)

            ' Old tag-alarm sound (8): models 3/4/8 add first beep and off time; silence sends times 0.
            SetTexts(.cmbTimesTagAlarm, "3", .cmbFirstBeepTimeTagAlarm, "0.0", .cmbOffTimeTagAlarm, "0.1", .cmbEvensBeepTagAlarm, "", .cmbOddsBeepTagAlarm, "")
            SendMachineBZ()
            Assert.Equal("0443", stcmd_serialport.scmd_machine(8).sdata_tx)
            SendMachineBZ(True)
            Assert.Equal("0440", stcmd_serialport.scmd_machine(8).sdata_tx)

            ' Antenna icons: one decimal digit per receiver, PCTX2 * 2 + PCTX1; the multiplier as a register write.
            SendMachineIR_("0815", 1, 1, 0, 1)
            Assert.Equal("0031", stcmd_serialport.scmd_machine(129).sdata_tx)
            SendMultiplierVAC(10)
            Assert.Equal("001900000AAA", stcmd_serialport.scmd_machine(128).sdata_tx)
            Assert.Equal("10", .cmbMultThresholdAnt3.Text)
        End With
        brefresh_combovalue = False
    End Sub

    ' The replies shown on the same controls, without sending anything back (the handlers are held off).
    <Fact>
    Public Sub RepliesAreShownOnTheMainWindowWithoutSendingBack()
        Dim mysystem As New MachinesOnSystem_type
        mysystem.sSerial = "0815"
        mysystem.InfoVersion.iModel = 4
        mysystem.InfoVersion.iVersion = 145
        MachinesOnSystem("0815") = mysystem
        sMachineSelected = "0815"
        stcmd_serialport.scmd_machine(155).sdata_tx = ""
        With FormMainClass
            UpdateParametersFromReply(155, "!A040004007000300020000F0000")
            Assert.Equal("5", .cmbTimesNearTag.Text)
            Assert.Equal("0.7", .cmbFirstBeepTimeNearTag.Text)
            Assert.Equal("0.3", .cmbOffTimeNearTag.Text)
            Assert.Equal("0.2", .cmbEvensBeepTimeNearTag.Text)
            Assert.Equal("0.0", .cmbOddsBeepTimeNearTag.Text)
            Assert.Equal("", stcmd_serialport.scmd_machine(155).sdata_tx)
            Assert.False(brefresh_combovalue)

            ' Flashes of antenna 2 as SendMachineL2 encodes them (0223: on item 1, off item 0, 3 blinks).
            UpdateParametersFromReply(20, "!A00022302230")
            Assert.Equal(1, .cmbOnTimeRxAnt2.SelectedIndex)
            Assert.Equal(0, .cmbOffTimeRxAnt2.SelectedIndex)
            Assert.Equal("3", .cmbBlinksRxAnt2.Text)

            UpdateParametersFromReply(129, "!A00003100310")
            Assert.Equal("ON", .lblAntRx2Side2.Tag)
            Assert.Equal("ON", .lblAntRx2Side1.Tag)
            Assert.Equal("OFF", .lblAntRx1Side2.Tag)
            Assert.Equal("ON", .lblAntRx1Side1.Tag)
            UpdateParametersFromReply(82, "!A00010001000")
            Assert.Equal("ON", .lblIcoPCounter2.Tag)
            Assert.Equal("OFF", .lblIcoPCounter1.Tag)

            ' Multipliers: one for all before firmware 171, one digit per antenna after.
            UpdateParametersFromReply(98, "!A00000200020")
            Assert.Equal("2", .cmbMultThresholdAnt3.Text)
            mysystem.InfoVersion.iVersion = 180
            MachinesOnSystem("0815") = mysystem
            UpdateParametersFromReply(98, "!A00032103210")
            Assert.Equal("1", .cmbMultThresholdAnt1.Text)
            Assert.Equal("3", .cmbMultThresholdAnt3.Text)

            ' Old firmware's tag-alarm sound (8), as SendMachineBZ encodes it; newer firmware leaves it alone.
            Dim sTimes As String = .cmbTimesTagAlarm.Text
            UpdateParametersFromReply(8, "!A00001F001F0")
            Assert.Equal(sTimes, .cmbTimesTagAlarm.Text)
            mysystem.InfoVersion.iVersion = 100
            MachinesOnSystem("0815") = mysystem
            UpdateParametersFromReply(8, "!A00044304430")
            Assert.Equal("3", .cmbTimesTagAlarm.Text)
            Assert.True(.chkSilenceTagAlarm.Checked)
            Assert.Equal(0, .cmbFirstBeepTimeTagAlarm.SelectedIndex)
            Assert.Equal(1, .cmbOffTimeTagAlarm.SelectedIndex)
        End With
    End Sub

    Private Sub SetTexts(ByVal ParamArray args() As Object)
        For i As Integer = 0 To args.Length - 1 Step 2
            CType(args(i), ComboBox).Text = CStr(args(i + 1))
        Next
    End Sub

End Class
