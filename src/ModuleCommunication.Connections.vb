' Manages the physical links to remote systems over a direct serial port, a modem port, an
' outgoing TCP client or a TCP listener, and builds the tree of systems found on them. Each open
' link is an InfoPhysicalLayer entry in PhysicalLayerData, keyed by 0 for the serial port and the
' TCP client, or by remote IP string for clients accepted by the listener. The connect routines
' open a link, register it, set the connection status and may start SearchMachines. The read and
' write routines look up an entry by key, move ASCII bytes, and reconnect when the transfer fails.
' Serial numbers reported by systems gather in SystemsFound, and DisplaySystemsonTreeView then
' queries each one and passes those that answer to UpdateTreview, which fills the tree and
' MachinesOnSystem.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Text
Partial Module ModuleCommunication

    ''' <summary>
    ''' Adds a root node "SN: " &amp; sSerial without checking for an existing one, with a child
    ''' node for the ID when sID is not empty. The child uses icon 5 when iPixelY is below 1 and
    ''' icon 4 otherwise. The system is then recorded in MachinesOnSystem under its serial,
    ''' replacing any earlier record.
    ''' </summary>
    Public Sub AddSystemOnTreview(ByVal oKey As Object, ByVal sSerial As String, ByVal sID As String, ByVal icmd As Integer)
        Dim tNodePC, tNodeID As TreeNode
        Dim COMM_CONFIG_SYSTEM As New MachinesOnSystem_type
        Try
            tNodePC = FormMainClass.TreeViewChannels.Nodes.Add("SN: " & sSerial)
            tNodePC.Name = "SN: " & sSerial
            tNodePC.ImageIndex = 0
            tNodePC.SelectedImageIndex = 0
            If sID <> "" Then
                tNodeID = tNodePC.Nodes.Add(sID)
                tNodeID.Name = sID
                If iPixelY < 1 Then
                    tNodeID.ImageIndex = 5
                    tNodeID.SelectedImageIndex = 5
                Else
                    tNodeID.ImageIndex = 4
                    tNodeID.SelectedImageIndex = 4
                End If
                tNodePC.Expand()
            End If
            FormMainClass.TreeViewChannels.SelectedNode = tNodePC
            FormMainClass.MenuKeyboard.Enabled = True
            ' Starts from the stored record for this serial so that its other fields carry over;
            ' only serial, ID and key are overwritten below.
            COMM_CONFIG_SYSTEM = MachinesOnSystem(sSerial)
            FormMainClass.MenuDisconnect.Enabled = True
            COMM_CONFIG_SYSTEM.sSerial = sSerial
            COMM_CONFIG_SYSTEM.sID = sID
            COMM_CONFIG_SYSTEM.oKey = oKey
            If MachinesOnSystem.Contains(sSerial) Then
                MachinesOnSystem(sSerial) = COMM_CONFIG_SYSTEM
            Else
                MachinesOnSystem.Add(sSerial, COMM_CONFIG_SYSTEM)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts a system in the tree only when it is new or its ID changed; an unchanged system leaves
    ''' both the tree and MachinesOnSystem as they are. Unlike AddSystemOnTreview, adding a node
    ''' here also hides the search panel and stops TimerSystemFound.
    ''' </summary>
    Public Sub UpdateTreview(ByVal oKey As Object, ByVal sSerial As String, ByVal sID As String, ByVal icmd As Integer)
        Dim tNodePC, tNodeID As TreeNode
        Dim bSystemExist As Boolean
        Dim COMM_CONFIG_SYSTEM As New MachinesOnSystem_type
        Try
            bSystemExist = False
            COMM_CONFIG_SYSTEM = MachinesOnSystem(sSerial)
            For Each tNodePC In FormMainClass.TreeViewChannels.Nodes
                ' Matches on the last four characters of the root text, so serials are expected to
                ' be four characters long: "SN: 00A3" matches sSerial "00A3".
                If Right(tNodePC.Text, 4) = sSerial Then
                    bSystemExist = True
                    ' Only a system already shown with an ID child can be found stale; with an
                    ' empty sID, or a node with no children, a match is kept as it is.
                    If (sID <> "") And (tNodePC.GetNodeCount(True) > 0) Then
                        tNodeID = tNodePC.LastNode
                        If Right(tNodeID.Text, 4) <> sID Then
                            ' A different ID on the last child removes the whole system node so
                            ' that it is rebuilt below. The loop exits at once because the node
                            ' collection has just changed.
                            FormMainClass.TreeViewChannels.Nodes.Remove(tNodePC)
                            bSystemExist = False
                            Exit For
                        End If
                    End If
                End If
            Next
            ' Reached for a serial not yet in the tree, or for one whose node was just removed
            ' because its ID changed.
            If bSystemExist = False Then
                Try
                    tNodePC = FormMainClass.TreeViewChannels.Nodes.Add("SN: " & sSerial)
                    tNodePC.Name = "SN: " & sSerial
                    tNodePC.ImageIndex = 0
                    tNodePC.SelectedImageIndex = 0
                    If sID <> "" Then
                        tNodeID = tNodePC.Nodes.Add(sID)
                        tNodeID.Name = sID
                        If iPixelY < 1 Then
                            tNodeID.ImageIndex = 5
                            tNodeID.SelectedImageIndex = 5
                        Else
                            tNodeID.ImageIndex = 4
                            tNodeID.SelectedImageIndex = 4
                        End If
                        tNodePC.Expand()
                    End If
                    FormMainClass.TreeViewChannels.SelectedNode = tNodePC
                    FormMainClass.MenuKeyboard.Enabled = True
                    FormMainClass.pnlSearchSystems.Visible = False
                    TimerSystemFound.Enabled = False
                    COMM_CONFIG_SYSTEM = MachinesOnSystem(sSerial)
                    FormMainClass.MenuDisconnect.Enabled = True
                    COMM_CONFIG_SYSTEM.sSerial = sSerial
                    COMM_CONFIG_SYSTEM.sID = sID
                    COMM_CONFIG_SYSTEM.oKey = oKey
                    If MachinesOnSystem.Contains(sSerial) Then
                        MachinesOnSystem(sSerial) = COMM_CONFIG_SYSTEM
                    Else
                        MachinesOnSystem.Add(sSerial, COMM_CONFIG_SYSTEM)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
    '*************************************************************************************************************************
    'Descripcion: Acepta la coneccion entrante y la agrega en el Hashtable "ClientesConectados" 
    'Parámetros: Ninguno
    'Valor de retorno: Ninguno
    '*************************************************************************************************************************
    Public Sub AcceptEntranceConnectionTCP()
        ' Called by polling. It accepts at most one pending client per call and does nothing when
        ' no request is waiting.
        Dim ClienteConectado As New InfoPhysicalLayer

        Dim sIPAddress As Object
        Try
            'Verifica si esta llegando un pedido de coneccion
            If TCPIP_Listener.Pending = False Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' Only the first client changes the connection status to 2 and writes the connected text
        ' with the listening port to the status bar.
        If PhysicalLayerData.Count = 0 Then
            SetConnection(2)
            FormMainClass.StatusLabelComText.Text = FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 53).Value & ". "
            FormMainClass.StatusLabelComText.Text &= FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 11).Value
            FormMainClass.StatusLabelComText.Text &= ": " & FormSettingsClass.txtIP_PORT.Text
        End If
        ClienteConectado.sBufferRx = ""
        ClienteConectado.sBufferTx = ""
        Try
            'Acepta la conneccion
            ClienteConectado.SocketClient = TCPIP_Listener.AcceptTcpClient
            ClienteConectado.sStrmCliente = ClienteConectado.SocketClient.GetStream
            ' Clients are keyed by remote IP string. A reconnect from the same IP closes and replaces
            ' the entry without a new search, and two clients from one IP share a single entry.
            sIPAddress = GetIPAddress(ClienteConectado.SocketClient.Client.RemoteEndPoint)
            'Si el cliente no esta conectado se conecta
            If PhysicalLayerData.Contains(sIPAddress) Then
                PhysicalLayerData(sIPAddress).SocketClient.Close()
                PhysicalLayerData(sIPAddress) = ClienteConectado
            Else
                PhysicalLayerData.Add(sIPAddress, ClienteConectado)
                ' Only a client from a new IP starts a machine search on its link.
                SearchMachines(sIPAddress, False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    '************************************************************************************************************************
    ' Descripcion:  Devuelve la IP del un cliente conectado 
    ' Parámetros:   oKey (IPEndPoint del cliente)
    ' Valor de retorno: La IP del cliente
    '************************************************************************************************************************
    Public Function GetIPAddress(ByVal oKey As Object) As String
        Dim ipep As System.Net.IPEndPoint = CType(oKey, System.Net.IPEndPoint)
        Return ipep.Address.ToString()
    End Function

    ''' <summary>
    ''' Sends text as ASCII on the TCP link stored under oKey, so any character outside ASCII is
    ''' sent as "?".
    ''' </summary>
    Public Sub WriteSocket(ByVal oKey As Object, ByVal sDataTx As String)
        Dim ClienteConectado As New ModuleCommunication.InfoPhysicalLayer

        Dim Buffer() As Byte
        Try
            'Cuando se deconecto el cliente
            If oKey Is Nothing Then
                ' An empty key falls back to 0, the key used by the outgoing TCP client link.
                oKey = 0
            End If
            ClienteConectado = PhysicalLayerData(oKey)
            If ClienteConectado.sStrmCliente.CanWrite Then
                'escribe el buffer de transmision
                Buffer = System.Text.ASCIIEncoding.ASCII.GetBytes(sDataTx)
                ClienteConectado.sStrmCliente.Write(Buffer, 0, Buffer.Length)
            End If
        Catch ex As Exception
            ' A missing entry, a closed stream or a failed write all end here. Only an outgoing
            ' TCP client (communication type 2) that is not marked DISCONNECTED is reconnected.
            ' The text being sent is not sent again.
            If stConfig.iCommunication_Type = 2 And bStatusConnection <> StatusConection.DISCONNECTED Then
                ConnectTCPIPClient()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reopens the serial link without changing the connection status, starting a search or showing
    ''' a message. Returns False on any failure.
    ''' </summary>
    Public Function ReConnectSerialPort() As Boolean
        Dim bConnected As Boolean = False
        Dim ClienteConectado As New ModuleCommunication.InfoPhysicalLayer
        Dim oSerialPort As New SerialPort
        Try
            ' Type 0 is a direct COM port with RTS and DTR off. Type 1 is the modem port with RTS
            ' and DTR on. Any other type keeps the SerialPort default port name.
            If stConfig.iCommunication_Type = 0 Then
                oSerialPort.PortName = FormSettingsClass.cmbComm.Text
                oSerialPort.RtsEnable = False
                oSerialPort.DtrEnable = False
            ElseIf stConfig.iCommunication_Type = 1 Then
                oSerialPort.PortName = FormSettingsClass.cmbCommModem.Text
                oSerialPort.RtsEnable = True
                oSerialPort.DtrEnable = True
            End If
            ' 19200 baud, 8 data bits, no parity and 1 stop bit, with 5-second read and write
            ' timeouts; these match ConnectSerialPort.
            oSerialPort.BaudRate = 19200
            oSerialPort.Parity = Parity.None
            oSerialPort.DataBits = 8
            oSerialPort.StopBits = StopBits.One
            oSerialPort.Handshake = Handshake.None
            oSerialPort.WriteTimeout = 5000
            oSerialPort.ReadTimeout = 5000
            oSerialPort.DiscardNull = False
            If Not oSerialPort.IsOpen Then
                oSerialPort.Open()
            End If
            ClienteConectado.SerialPort1 = oSerialPort
            ClienteConectado.sBufferRx = ""
            ClienteConectado.sBufferTx = ""
            ' Only one serial link is kept: every other entry is dropped and the port is
            ' registered under key 0, where the serial read and write routines look for it.
            If PhysicalLayerData.Count > 0 Then
                PhysicalLayerData.Clear()
            End If
            PhysicalLayerData.Add(0, ClienteConectado)
            bConnected = True
        Catch ex As Exception
        End Try
        Return bConnected
    End Function
    '****************************************************************************************************************************************
    'Función que escribe una determinada cadena por el puerto serie del computador
    'Escribe una cadena de control en el puerto serial addi-data
    '****************************************************************************************************************************************
    Sub WriteSerialPort(ByVal sDataTx As String)
        Dim ClienteConectado As New ModuleCommunication.InfoPhysicalLayer
        Dim Buffer() As Byte
        If PhysicalLayerData.Count > 0 Then
            ClienteConectado = PhysicalLayerData.Item(0)
            Try
                If ClienteConectado.SerialPort1.IsOpen Then
                    Buffer = System.Text.ASCIIEncoding.ASCII.GetBytes(sDataTx)
                    ClienteConectado.SerialPort1.Write(Buffer, 0, Buffer.Length)
                End If
            Catch ex As Exception
                Try
                    ClienteConectado.SerialPort1.Close()
                    ReConnectSerialPort()
                Catch ex2 As Exception
                End Try
            End Try
        End If
    End Sub

    ' Nombre:           Leer bytes por el puerto serial RS232 (Metodo1)
    ' Función especial: Reception de bytes por el puerto serial de Windows
    Function ReadSerialPort() As String
        Dim Cadena As String = ""
        Dim ClienteConectado As New ModuleCommunication.InfoPhysicalLayer
        If PhysicalLayerData.Count > 0 Then
            ClienteConectado = PhysicalLayerData.Item(0)
            Try
                If ClienteConectado.SerialPort1.IsOpen Then
                    Cadena = ClienteConectado.SerialPort1.ReadExisting
                End If
            Catch ex As Exception
                Try
                    ClienteConectado.SerialPort1.Close()
                    ReConnectSerialPort()
                Catch ex2 As Exception
                End Try
            End Try
        End If
        Return Cadena
    End Function

    ''' <summary>
    ''' Reads at most 257 bytes per call, because New Byte(256) allocates indexes 0 to 256. A longer
    ''' message needs repeated calls, and its pieces are decoded as ASCII.
    ''' </summary>
    Public Function ReadSocket(ByVal oKey As Object) As String
        Dim sDataRx As String = ""
        Dim Buffer() As Byte
        Dim iBytesSent As Integer
        Dim ClienteConectado As New ModuleCommunication.InfoPhysicalLayer
        Try
            ' recepcion por Socket TCPIP
            ClienteConectado = PhysicalLayerData(oKey)
            Buffer = New Byte(256) {}
            'Si hay datos para leer los lee
            If ClienteConectado.sStrmCliente.CanRead AndAlso ClienteConectado.sStrmCliente.DataAvailable Then
                iBytesSent = ClienteConectado.sStrmCliente.Read(Buffer, 0, Buffer.Length)
                sDataRx = System.Text.Encoding.ASCII.GetString(Buffer, 0, iBytesSent)
            End If
        Catch ex As Exception

        End Try
        Return sDataRx
    End Function

    ''' <summary>
    ''' Dials in two steps: modem command 0 is sent first, and only if it gets a reply is command 1
    ''' sent with the phone number from the settings.
    ''' </summary>
    Public Sub ConnectModem()
        Dim iCmdPhoneNumber(0) As Integer
        Dim iCmdCallNumber(0) As Integer
        Dim iTimerMonitoring As Integer
        Dim sMessage As String


        iCmdPhoneNumber(0) = 0
        iCmdCallNumber(0) = 1
        If FormSettingsClass.txtNumTelefono.Text <> "" Then
            FormMainClass.StatusLabelComText.Text = "Connecting... Calling "
            FormMainClass.StatusLabelComText.Text &= FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 8).Value
            stcmd_serialport.iCmd_Rx_Type = 0
            ' The reply field is cleared before sending, so a reply left over from an earlier
            ' exchange cannot pass the check below.
            stcmd_serialport.sCmd_Modem(0).sdata_Tx = ""
            stcmd_serialport.sCmd_Modem(0).sdata_Rx = ""
            SendSequenceToSystem(0, iCmdPhoneNumber, True)
            If stcmd_serialport.sCmd_Modem(0).sdata_Rx <> "" Then
                ' The answer timer is raised to 120000 ms (2 minutes) for the time it takes to
                ' dial, and its earlier interval is restored afterwards.
                iTimerMonitoring = TimerAnswerCmd.Interval
                TimerAnswerCmd.Interval = 120000
                stcmd_serialport.sCmd_Modem(1).sdata_Tx = FormSettingsClass.txtNumTelefono.Text
                SendSequenceToSystem(0, iCmdCallNumber, True)
                TimerAnswerCmd.Interval = iTimerMonitoring
            Else
                SetConnection(StatusConection.DISCONNECTED)
            End If
        Else
            ' With no phone number set, the user sees message row 206 and the link is marked
            ' disconnected.
            sMessage = FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 206).Value
            MsgBox(sMessage, MsgBoxStyle.Information, "Warning")
            SetConnection(StatusConection.DISCONNECTED)
        End If
    End Sub

    ''' <summary>
    ''' Opens the serial link with the same settings as ReConnectSerialPort and registers it under
    ''' key 0. A direct port (type 0) is then marked connected (status 2) and may start a search. A
    ''' modem port (type 1) is marked with status 1.
    ''' </summary>
    Public Function ConnectSerialPort(ByVal bSearchMachines As Boolean) As Boolean
        Dim bExito As Boolean = False
        Dim ClienteConectado As New ModuleCommunication.InfoPhysicalLayer
        Dim oSerialPort As New SerialPort
        Dim sMessage As String
        Try
            If stConfig.iCommunication_Type = 0 Then
                oSerialPort.PortName = FormSettingsClass.cmbComm.Text
                oSerialPort.RtsEnable = False
                oSerialPort.DtrEnable = False
            ElseIf stConfig.iCommunication_Type = 1 Then
                oSerialPort.PortName = FormSettingsClass.cmbCommModem.Text
                oSerialPort.RtsEnable = True
                oSerialPort.DtrEnable = True
            End If
            oSerialPort.BaudRate = 19200
            oSerialPort.Parity = Parity.None
            oSerialPort.DataBits = 8
            oSerialPort.StopBits = StopBits.One
            oSerialPort.Handshake = Handshake.None
            oSerialPort.WriteTimeout = 5000
            oSerialPort.ReadTimeout = 5000
            oSerialPort.DiscardNull = False
            If Not oSerialPort.IsOpen Then
                oSerialPort.Open()
            End If
            ClienteConectado.SerialPort1 = oSerialPort
            ClienteConectado.sBufferRx = ""
            ClienteConectado.sBufferTx = ""
            If PhysicalLayerData.Count > 0 Then
                PhysicalLayerData.Clear()
            End If
            PhysicalLayerData.Add(0, ClienteConectado)
            bExito = True
            If stConfig.iCommunication_Type = 0 Then
                SetConnection(2)
                If bSearchMachines Then
                    SearchMachines(0, True)
                End If
            ElseIf stConfig.iCommunication_Type = 1 Then
                SetConnection(1)
            End If

        Catch ex As Exception
            sMessage = FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 207).Value
            MsgBox(sMessage, MsgBoxStyle.OkOnly, "Warning")
            TimerScan.Enabled = False
            SetConnection(StatusConection.DISCONNECTED)
        End Try
        Return bExito
    End Function

    ''' <summary>
    ''' Opens or reopens the outgoing TCP link under key 0. A first connection sets status 2, clears
    ''' the receive buffer and searches for machines. A reconnect replaces the entry and only
    ''' refreshes the status text.
    ''' </summary>
    Public Sub ConnectTCPIPClient()
        Dim SocketClient As New InfoPhysicalLayer
        Dim sData, sMessage As String
        ' GetTCPIPClient processes window messages while it waits, so this flag stops a second
        ' connect from starting during that wait, for example one started by a failed WriteSocket.
        If bConnectingClient Then
            Exit Sub
        End If
        sData = FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 10).Value & ": " & FormSettingsClass.txtIP.Text & " "
        sData &= FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 11).Value & ": " & FormSettingsClass.txtIP_PORT.Text

        FormMainClass.StatusLabelComText.Text = "Connecting " & sData

        FormMainClass.MenuDisconnect.Enabled = True
        'Si existe el cliente conectado lo limpia
        If PhysicalLayerData.ContainsKey(0) Then
            SocketClient = PhysicalLayerData.Item(0)
            SocketClient.sStrmCliente.Close()
            SocketClient.SocketClient.Close()
            SocketClient.SocketClient.Client.Close()
        End If
        ' GetTCPIPClient can return Nothing. Checking Connected on it then throws, and the catch
        ' below shows the failure message.
        SocketClient.SocketClient = GetTCPIPClient(0)
        sMessage = FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 208).Value
        Try
            If SocketClient.SocketClient.Connected Then
                SocketClient.sStrmCliente = SocketClient.SocketClient.GetStream
                ' The key is only present here when an earlier link was cleared above, so this
                ' branch separates a first connect from a reconnect.
                If PhysicalLayerData.ContainsKey(0) = False Then
                    SocketClient.sBufferRx = ""
                    SocketClient.sBufferTx = ""
                    PhysicalLayerData.Add(0, SocketClient)
                    SetConnection(2)
                    ClearBufferRx()
                    SearchMachines(0, True)
                Else
                    PhysicalLayerData(0) = SocketClient
                    FormMainClass.StatusLabelComText.Text = FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 53).Value & " " & sData
                End If
            Else
                ' The client came back without connecting, so it is closed and the user is shown
                ' message row 208 with the address and port.
                SocketClient.SocketClient.Close()
                MsgBox(sMessage & " " & sData, MsgBoxStyle.OkOnly, "Warning")
                SetConnection(StatusConection.DISCONNECTED)
            End If
        Catch ex As Exception
            MsgBox(sMessage & " " & sData, MsgBoxStyle.OkOnly, "Warning")
            SetConnection(StatusConection.DISCONNECTED)
        End Try
    End Sub

    '*************************************************************************************************************************
    'Descripcion: Se conecta al servidor TCP/IP
    'Parámetros: okey
    'Valor de retorno: El TcpClient creado, o Nothing si falla.
    '*************************************************************************************************************************
    Public Function GetTCPIPClient(ByVal okey As Object) As TcpClient
        ' Starts an asynchronous connect to stConfig.sip and stConfig.sport_ip, then waits by
        ' processing window messages until TCPResponded sets TCPIP_Conn_Responded. The client is
        ' returned whether or not the connect succeeded, so callers must check Connected.
        Dim callBack As New AsyncCallback(AddressOf TCPResponded)
        Dim Client As TcpClient
        TCPIP_Conn_Responded = False
        bConnectingClient = True
        Try
            Client = New TcpClient()
            ' CInt throws on a port that is not numeric; the function then returns Nothing.
            Client.BeginConnect(stConfig.sip, CInt(stConfig.sport_ip), callBack, Client)
            While TCPIP_Conn_Responded = False
                Application.DoEvents()
            End While
            GetTCPIPClient = Client
            Client = Nothing       'Libera el objeto
        Catch ex As Exception
            GetTCPIPClient = Nothing
        End Try
        ' Runs after the Try block on both paths, so a failed attempt does not block later
        ' connects.
        bConnectingClient = False
    End Function
    '*************************************************************************************************************************
    'Descripcion: Responde al requerimeinto de la coneccion
    'Parámetros: ar (Es el objetos que encapsula el estado del Calback)
    'Valor de retorno: Ninguno
    '*************************************************************************************************************************
    Public Sub TCPResponded(ByVal ar As IAsyncResult)
        ' Runs as the BeginConnect callback on a thread-pool thread. It ends the connect on the
        ' client that was passed as the state object.
        Dim Cliente As Net.Sockets.TcpClient
        TCPIP_Conn_Responded = True 'aunque salga por excepción debe salir del loop donde se espera el fin de esta function
        Cliente = CType(ar.AsyncState, Net.Sockets.TcpClient)  'Recupera el objeto TCPClient, que se conect

        Try
            ' A refused or unreachable connect throws here and is swallowed, which leaves the
            ' client unconnected for the caller to detect.
            Cliente.EndConnect(ar)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Listens for incoming TCP clients on every local interface, on the port typed in the
    ''' settings. TCPIP_ListenerStarted records whether the listener is running.
    ''' </summary>
    Public Sub ConnectTCPIPServer()
        'Se Inicializa el Listener TCP/IP
        FormMainClass.StatusLabelComText.Text = "Connecting... Listening "
        FormMainClass.StatusLabelComText.Text &= FormLanguagesClass.DataGridLanguages.Item(stConfig.iLanguage, 11).Value
        FormMainClass.StatusLabelComText.Text &= ": " & FormSettingsClass.txtIP_PORT.Text
        FormMainClass.MenuDisconnect.Enabled = True
        FormMainClass.MenuConnect.Enabled = False
        Try
            ' Timers are started before the listener. If creating or starting it fails, for example
            ' on a non-numeric port or a port in use, they are reset again below.
            ResetTimers(True)
            TCPIP_Listener = New TcpListener(Net.IPAddress.Any, CInt(FormSettingsClass.txtIP_PORT.Text))
            Try
                TCPIP_Listener.Start()
            Catch ex As Exception
                ' Stops the listener that failed to start, then rethrows so that the outer catch
                ' resets the timers and the flag.
                TCPIP_Listener.Stop()
                Throw
            End Try
            TCPIP_ListenerStarted = True
        Catch ex As Exception
            ResetTimers(False)
            ' The Nothing check covers a failure before any listener has been created.
            If TCPIP_Listener IsNot Nothing Then TCPIP_Listener.Stop()
            TCPIP_ListenerStarted = False
        End Try
    End Sub
    '************************************************************************************************************************
    ' Descripcion:  Comprueba que SerialNumber este en el hashTable SystemsFound, si no esta lo agrega
    ' Parámetros:   oKey, strama
    ' Valor de retorno: None
    '************************************************************************************************************************
    Public Sub AddIDOnSystemsFound(ByVal oKey As Object, ByVal strama As String)
        Dim sSerialNumber As String

        If InStr(2, strama, "!") > 0 Then
        Else
            sSerialNumber = Mid(strama, 5, 4)
            ' Only the first report of a serial is stored, with the key of the link it arrived on.
            ' That report also sends "!CI" with the serial and updates the count label, and
            ' repeated reports are ignored.
            If SystemsFound.Contains(sSerialNumber) = False Then
                SystemsFound.Add(sSerialNumber, oKey)
                SendData("!CI" & sSerialNumber & vbNewLine)
                FormMainClass.lblNumberSystemsFound.Text = SystemsFound.Count
            End If
        End If
    End Sub
    '************************************************************************************************************************
    ' Descripcion: Muestra en el TreeView los sistemas ubicados acomando..? 
    ' Parámetros: None
    ' Valor de retorno: None
    '************************************************************************************************************************
    Public Sub DisplaySystemsonTreeView()
        Dim iIndex As Integer
        Dim oKey As Object
        Dim sSerialNumber As String
        Dim bytSearchID(2) As Integer ' Comando de busqueda de la identificacion de los sistemas
        Dim iKeys() As Integer
        Dim sKey As String
        bytSearchID(0) = 108 ' l ( Used to recognize the id channel ) ( l = [message]<CR> --> l<CR> )
        bytSearchID(1) = 32
        bytSearchID(2) = 133  'Receive the id-channel ( l = [number]<CR>[message]<CR> )

        ReDim iKeys(SystemsFound.Keys.Count - 1)
        iIndex = 0
        Try
            For Each sKey In SystemsFound.Keys
                ' Keys are read as hexadecimal, so one key that is not hex ends the whole routine
                ' before anything is shown.
                iKeys(iIndex) = CInt("&H" & sKey)
                iIndex = iIndex + 1
            Next
        Catch ex As Exception
            Exit Sub
        End Try
        ' Sorting is by numeric value, so keys "0010" and "000F" become 16 and 15, then 15 and 16,
        ' and are queried as "000F" and then "0010".
        Array.Sort(iKeys) ' ordena de menor a mayor 
        Try
            For iIndex = 0 To iKeys.Length - 1
                ' Rebuilds the four-digit key from the number: 15 gives Hex "F", which is padded
                ' to "000F".
                sSerialNumber = Right("0000" & Hex(iKeys(iIndex)), 4)
                oKey = SystemsFound.Item(sSerialNumber)
                ' Set on every pass, so after the loop it holds the last serial queried, which is
                ' the highest one.
                sMachineSelected = sSerialNumber
                ' The serial goes into the data sent by command 32, so that the sequence addresses
                ' this system. The reply field of command 133 is cleared so that only a reply from
                ' this system counts.
                stcmd_serialport.sCmd_Machine(32).sdata_Tx = sSerialNumber
                stcmd_serialport.sCmd_Machine(133).sdata_Tx = ""
                stcmd_serialport.sCmd_Machine(133).sdata_Rx = ""
                SendSequenceToSystem(oKey, bytSearchID, True)
                If stcmd_serialport.sCmd_Machine(133).sdata_Rx <> "" Then
                    ' The serial number just queried is the system, and characters 5 to 8 of the
                    ' reply are its channel ID.
                    UpdateTreview(oKey, sSerialNumber, Mid(stcmd_serialport.sCmd_Machine(133).sdata_Rx, 5, 4), 107)
                End If
            Next
        Catch ex As Exception
            Exit Sub
        End Try
        ' Scrolls the tree so that its first system node is visible.
        If FormMainClass.TreeViewChannels.Nodes.Count > 0 Then FormMainClass.TreeViewChannels.Nodes.Item(0).EnsureVisible()
    End Sub

End Module
