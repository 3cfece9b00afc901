Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.IO.Ports
Imports Tuning.ModuleGeneral

Partial Module ModuleCommunication

    ''' <summary>
    ''' Groups the receive and transmit text, an error text, and the serial and TCP objects of one
    ''' link in a single value. Nothing in these two files reads it.
    ''' </summary>
    Private Structure InfoPhysicalLayer
        Dim sBufferRx As String
        Dim sBufferTx As String
        Dim sDataError As String
        Dim SerialPort1 As SerialPort
        Dim SocketClient As TcpClient
        Dim sStrmCliente As NetworkStream
        Dim sSocket As Socket
    End Structure

    ''' <summary>
    ''' Opens the channel with bOpenChannel, then logs in. A password already asked and stored is
    ''' tried first; if there is none, or it is refused, the password dialog is shown. Returns True
    ''' only when a password is accepted. Any failure shows a warning, except when the dialog is
    ''' cancelled.
    ''' </summary>
    Public Function bOpenChanelAndEntryPass(ByVal sSerie As String, _
        ByVal iClaveFormType As Integer, _
        Optional ByVal bProgressBarVisible As Boolean = True, _
        Optional ByVal bShowTryAgainOnError As Boolean = True) As Boolean

        Dim InfoMachineActual As MachinesOnSystem_type
        Dim bOpenChannelCorrect As Boolean
        Dim bReadFromDevice As Boolean
        Dim sTextMsg As String
        sTextMsg = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 217).Value ' " Sin Comunicacion con "
        bOpenChanelAndEntryPass = False

        bOpenChannelCorrect = False
        InfoMachineActual = MachinesOnSystem.Item(sSerie)
        bOpenChannelCorrect = bOpenChannel(InfoMachineActual.oKey, InfoMachineActual.sSerial, bProgressBarVisible)
        If bOpenChannelCorrect Then
            bReadFromDevice = False
            ' The stored password is reused only when both the asked flag and a non-empty password
            ' are present.
            If InfoMachineActual.InfoPassword.bPasswordAsked And InfoMachineActual.InfoPassword.sPassword <> "" Then
                ' Passing False as bOpenChannel makes IsPasswordCorrect send one command alone:
                ' 22, or 174 when bShowTryAgainOnError is False, for maintenance access, and 60 or
                ' 175 otherwise. The 173 maintenance question is not sent.
                bReadFromDevice = IsPasswordCorrect(InfoMachineActual.InfoPassword.sPassword, InfoMachineActual.sSerial, _
                    InfoMachineActual.bAccessMaintenance, False, bProgressBarVisible, bShowTryAgainOnError)
            End If
            If bReadFromDevice = False Then
                FormClaveClass.sSerialSystem = InfoMachineActual.sSerial
                FormClaveClass.sIDSystem = InfoMachineActual.sID
                FormClaveClass.iClaveFormType = iClaveFormType
                FormClaveClass.ShowDialog()
                If FormClaveClass.DialogResult <> Windows.Forms.DialogResult.OK Then
                    ' Cancelling jumps past the warning box, so a cancelled login returns False
                    ' silently.
                    GoTo ExitFunc
                End If
                Dim sClave As String
                ' sPassword is not declared in this function; it is read after the dialog closes.
                ' Eight zeros are prefixed and the result is cut to eight characters on the right,
                ' so "1234" becomes "00001234".
                sClave = GetRight("00000000" & sPassword, 8)
                ' The access level is taken from the dialog's maintenance option, not from the
                ' stored machine record.
                bReadFromDevice = IsPasswordCorrect(sClave, InfoMachineActual.sSerial, _
                    FormClaveClass.optPasswordMA.Checked, False, bProgressBarVisible, bShowTryAgainOnError)
            End If
        End If
        ' When the channel fails to open, bReadFromDevice keeps its default of False, so this
        ' warning covers that case as well as a refused password.
        If bReadFromDevice = False Then
            MsgBox(sTextMsg & " SN: " & sSerie, MsgBoxStyle.OkOnly, "Warning")
        End If
