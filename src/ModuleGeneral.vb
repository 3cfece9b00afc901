Partial Module ModuleGeneral

    ' Form globals: every module reaches the windows through these. FormMainClass is the main window that
    ' My.Application shows, and FormLanguagesClass is the default instance (SendDiscovery reads it that way).
    Public FormMainClass As FormMain
    Public FormLanguagesClass As FormLanguages
    Public FormSettingsClass As FormSettings


    ' Settings of the program (kept in My.Settings between starts).
    Public Structure stconfig_type
        Dim ilanguage As Integer
        Dim slanguage As String
        Dim sdateformat As String
        Dim icommunication_type As Integer
        Dim sip As String
        Dim sport_ip As String
    End Structure
    Public stconfig As stconfig_type

    ' One command of the controller: the text sent, its argument, the head of the reply expected and the last reply.
    Public Structure stcmd_type
        Dim scmd_tx As String
        Dim sdata_tx As String
        Dim scmd_rx As String
        Dim sdata_rx As String
    End Structure

    ' Command table of the link plus the state of the sequence being sent.
    ' iready_tx: 0 wait for the reply, 1 send the next, 2 resend, 3 restart the sequence, 4 abort.
    ' icmd_rx_type: 0 modem text, 1 "!" frames, 2 history text block.
    Public Structure stcmd_serialport_type
        Dim scmd_machine() As stcmd_type
        Dim scmd_modem() As stcmd_type
        Dim iptr_cmd_tx As Integer
        Dim iready_tx As Integer
        Dim icmd_rx_type As Integer
    End Structure
    Public stcmd_serialport As stcmd_serialport_type = GetCommandTable()

    ' Counters of one hour (or of the current hour) of a system.
    Public Structure InfoTablesResultDatosHoraType
        Dim sFillFecha As String
        Dim sFillDataHora As String
        Dim sFillAlarmas1 As Integer
        Dim sFillAlarmas2 As Integer
        Dim sFillAlarmas3 As Integer
        Dim sFillEntradas1 As Integer
        Dim sFillSalidas1 As Integer
        Dim sFillEntradas2 As Integer
        Dim sFillSalidas2 As Integer
        Dim sFillAlarmasNearTag As Integer
        Dim sFillContadorPowerOn As Integer
        Dim sFillContadorJammer As Integer
        Dim sFillEstadoAntiJammer As Integer
        Dim sFillEstadoContador1 As Integer
        Dim sFillEstadoContador2 As Integer
    End Structure

    Public Structure InfoVersion_type
        Dim iModel As Integer
        Dim iVersion As Integer
        Dim iHardwareLevel As Integer
    End Structure

    Public Structure InfoPassword_type
        Dim bPasswordAsked As Boolean
        Dim sPassword As String
    End Structure

    ' Serials of the receivers that see a people counter's transmitter, per receiver side.
    Public Structure InfoPC_type
        Dim sSystemRx1A As String
        Dim sSystemRx1B As String
        Dim sSystemRx2A As String
        Dim sSystemRx2B As String
    End Structure

    ' One system (controller) found on the link, kept in MachinesOnSystem under its serial.
    Public Structure MachinesOnSystem_type
        Enum eConfiguration
            DUAL = 0
            DUAL_RXTX = 1
            DUAL_TXRX = 2
            SPLIT_RX1TXRX2 = 3
        End Enum
        Dim oKey As Object
        Dim sSerial As String
        Dim sID As String
        Dim InfoVersion As InfoVersion_type
        Dim InfoPassword As InfoPassword_type
        Dim bAccessMaintenance As Boolean
        Dim InfoPC1 As InfoPC_type
        Dim InfoPC2 As InfoPC_type
        Dim iConfiguration As Integer
        Dim iAntennasPositionView1 As Integer
        Dim iAntennasPositionView2 As Integer
        Dim AlarmHour As InfoTablesResultDatosHoraType
        Dim AlarmHistorial As Hashtable
    End Structure

    ' Indexes of stcmd_serialport.scmd_machine used by name (GetCommandTable sets each). CS_NULL sends only CR LF;
    ' CS_SLEEP is the discovery command (13); page 0 of the main window polls the clock (69) and the people counter (127).
    Public Enum COMMAND
        CS_NULL = 0
        CS_SET_MITSUBISHI_DELAY = 1
        CS_SET_MITSUBISHI_TIMERS = 2
        CS_GET_RFI_FRAMEWORK = 3
        CS_SLEEP = 13
        CS_Get_REFERENCIAL_CALIBRATED = 69
        CS_GET_REFERENCIAL_CALIBRATED_TEMPERATURES = 127
        CS_ACK_SYSCTRL_OUTSENS = 168
        CS_ACK_SYSCTRL_OUTACT = 169
        CS_ACK_SYSCTRL_OUTTC = 171
        CS_ACK_SYSCTRL_OUTPF = 172
        CS_ACK_SYSCTRL_OUTTS = 176
        CS_ACK_SYSCTRL_OUTTB = 177
        CS_ACK_SYSCTRL_VERSIONSOFT = 178
        CS_ACK_SYSCTRL_VERSIONHAR = 179
        CS_ACK_SYSCTRL_DATE = 180
        CS_ACK_SET_REFERENCIAL_CALIBRATION = 181
        ACK_SYSCTRL_START_SAVING = 182
        ACK_SYSCTRL_ATUOM_SAMPLING = 166
        ACK_SYSCTRL_SETLEVEL = 167
        ACK_SYSCTRL_SETLEVEL_SEQUENCE = 164
    End Enum

    Public Enum StatusConection
        DISCONNECTED = 0
        CONNECTED = 1
        CONNECTED_TCP = 2
    End Enum

    Public Enum enumModelVersion
        computerTuning = 0
        ComputerEvaluation = 10
        computerProgrammer = 11
        ComputerTuningT1 = 12
        ComputerTuningT2 = 13
        EEPROMReprogrammer = 14
    End Enum

    ' Models that keep scope readings (command 48) instead of slide bars (command 81).
    Public Enum TypeOfModel
        IDTM2H = 5
        IDTM2H2 = 6
        IDTMUX = 7
    End Enum
    Public Enum tyModel
        CNTD_UA3P_Ver_Mar2020_VAR_SCOPE_PULSES = TypeOfModel.IDTM2H
        CNTD_UA3P_Scope_Versions = TypeOfModel.IDTM2H2
        CNTD_UA3P_Scope_Versions_Mar2019 = TypeOfModel.IDTMUX
    End Enum

    Public Enum tyLanguage
        BEEPERTAGPRESENCE = 263
    End Enum

    Public Enum tyRxSide
        RX_Board_Up = 0
        RX_Board_Down = 1
    End Enum

    Public Enum tyNivelTree
        Root = 0
    End Enum

    Public Enum enumErrorResponse
        ErrorWithoutAnswer = 0
        SendAndRecieveCmdFromSystems = MsgBoxResult.Retry
    End Enum

    Public Enum enumFormTypeClave
        Password = 1
        Historial = 2
    End Enum

    Public MachinesOnSystem As New Hashtable
    Public SystemsFound As New Hashtable
    Public sMachineSelected As String = ""
    Public sPassword As String = ""
    Public sReportFileName As String = ""

    ' 0 disconnected, 1 port open (modem not dialled yet), 2 connected.
    Public bStatusConnection As Integer
    Public finished As Boolean
    Public bSending As Boolean
    Public bAccessMachine As Boolean
    Public brefresh_combovalue As Boolean
    Public scope_on As Boolean
    Public discovery_on As Boolean
    Public bClearGraphics As Boolean
    Public bSaveData As Boolean
    Public bHoraOnTime As Boolean
    Public ErrorTimesHora As Integer
    Public SearchSystemsCounter As Integer = 10
    Public bGettingHistorialData As Boolean
    Public bGettingConfiguration As Boolean
    Public bAutoTunning As Boolean
    Public bFormCorridorVisible As Boolean
    ' Screen scale against the design size of the windows.
    Public iPixelX As Single = 1
    Public iPixelY As Single = 1

    Public spathLanguages As String = IO.Path.Combine(Application.StartupPath, "Tuning.lng")
    Public spathCorridors As String = IO.Path.Combine(Application.StartupPath, "Corridors.txt")

    ''' <summary>
    ''' Text between the first sStart and the next sEnd after it; "" when either is missing.
    ''' </summary>
    Public Function GetTextBetween(ByVal sText As String, ByVal sStart As String, ByVal sEnd As String) As String
        Dim iStart As Integer = InStr(sText, sStart)
        If iStart = 0 Then Return ""
        iStart += Len(sStart)
        Dim iEnd As Integer = InStr(iStart, sText, sEnd)
        If iEnd = 0 Then Return ""
        Return Mid(sText, iStart, iEnd - iStart)
    End Function

    ' Text of a system node: its name, then its serial and channel ID, e.g. "Gate left (S/N:0145 - ID:0001)".
    Public Function GetSerialIDBrands(ByVal sSerial As String, ByVal sID As String) As String
        Return " (S/N:" & sSerial & " - ID:" & sID & ")"
    End Function

    ' Reads a system node's text back into name, serial and channel ID (the inverse of GetSerialIDBrands).
    Public Sub GetSystemSerialIDFromNode(ByVal sNodeText As String, ByRef sName As String, ByRef sSerial As String, ByRef sID As String)
        Dim iBrands As Integer = InStrRev(sNodeText, " (S/N:")
        If iBrands = 0 Then iBrands = Len(sNodeText) + 1
        sName = Left(sNodeText, iBrands - 1)
        sSerial = GetTextBetween(Mid(sNodeText, iBrands), "S/N:", " - ID:")
        sID = GetTextBetween(Mid(sNodeText, iBrands), " - ID:", ")")
    End Sub

    Public Function GetRight(ByVal s As String, ByVal n As Integer) As String
        Return Strings.Right(s, n)
    End Function

    ' stconfig and the link's fields from the program's settings (start) and back (when they change).
    Public Sub LoadSettings()
        stconfig.slanguage = My.Settings.Language
        stconfig.sdateformat = My.Settings.DateFormat
        stconfig.icommunication_type = My.Settings.CommunicationType
        stconfig.sip = My.Settings.IP
        stconfig.sport_ip = My.Settings.PortIP
    End Sub

    Public Sub SaveSettings()
        My.Settings.Language = stconfig.slanguage
        My.Settings.DateFormat = stconfig.sdateformat
        My.Settings.CommunicationType = stconfig.icommunication_type
        My.Settings.IP = stconfig.sip
        My.Settings.PortIP = stconfig.sport_ip
        If FormSettingsClass IsNot Nothing Then
            My.Settings.ComPort = FormSettingsClass.cmbComm.Text
            My.Settings.ComPortModem = FormSettingsClass.cmbCommModem.Text
            My.Settings.PhoneNumber = FormSettingsClass.txtNumTelefono.Text
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Puts the texts of the current language on the windows' captions. False when the grid cannot give them.
    ''' </summary>
    Public Function UpdateLabelsFromDataGridLanguages() As Boolean
        Try
            With FormLanguagesClass.DataGridLanguages
                If .RowCount <> 312 Or stconfig.ilanguage >= .ColumnCount Then Return False
                If bStatusConnection = StatusConection.DISCONNECTED Then
                    FormMainClass.MenuConnect.Text = CStr(.Item(stconfig.ilanguage, 52).Value)
                    FormMainClass.StatusLabelComText.Text = CStr(.Item(stconfig.ilanguage, 55).Value)
                Else
                    FormMainClass.MenuConnect.Text = CStr(.Item(stconfig.ilanguage, 53).Value)
                End If
                ' SendDiscovery starts the discovery while the button shows row 112 of the current language.
                If Not discovery_on Then FormMainClass.bttDiscovery.Text = CStr(.Item(stconfig.ilanguage, 112).Value)
            End With
            UpdateStatusLabelsFromLanguagesFile()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
