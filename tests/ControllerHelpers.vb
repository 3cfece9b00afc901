' Helpers of the tests that run the program against the controller stand-in (stubs/Controller, started on a free
' loopback port): the link settings, the stand-in's process and state file, and waiting on the windows' thread.
Public Module ControllerHelpers

    Public Sub SetLink(ByVal iType As Integer, ByVal iPort As Integer)
        stconfig.icommunication_type = iType
        stconfig.sip = "127.0.0.1"
        stconfig.sport_ip = CStr(iPort)
        FormSettingsClass.rbTCPServer.Checked = (iType = 3)
        FormSettingsClass.txtIP.Text = stconfig.sip
        FormSettingsClass.txtIP_PORT.Text = stconfig.sport_ip
    End Sub

    Public Function LanguageRow(ByVal iRow As Integer) As String
        Return CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, iRow).Value)
    End Function

    ' The corridors file's lines of the two stand-in systems (state file two-gates.txt), both in one corridor.
    Public Const LINE_0815 As String = "<CorridorName>Main entrance</CorridorName><SystemName>Gate left</SystemName><SN>0815</SN><PW>00001234</PW>"
    Public Const LINE_0145 As String = "<CorridorName>Main entrance</CorridorName><SystemName>Gate right</SystemName><SN>0145</SN><PW>00005678</PW>"

    ' The stand-in's state file for a port (a copy of the two-controller file, or sState when given).
    Public Function StateFile(ByVal iPort As Integer) As String
        Return Path.Combine(Path.GetTempPath(), "two-gates-" & iPort & ".txt")
    End Function

    ' The stand-in on a copy of its two-controller state file; returns once it listens or tries to connect.
    Public Function StartController(ByVal sMode As String, ByVal iPort As Integer, Optional ByVal sState As String = Nothing) As Process
        Dim sDir As String = AppDomain.CurrentDomain.BaseDirectory
        If sState Is Nothing Then sState = File.ReadAllText(Path.Combine(sDir, "two-gates.txt"))
        File.WriteAllText(StateFile(iPort), sState)
        Dim oInfo As New ProcessStartInfo("mono", """" & Path.Combine(sDir, "Controller.exe") & """ """ & StateFile(iPort) & """ " & sMode & " " & iPort)
        oInfo.UseShellExecute = False
        oInfo.RedirectStandardOutput = True
        Dim oProcess As Process = Process.Start(oInfo)
        If sMode = "listen" Then oProcess.StandardOutput.ReadLine()
        Return oProcess
    End Function

    Public Function FreePort() As Integer
        Dim oListener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        oListener.Start()
        Dim iPort As Integer = CType(oListener.LocalEndpoint, Net.IPEndPoint).Port
        oListener.Stop()
        Return iPort
    End Function

    ' Lets the program's timers run (the tests run on the windows' thread).
    Public Sub Pump(ByVal iMilliseconds As Integer)
        Dim tEnd As Date = Date.Now.AddMilliseconds(iMilliseconds)
        While Date.Now < tEnd
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Connects to the stand-in (TCP client) and lists its two systems, as File > Connect and the search panel's OK do.
    Public Sub ConnectAndSearch(ByVal iPort As Integer)
        SetLink(2, iPort)
        FormMainClass.MenuConnect.PerformClick()
        WaitFor(Function() SystemsFound.Count = 2)
        FormMainClass.bttOkWarning.PerformClick()
    End Sub

    ' System > Open on the node of the serial; the password window gets the first answer, other dialogs the rest.
    Public Sub OpenSystem(ByVal sSerial As String, ByVal ParamArray sAnswers() As String)
        For Each node As TreeNode In FormMainClass.TreeViewChannels.Nodes
            If node.Text = "SN: " & sSerial Then FormMainClass.TreeViewChannels.SelectedNode = node
        Next
        DialogAnswerer.Answer(sAnswers)
        FormMainClass.MenuOpenSystem.PerformClick()
    End Sub

    Public Sub WaitFor(ByVal bCondition As Func(Of Boolean))
        Dim tEnd As Date = Date.Now.AddSeconds(20)
        While Not bCondition() And Date.Now < tEnd
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(bCondition())
    End Sub

End Module
