' The link to the gate controllers, through ModuleCommunication as the main window's menu joins it: the TCP
' client and server modes against the controller stand-in (stubs/Controller, started here on a free loopback
' port), the frame rules of the receiving side, and the connect failures.
<Collection("Program")>
Public Class LinkTests

    ' Each test starts from the disconnected program (the other tests may leave systems or channels behind).
    Public Sub New()
        ProgramFixture.Start()
        SetConnection(StatusConection.DISCONNECTED)
    End Sub

    <Fact>
    Public Sub ClientModeConnectsSearchesAndListsBothSystems()
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort)
        Try
            SetLink(2, iPort)
            FormMainClass.MenuConnect.PerformClick()
            Assert.StartsWith(LanguageRow(53), FormMainClass.StatusLabelComText.Text)
            ' The countdown panel shows until its time runs out, then the systems are listed.
            Assert.True(FormMainClass.pnlSearchSystems.Visible)
            WaitFor(Function() Not FormMainClass.pnlSearchSystems.Visible)
            AssertBothSystemsListed()
            FormMainClass.MenuDisconnect.PerformClick()
            Assert.Equal(LanguageRow(55), FormMainClass.StatusLabelComText.Text)
            Assert.True(FormMainClass.MenuConnect.Enabled)
        Finally
            oController.Kill()
        End Try
    End Sub

    ' The keyboard window: a command picked from its list goes to the link, and the reply shows in its text.
    <Fact>
    Public Sub KeyboardSendsAPickedCommandAndShowsTheTraffic()
        Dim iPort As Integer = FreePort()
        Using oController As Process = StartController("listen", iPort)
            SetLink(2, iPort)
            FormMainClass.MenuConnect.PerformClick()
            WaitFor(Function() SystemsFound.Count = 2)
            FormMainClass.bttOkWarning_Click(Nothing, EventArgs.Empty)
            FormKeyboardClass.Show()
            FormKeyboardClass.TextBoxKeyboard.Clear()
            FormKeyboardClass.cmbCommands.SelectedIndex = FormKeyboardClass.cmbCommands.FindStringExact("!ST")
            FormKeyboardClass.bttSend.PerformClick()
            WaitFor(Function() FormKeyboardClass.TextBoxKeyboard.Text.Contains("!S08"))
            FormKeyboardClass.Hide()
            FormMainClass.MenuDisconnect.PerformClick()
            oController.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub ServerModeAcceptsTheControllerAndListsBothSystems()
        Dim iPort As Integer = FreePort()
        SetLink(3, iPort)
        FormMainClass.MenuConnect.PerformClick()
        Dim oController As Process = StartController("connect", iPort)
        Try
            WaitFor(Function() bStatusConnection = StatusConection.CONNECTED_TCP)
            Assert.StartsWith(LanguageRow(53), FormMainClass.StatusLabelComText.Text)
            AssertSearchListsBothSystems()
            FormMainClass.MenuDisconnect.PerformClick()
            Assert.Equal(LanguageRow(55), FormMainClass.StatusLabelComText.Text)
        Finally
            oController.Kill()
        End Try
    End Sub

    ' A search that no controller answers (the stand-in with none in its state file) ends with an empty tree, and
    ' the link stays up.
    <Fact>
    Public Sub SearchThatFindsNoSystemEndsWithAnEmptyTreeAndStaysConnected()
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort, "# no controller" & vbLf)
        Try
            SetLink(2, iPort)
            FormMainClass.MenuConnect.PerformClick()
            Pump(1500)
            FormMainClass.bttOkWarning.PerformClick()
            Assert.False(FormMainClass.pnlSearchSystems.Visible)
            Assert.Equal(0, FormMainClass.TreeViewChannels.Nodes.Count)
            Assert.Equal(StatusConection.CONNECTED_TCP, bStatusConnection)
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    ' A search that finds one system (the stand-in with 0815 alone, channel ID 0002) lists it.
    <Fact>
    Public Sub SearchThatFindsOneSystemListsIt()
        Dim sState As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "two-gates.txt"))
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort, sState.Substring(0, sState.IndexOf("[0145]")))
        Try
            SetLink(2, iPort)
            FormMainClass.MenuConnect.PerformClick()
            WaitFor(Function() SystemsFound.Count = 1)
            FormMainClass.bttOkWarning.PerformClick()
            Assert.Equal(1, FormMainClass.TreeViewChannels.Nodes.Count)
            Assert.Equal("SN: 0815", FormMainClass.TreeViewChannels.Nodes(0).Text)
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    ' Frames as CheckSumOK and GetWordsExpected judge them, and as HandlerDataReceived takes them from the link:
    ' a good reply answers the pending command, a bad checksum is dropped, a reply split over two reads waits.
    <Fact>
    Public Sub FramesAreCheckedAndTakenWholeFromTheLink()
        Assert.Equal(20, GetWordsExpected("!A02"))
        Assert.Equal(24, GetWordsExpected("!X10"))
        Assert.Equal(0, GetWordsExpected("!102"))
        Assert.True(CheckSumOK("!A020815122001451B7A", 20))
        Assert.False(CheckSumOK("!A020815122001451B7B", 20))
        Assert.True(CheckSumOK("!X03ABC00C6", 11))

        Dim iPort As Integer = FreePort()
        Dim oListener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, iPort)
        oListener.Start()
        SetLink(2, iPort)
        FormMainClass.MenuConnect.PerformClick()
        Using oPeer As Net.Sockets.TcpClient = oListener.AcceptTcpClient()
            oListener.Stop()
            Dim oStream As Net.Sockets.NetworkStream = oPeer.GetStream()
            TimerSystemFound.Enabled = False
            FormMainClass.pnlSearchSystems.Visible = False

            stcmd_serialport.iptr_cmd_tx = 71
            stcmd_serialport.scmd_machine(71).sdata_rx = ""
            stcmd_serialport.iready_tx = 0
            Write(oStream, "!A0004910492" & vbCrLf)
            Pump(600)
            Assert.Equal("", stcmd_serialport.scmd_machine(71).sdata_rx)
            Assert.Equal(0, stcmd_serialport.iready_tx)

            Write(oStream, "!A000491")
            Pump(600)
            Assert.Equal(0, stcmd_serialport.iready_tx)
            Write(oStream, "0491" & vbCrLf)
            WaitFor(Function() stcmd_serialport.iready_tx = 1)
            Assert.Equal("!A0004910491", stcmd_serialport.scmd_machine(71).sdata_rx)
            FormMainClass.MenuDisconnect.PerformClick()
        End Using
    End Sub

    ' Nothing listening on the TCP client's port, and a serial port that does not exist: each shows its message
    ' (rows 208 and 207) and the window stays disconnected.
    <Fact>
    Public Sub ConnectFailuresShowTheirMessageAndStayDisconnected()
        SetLink(2, FreePort())
        Assert.StartsWith(LanguageRow(208), MessageShownBy(Sub() FormMainClass.MenuConnect.PerformClick()))
        Assert.Equal(StatusConection.DISCONNECTED, bStatusConnection)
        Assert.Equal(LanguageRow(55), FormMainClass.StatusLabelComText.Text)

        ' TCP server on a port that is not a number, at the first start (no listener yet), then on a port in use:
        ' nothing listens, and no client is taken as connected.
        GetType(FormMain).Assembly.GetType("Tuning.ModuleCommunication").GetField("TCPIP_Listener", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        SetLink(3, 0)
        FormSettingsClass.txtIP_PORT.Text = "port"
        FormMainClass.MenuConnect.PerformClick()
        FormMainClass.MenuDisconnect.PerformClick()
        Dim oBusy As New Net.Sockets.TcpListener(Net.IPAddress.Any, FreePort())
        oBusy.Start()
        SetLink(3, CType(oBusy.LocalEndpoint, Net.IPEndPoint).Port)
        FormMainClass.MenuConnect.PerformClick()
        Pump(1000)
        oBusy.Stop()
        Assert.Equal(StatusConection.DISCONNECTED, bStatusConnection)
        FormMainClass.MenuDisconnect.PerformClick()

        SetLink(0, 0)
        FormSettingsClass.cmbComm.Text = "/dev/ttyNOSUCHPORT"
        Assert.Equal(LanguageRow(207), MessageShownBy(Sub() FormMainClass.MenuConnect.PerformClick()))
        Assert.Equal(StatusConection.DISCONNECTED, bStatusConnection)
        Assert.True(FormMainClass.MenuConnect.Enabled)
    End Sub

    ' The end of the search (the countdown's OK) lists each system once, sorted by channel ID, ID as child.
    Private Sub AssertSearchListsBothSystems()
        WaitFor(Function() SystemsFound.Count = 2)
        FormMainClass.bttOkWarning_Click(Nothing, EventArgs.Empty)
        AssertBothSystemsListed()
    End Sub

    Private Sub AssertBothSystemsListed()
        Dim nodes As TreeNodeCollection = FormMainClass.TreeViewChannels.Nodes
        Assert.Equal(2, nodes.Count)
        Assert.Equal("SN: 0145", nodes(0).Text)
        Assert.Equal("0001", nodes(0).Nodes(0).Text)
        Assert.Equal("SN: 0815", nodes(1).Text)
        Assert.Equal("0002", nodes(1).Nodes(0).Text)
        Assert.Equal(2, MachinesOnSystem.Count)
    End Sub

    Private Sub Write(ByVal oStream As Net.Sockets.NetworkStream, ByVal sText As String)
        Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(sText)
        oStream.Write(bytes, 0, bytes.Length)
    End Sub

    ' The text of the message box that the action shows (MsgBox), closed as the user would close it.
    Private Function MessageShownBy(ByVal oAction As Action) As String
        Dim sText As String = Nothing
        Dim oTimer As New Timer With {.Interval = 200}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms
                                        If oForm.GetType().Name.Contains("MessageBox") Then
                                            sText = MessageBoxText(oForm)
                                            oTimer.Stop()
                                            oForm.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        oAction()
        oTimer.Stop()
        Return sText
    End Function

    Private Function MessageBoxText(ByVal oForm As Form) As String
        For Each oField As Reflection.FieldInfo In oForm.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If oField.FieldType Is GetType(String) AndAlso oField.Name.ToLower().Contains("text") Then
                Return CStr(oField.GetValue(oForm))
            End If
        Next
        Return oForm.Text
    End Function

End Class