ExitFunc:
        bOpenChanelAndEntryPass = bReadFromDevice
    End Function

    ''' <summary>
    ''' Sends command 69 and builds a DateTime from six two-digit fields at positions 5, 7, 9, 11,
    ''' 13 and 15 of the reply: year (prefixed with "20"), month, day, hour, minutes and seconds. A
    ''' short reply gives empty fields, Val turns them into 0, and the constructor throws. Any
    ''' out-of-range value does the same, and the function then returns Nothing, which for DateTime
    ''' is the default value 01/01/0001 00:00:00.
    ''' </summary>
    Public Function GetHourDateTime(ByVal InfoMachineActual As MachinesOnSystem_type) As DateTime
        Dim sReceived As String
        Dim iYear As Integer
        Dim iMonth As Integer
        Dim iDay As Integer
        Dim iHour As Integer
        Dim iMinutes As Integer
        Dim iSeconds As Integer

        Dim iSetOfCommands() As Integer = {69} 'He
        SendSequenceToSystem(InfoMachineActual.oKey, iSetOfCommands, False)

        ' The reply slot is read as soon as the send returns and is not cleared before it, so a
        ' missing answer leaves an earlier reply in place.
        sReceived = stcmd_serialport.scmd_machine(69).sdata_rx
        'He date/time clock Respuesta "!HE0006010115350222" = 06-Jun-2001 15:35:22 (Time: 22 seconds / 35 minutes / 15 hours / Day: 01 / Month: 06 / Year: 2001)
        Try
            iYear = Val("20" & Mid(sReceived, 5, 2))
            iMonth = Val(Mid(sReceived, 7, 2))
            iDay = Val(Mid(sReceived, 9, 2))
            iHour = Val(Mid(sReceived, 11, 2))
            iMinutes = Val(Mid(sReceived, 13, 2))
            iSeconds = Val(Mid(sReceived, 15, 2))
            GetHourDateTime = New DateTime(iYear, iMonth, iDay, iHour, iMinutes, iSeconds)
        Catch
            GetHourDateTime = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Decodes fixed hex fields of strama: three 4-digit alarm words at positions 5, 9 and 13, four
    ''' 4-digit input and output words at 33 to 45, and a 2-digit field at 49. Characters 17 to 32
    ''' are skipped. Each field has its own Try, so a bad or missing field becomes 0 while the
    ''' others are still read. Example: "00FF" at position 5 gives 255.
    ''' </summary>
    Public Function GetHourData(ByVal InfoMachineActual As MachinesOnSystem_type, ByVal strama As String) As InfoTablesResultDatosHoraType
        GetHourData = New InfoTablesResultDatosHoraType

        Try
            GetHourData.sFillAlarmas1 = CUShort("&H" & Mid(strama, 5, 4))
        Catch
            GetHourData.sFillAlarmas1 = 0
        End Try

        Try
            GetHourData.sFillAlarmas2 = CUShort("&H" & Mid(strama, 9, 4))
        Catch
            GetHourData.sFillAlarmas2 = 0
        End Try

        Try
            GetHourData.sFillAlarmas3 = CUShort("&H" & Mid(strama, 13, 4))
        Catch
            GetHourData.sFillAlarmas3 = 0
        End Try

        Try
            GetHourData.sFillEntradas1 = CUShort("&H" & Mid(strama, 33, 4))
        Catch
            GetHourData.sFillEntradas1 = 0
        End Try

        Try
            GetHourData.sFillSalidas1 = CUShort("&H" & Mid(strama, 37, 4))
        Catch
            GetHourData.sFillSalidas1 = 0
        End Try

        Try
            GetHourData.sFillEntradas2 = CUShort("&H" & Mid(strama, 41, 4))
        Catch
            GetHourData.sFillEntradas2 = 0
        End Try

        Try
            GetHourData.sFillSalidas2 = CUShort("&H" & Mid(strama, 45, 4))
        Catch
            GetHourData.sFillSalidas2 = 0
        End Try

        Try
            ' This field gets the "&H" text directly, without CUShort, so its conversion depends
            ' on the field's declared type.
            GetHourData.sFillAlarmasNearTag = "&H" & Mid(strama, 49, 2)
        Catch
            GetHourData.sFillAlarmasNearTag = 0
        End Try

    End Function

    ''' <summary>
    ''' Returns False at once for a Nothing key or serial. Otherwise it sends "!CC", clears the
    ''' receive buffer, loads the serial into slot 32 and sends commands 108 and 32. It succeeds
    ''' when characters 5 to 8 of the reply equal the serial, the reply is exactly "!A0000000000",
    ''' or iready_tx is 1. The first test can only match a four-character serial.
    ''' </summary>
    Public Function bOpenChannel(ByVal oKey As Object, ByVal sSerial As String, _
        Optional ByVal bProgressBarVisible As Boolean = True) As Boolean
        Dim bReadFromDevice As Boolean
        Dim bSequenceSent As Boolean
        bOpenChannel = False

        If oKey Is Nothing Or sSerial Is Nothing Then
            Exit Function
        End If

        Dim iSequenceChangeInput() As Integer = {108, 32} 'le.l cl
        finished = True
        stcmd_serialport.icmd_rx_type = 1
        SendData(oKey, "!CC" & Chr(13) & Chr(10))
        ClearBufferRx()
        ' Cleared so that an earlier reply cannot pass the check below.
        stcmd_serialport.scmd_machine(32).sdata_rx = ""
        stcmd_serialport.scmd_machine(32).sdata_tx = sSerial
        ' Set before the send, so it names the target during the exchange; it is reset to "" if
        ' the machine does not answer.
        sMachineSelected = sSerial

        bSequenceSent = SendSequenceToSystem(oKey, iSequenceChangeInput, bProgressBarVisible)

        bReadFromDevice = False
        If Mid(stcmd_serialport.scmd_machine(32).sdata_rx, 5, 4) = sSerial Or stcmd_serialport.scmd_machine(32).sdata_rx = "!A0000000000" Then
            bReadFromDevice = True
        Else
            If stcmd_serialport.iready_tx = 1 Then
                bReadFromDevice = True
            End If
        End If
        If bReadFromDevice = False Then
            sMachineSelected = ""
        End If
        bOpenChannel = bReadFromDevice
    End Function

    ''' <summary>
    ''' Needs a successful login first; an early exit leaves the status controls shown and the
    ''' timers unchanged. It then asks for command 12 once per day, both end days included, and
    ''' stops at the first failed send. If To is before From the loop never runs and the result
    ''' stays False.
    ''' </summary>
    Public Function GetHistorialData(ByVal sSerial As String, _
        ByVal nNodeSystem As TreeNode) As Boolean
        Dim iSequenceList() As Integer = {12} 'Get Historial of Alarms
        Dim InfoMachineActual As MachinesOnSystem_type
        Dim iDays As Integer
        Dim iDayCycle As Integer
        Dim day As DateTime
        Dim iTimerScanInterval As Integer
        Dim iTimerAnswerCmdInterval As Integer
        Dim strTextTitle As String
        Dim iProgressValue As Integer
        Dim strTemp As String

        GetHistorialData = False
        strTemp = ""
        FormHistorialDataClass.pnlStatus.Visible = True
        FormHistorialDataClass.lblReceivingDays.Visible = True
        FormHistorialDataClass.lblReceivingDays.Text = ""
        FormHistorialDataClass.ProgressBarAlarm.Visible = True
        FormHistorialDataClass.ProgressBarAlarm.Value = 0
        FormHistorialDataClass.lblProgressBarState.Visible = True

        InfoMachineActual = MachinesOnSystem.Item(sSerial)
        strTextTitle = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 66).Value & " " & _
            sSerial & ". "
        FormHistorialDataClass.lblReceivingDays.Text = strTextTitle & FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 239).Value  ' Receiving Days

        If bOpenChanelAndEntryPass(sSerial, enumFormTypeClave.Historial, True, True) = False Then
            Exit Function
        End If

        iTimerScanInterval = TimerScan.Interval
        TimerScan.Interval = 10
        iTimerAnswerCmdInterval = TimerAnswerCmd.Interval
        TimerAnswerCmd.Interval = 30000
        ' From 1 March to 3 March gives 2, so the loop runs for days 0, 1 and 2.
        iDays = DateDiff(DateInterval.Day, FormHistorialDataClass.pickerListFrom.Value, FormHistorialDataClass.pickerListTo.Value)
        For iDayCycle = 0 To iDays
            Try
                day = DateAdd(DateInterval.Day, iDayCycle, FormHistorialDataClass.pickerListFrom.Value.Date)
                ' Only month and day are sent, e.g. 5 March gives "0305"; the year is not part of
                ' the request.
                stcmd_serialport.scmd_machine(12).sdata_tx = _
                    Right("00" & day.Month, 2) & Right("00" & day.Day, 2)
                FormHistorialDataClass.lblReceivingDays.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 33).Value & _
                    " " & (iDayCycle + 1) & "/" & (iDays + 1)
                FormHistorialDataClass.lblReceivingDays.Text = FormHistorialDataClass.lblReceivingDays.Text & " " & _
                    FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 66).Value & " " & nNodeSystem.Text

                ' The quotient is converted to Integer with rounding: day 2 of 3 gives 66.67,
                ' which becomes 67. The last day always gives 100.
                iProgressValue = Val(iDayCycle + 1) * 100 / (iDays + 1)
                If iProgressValue >= FormHistorialDataClass.ProgressBarAlarm.Minimum And iProgressValue <= FormHistorialDataClass.ProgressBarAlarm.Maximum Then
                    FormHistorialDataClass.ProgressBarAlarm.Value = iProgressValue
                Else
                    GetHistorialData = False
                    Exit For
                End If
            Catch ex As Exception
                GetHistorialData = False
                Exit For
            End Try


            ' Receive type 2 applies only while history is read; it is set back to 1 after the
            ' loop.
            stcmd_serialport.icmd_rx_type = 2

            GetHistorialData = SendSequenceToSystem(InfoMachineActual.oKey, iSequenceList, False)
            If GetHistorialData = False Then
                Exit For
            End If
        Next

        ' The timers are restored on every path after a successful login, including a break out of
        ' the loop.
        TimerScan.Interval = iTimerScanInterval
        TimerAnswerCmd.Interval = iTimerAnswerCmdInterval
        FormHistorialDataClass.lblReceivingDays.Visible = False
        FormHistorialDataClass.lblReceivingDays.Text = ""
        FormHistorialDataClass.ProgressBarAlarm.Visible = False
        FormHistorialDataClass.ProgressBarAlarm.Value = 0
        FormHistorialDataClass.lblProgressBarState.Visible = False

        stcmd_serialport.icmd_rx_type = 1
    End Function

    ''' <summary>
    ''' Visits each checked system under each corridor, resets its alarm table and reads its
    ''' history. On failure the user may retry. After a final failure the remaining systems are
    ''' skipped and the results panel stays hidden. The button is re-enabled in all cases.
    ''' </summary>
    Public Function GetHistorialDataAllSystems() As Boolean
        ' Running process to obtain alarms
        Dim sNameCorridor As String
        Dim sNameSystem As String
        Dim MyNodeSystem As TreeNode
        Dim MyNodeCorridor As TreeNode
        Dim sSerial As String
        Dim iMode As Integer
        Dim InfoMachineActual As MachinesOnSystem_type

        GetHistorialDataAllSystems = True

        FormHistorialDataClass.bttGetAlarmList.Enabled = False
        FormHistorialDataClass.pnlVisualization.Visible = False
        For Each MyNodeCorridor In FormHistorialDataClass.TreeViewHistorialCorridors.Nodes
            For Each MyNodeSystem In MyNodeCorridor.Nodes
                If MyNodeSystem.Checked Then
                    sNameCorridor = ""
                    sSerial = ""
                    sNameSystem = ""
                    ' Get System Info
                    GetSystemSerialIDFromNode(MyNodeSystem.Text, sNameCorridor, sSerial, sNameSystem)
                    InfoMachineActual = MachinesOnSystem.Item(sSerial)
                    InfoMachineActual.AlarmHistorial = New Hashtable
                    InfoMachineActual.AlarmHistorial.Clear()
                    ' Written back under the same key so the collection holds the new, empty
                    ' table.
                    MachinesOnSystem.Item(sSerial) = InfoMachineActual
                    iMode = enumErrorResponse.SendAndRecieveCmdFromSystems
                    While iMode = enumErrorResponse.SendAndRecieveCmdFromSystems
                        ' Once the overall result is False, later checked systems leave this loop
                        ' without sending anything.
                        If GetHistorialDataAllSystems Then
                            GetHistorialDataAllSystems = GetHistorialData(sSerial, MyNodeSystem)
                            If GetHistorialDataAllSystems Then
                                iMode = enumErrorResponse.ErrorWithoutAnswer
                            Else
                                ' The loop repeats only if the dialog's result equals
                                ' SendAndRecieveCmdFromSystems; any other answer keeps the result
                                ' False.
                                iMode = MsgBox("Cannot receive Historial Data of system: " & sSerial, MsgBoxStyle.RetryCancel, "Error")
                                GetHistorialDataAllSystems = (iMode = enumErrorResponse.SendAndRecieveCmdFromSystems)
                            End If
                        Else
                            iMode = enumErrorResponse.ErrorWithoutAnswer
                        End If
                    End While
                End If
            Next
        Next

        If GetHistorialDataAllSystems Then
            FormHistorialDataClass.pnlVisualization.Visible = True
            FormHistorialDataClass.pnlStatus.Visible = True
            Refresh_HistorialData(True)
        End If
        FormHistorialDataClass.bttGetAlarmList.Enabled = True
    End Function

    ''' <summary>
    ''' Clears slots 0 to 182, fetches the command list for the selected machine's model and
    ''' version, and sends it. TimerScan is briefly shortened for the send and then restored.
    ''' Returns the result of the send.
    ''' </summary>
    Public Function UpdateCommandsForVersion(ByVal sSerial As String) As Boolean
        ' retrieve the commands 
        Dim tstrama() As Integer
        Dim tsetcmd As Array
        Dim i As Integer
        Dim InfoMachineActual As MachinesOnSystem_type
        Dim iOriginalIntervalDuration As Integer

        ' The loop covers 183 slots, so scmd_machine must have at least that many entries.
        For i = 0 To 182
            stcmd_serialport.scmd_machine(i).sdata_tx = ""
            stcmd_serialport.scmd_machine(i).sdata_rx = ""
        Next

        ' Depends on sMachineSelected set by a successful bOpenChannel; after a failed one it is
        ' "".
        InfoMachineActual = MachinesOnSystem.Item(sMachineSelected)
        tsetcmd = GetCommands(InfoMachineActual.InfoVersion.iModel, InfoMachineActual.InfoVersion.iVersion)
        ReDim tstrama(tsetcmd.Length - 1)
        ' Copies the untyped Array into the Integer() form that the other sends in this module
        ' use.
        Array.Copy(tsetcmd, tstrama, tsetcmd.Length)
        ' Set after the clearing loop, which would otherwise erase it.
        stcmd_serialport.scmd_machine(86).sdata_tx = "0001"
        iOriginalIntervalDuration = TimerScan.Interval
        TimerScan.Interval = 10
        UpdateCommandsForVersion = SendSequenceToSystem(InfoMachineActual.oKey, _
            tstrama, True)
        TimerScan.Interval = iOriginalIntervalDuration
    End Function


End Module
