''' <summary>
''' Main window. At load it reads the settings, shows the captions and fills the parameter combos.
''' Its menus are then turned into connection, report and system actions. Each parameter group has a
''' change handler that marks bSaveData and sends that group to the machine named by
''' sMachineSelected through its own Send* routine. The shared flag brefresh_combovalue must be
''' raised whenever code fills or sets these combos, because every change handler returns early
''' while it is set. Without it, each item added would be sent to a machine.
''' </summary>
Public Class FormMain

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LoadSettings must come first because ShowSettings reads stconfig.icommunication_type,
        ' stconfig.sip and stconfig.sport_ip.
        LoadSettings()
        FormSettingsClass.ShowSettings()
        UpdateLabelsFromLanguagesFile()
        StatusLabelCom.Image = My.Resources.DisconnectSmall
        FillComboLists()
        ' A ProgressBar throws if its Value is set outside Minimum..Maximum, so progress values
        ' must stay within 0..SearchSystemsCounter.
        ProgressBar1.Maximum = SearchSystemsCounter
        ' The initial state goes through SetConnection, the same routine the Disconnect menu uses.
        SetConnection(StatusConection.DISCONNECTED)
    End Sub

    ' Item lists of the combos, in the order the Send* routines read them by index.
    Private Sub FillComboLists()
        Dim i As Integer
        Dim cmb As ComboBox
        ' Clearing a combo with a selected item changes SelectedIndex and raises
        ' SelectedIndexChanged. The flag keeps the handlers below from sending anything while the
        ' lists are rebuilt.
        brefresh_combovalue = True
        For Each cmb In New ComboBox() {cmbFirstBeepTimeTagAlarm, cmbOffTimeTagAlarm, cmbEvensBeepTagAlarm, cmbOddsBeepTagAlarm, _
                cmbFirstBeepTimeNearTag, cmbOffTimeNearTag, cmbEvensBeepTimeNearTag, cmbOddsBeepTimeNearTag, _
                cmbFirstBeepTimeJammerAlarm, cmbOffTimeJammerAlarm, cmbEvensBeepTimeJammerAlarm, cmbOddsBeepTimeJammerAlarm, _
                cmbFirstBeepTimeIns, cmbOffTimeIns, cmbEvensBeepTimeIns, cmbOddsBeepTimeIns, _
                cmbFirstBeepTimeOuts, cmbOffTimeOuts, cmbEvensBeepTimeOuts, cmbOddsBeepTimeOuts, _
                cmbFirstBeepTimeBadSync, cmbOffTimeBadSync, cmbEvensBeepTimeBadSync, cmbOddsBeepTimeBadSync, _
                cmbFirstBeepTimePCounterLocked, cmbOffTimePCounterLocked, cmbEvensBeepTimePCounterLocked, cmbOddsBeepTimePCounterLocked, _
                cmbOnTimeRxAnt1, cmbOffTimeRxAnt1, cmbOnTimeRxAnt2, cmbOffTimeRxAnt2, cmbOnTimeRxAnt3, cmbOffTimeRxAnt3}
            cmb.Items.Clear()
            ' Every timing combo gets the same cmbDecimalValues199 list, so a given index means
            ' the same value in each of them.
            cmb.Items.AddRange(cmbDecimalValues199)
        Next
        ' Counts: item i sends i (SendMachineZ*), shown as i + 1.
        For Each cmb In New ComboBox() {cmbTimesTagAlarm, cmbTimesNearTag, cmbTimesJammerAlarm, cmbTimesIns, cmbTimesOuts, cmbTimesBadSync, cmbTimesPCounterLocked}
            cmb.Items.Clear()
            ' Indices run from 0 to 30 while the texts run from 1 to 31. For example, picking "5"
            ' gives SelectedIndex 4, and 4 is the value sent.
            For i = 1 To 31
                cmb.Items.Add(CStr(i))
            Next
        Next
        ' Blinks: a 5-bit field.
        For Each cmb In New ComboBox() {cmbBlinksRxAnt1, cmbBlinksRxAnt2, cmbBlinksRxAnt3}
            cmb.Items.Clear()
            ' 0..31 covers all 32 values of five bits, and here the index equals the shown number.
            For i = 0 To 31
                cmb.Items.Add(CStr(i))
            Next
        Next
        ' Multipliers: one hex digit per antenna (SendMultiplierVAC).
        For Each cmb In New ComboBox() {cmbMultThreshold, cmbMultThresholdAnt1, cmbMultThresholdAnt2, cmbMultThresholdAnt3}
            cmb.Items.Clear()
            ' 0..15 covers the sixteen values of one hex digit. MultThreshold_Changed sends CInt
            ' of the text, so the text is the value.
            For i = 0 To 15
                cmb.Items.Add(CStr(i))
            Next
        Next
        ' Cleared only after every combo is filled, so that from here on user changes reach the
        ' handlers.
        brefresh_combovalue = False
    End Sub

    Private Sub MenuConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuConnect.Click
        ' Numbers follow FormSettings.LinkButtons. Any other value, such as -1 when no radio
        ' button was checked there, connects nothing.
        Select Case stconfig.icommunication_type
            Case 0
                ConnectSerialPort(True)
            Case 1
                ' The modem's port is opened first (state 1), then the number is dialled.
                If ConnectSerialPort(False) Then
                    ConnectModem()
                End If
            Case 2
                ConnectTCPIPClient()
            Case 3
                ConnectTCPIPServer()
        End Select
    End Sub

    Private Sub MenuDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDisconnect.Click
        SetConnection(StatusConection.DISCONNECTED)
    End Sub

    Private Sub MenuOpenReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenReport.Click
        OpenReport()
    End Sub

    Private Sub MenuSaveReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSaveReport.Click
        SaveReport()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub

    ' Opens the system of the selected node (its child node is its channel ID).
    Private Sub MenuOpenSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenSystem.Click
        Dim node As TreeNode = TreeViewChannels.SelectedNode
        If node Is Nothing Then Exit Sub
        ' Only one level is climbed, so this works for a system node and its direct child node.
        If node.Level > tyNivelTree.Root Then
            node = node.Parent
        End If
        ' The last four characters of the system node's text are its key. A text shorter than four
        ' characters is passed whole.
        AccessSystem(Microsoft.VisualBasic.Right(node.Text, 4))
    End Sub

    ' A double click on a system's node (or on its ID) opens it, as System > Open does.
    Private Sub TreeViewChannels_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles TreeViewChannels.NodeMouseDoubleClick
        ' MenuOpenSystem_Click reads SelectedNode, not the clicked node, so the selection must be
        ' set first.
        TreeViewChannels.SelectedNode = e.Node
        MenuOpenSystem_Click(sender, e)
    End Sub

    Private Sub MenuCloseSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCloseSystem.Click
        ' An empty sMachineSelected means no system is open. Close, Refresh, Save and Reset all
        ' return here without action.
        If sMachineSelected = "" Then Exit Sub
        CloseSystem(sMachineSelected)
    End Sub

    Private Sub MenuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRefresh.Click
        If sMachineSelected = "" Then Exit Sub
        RefreshParameters()
    End Sub

    Private Sub MenuSaveParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSaveParameters.Click
        If sMachineSelected = "" Then Exit Sub
        SaveParameters()
    End Sub

    Private Sub MenuResetParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuResetParameters.Click
        If sMachineSelected = "" Then Exit Sub
        ResetParameters()
    End Sub

    Private Sub MenuCorridors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCorridors.Click
        ' Show is modeless, so the main window stays usable. Settings and Languages use ShowDialog
        ' and block it until they close.
        FormCorridorClass.Show()
    End Sub

    Private Sub MenuHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHistory.Click
        ShowHistorialData()
    End Sub

    Private Sub MenuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSettings.Click
        FormSettingsClass.ShowDialog()
    End Sub

    Private Sub MenuKeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuKeyboard.Click
        FormKeyboardClass.Show()
    End Sub

    Private Sub MenuLanguages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLanguages.Click
        FormLanguagesClass.ShowDialog()
    End Sub

    ' End of the search (also called by TimerSystemFound when the countdown reaches 0): list the systems found.
    Public Sub bttOkWarning_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttOkWarning.Click
        ' The tree is filled and then sorted, so sorting sees every system found. The search panel
        ' is hidden last.
        DisplaySystemsonTreeView()
        SortSystemsonTreeView(TreeViewChannels)
        pnlSearchSystems.Visible = False
    End Sub

    Private Sub bttDiscovery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttDiscovery.Click
        SendDiscovery()
    End Sub

    Private Sub bttPCAutoConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttPCAutoConfig.Click
        Dim mysystem As MachinesOnSystem_type = MachinesOnSystem(sMachineSelected)
        GetAntennasPosition(mysystem, False)
        DisplayConfigurationPeopleCounter(mysystem)
    End Sub

    ' Models 0-2, and 3-4 before version 144, keep the tag-alarm sound in command 8 (SendMachineBZ).
    Private Function bTagAlarmByCommand8() As Boolean
        Dim mysystem As MachinesOnSystem_type = MachinesOnSystem(sMachineSelected)
        With mysystem.InfoVersion
            ' For example, model 3 at version 143 gives True and uses command 8. Model 3 at
            ' version 144, or model 5 at any version, gives False. Or and And do not
            ' short-circuit, but on plain comparisons the result is the same.
            Return .iModel = 0 Or .iModel = 1 Or .iModel = 2 Or ((.iModel = 3 Or .iModel = 4) And .iVersion < 144)
        End With
    End Function

    Private Sub TagAlarm_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbTimesTagAlarm.SelectedIndexChanged, cmbFirstBeepTimeTagAlarm.SelectedIndexChanged, cmbOffTimeTagAlarm.SelectedIndexChanged, _
            cmbEvensBeepTagAlarm.SelectedIndexChanged, cmbOddsBeepTagAlarm.SelectedIndexChanged, chkSilenceTagAlarm.CheckedChanged
        If brefresh_combovalue Then Exit Sub
        ' bSaveData marks that the parameters were changed by the user. It is set before the
        ' command is sent.
        bSaveData = True
        ' The same six controls feed two different commands, chosen by model and version.
        If bTagAlarmByCommand8() Then
            ' Unchecked = silent: the count is sent as 0.
            SendMachineBZ(Not chkSilenceTagAlarm.Checked)
        Else
            ' Only the command-8 path reads chkSilenceTagAlarm here. SendMachineZ1 is given the
            ' system record instead.
            SendMachineZ1(MachinesOnSystem(sMachineSelected))
        End If
    End Sub

    ''' <summary>
    ''' Each alarm group has its own routine: near tag Z2, jammer Z3, ins Z4, outs Z5, bad sync Z6
    ''' and people-counter locked Z7. The tag alarm uses Z1 or command 8.
    ''' </summary>
    Private Sub NearTag_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbTimesNearTag.SelectedIndexChanged, cmbFirstBeepTimeNearTag.SelectedIndexChanged, cmbOffTimeNearTag.SelectedIndexChanged, _
            cmbEvensBeepTimeNearTag.SelectedIndexChanged, cmbOddsBeepTimeNearTag.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineZ2(MachinesOnSystem(sMachineSelected))
    End Sub

    Private Sub JammerAlarm_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbTimesJammerAlarm.SelectedIndexChanged, cmbFirstBeepTimeJammerAlarm.SelectedIndexChanged, cmbOffTimeJammerAlarm.SelectedIndexChanged, _
            cmbEvensBeepTimeJammerAlarm.SelectedIndexChanged, cmbOddsBeepTimeJammerAlarm.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineZ3(MachinesOnSystem(sMachineSelected))
    End Sub

    Private Sub Ins_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbTimesIns.SelectedIndexChanged, cmbFirstBeepTimeIns.SelectedIndexChanged, cmbOffTimeIns.SelectedIndexChanged, _
            cmbEvensBeepTimeIns.SelectedIndexChanged, cmbOddsBeepTimeIns.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineZ4(MachinesOnSystem(sMachineSelected))
    End Sub

    Private Sub Outs_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbTimesOuts.SelectedIndexChanged, cmbFirstBeepTimeOuts.SelectedIndexChanged, cmbOffTimeOuts.SelectedIndexChanged, _
            cmbEvensBeepTimeOuts.SelectedIndexChanged, cmbOddsBeepTimeOuts.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineZ5(MachinesOnSystem(sMachineSelected))
    End Sub

    Private Sub BadSync_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbTimesBadSync.SelectedIndexChanged, cmbFirstBeepTimeBadSync.SelectedIndexChanged, cmbOffTimeBadSync.SelectedIndexChanged, _
            cmbEvensBeepTimeBadSync.SelectedIndexChanged, cmbOddsBeepTimeBadSync.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineZ6(MachinesOnSystem(sMachineSelected))
    End Sub

    Private Sub PCounterLocked_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbTimesPCounterLocked.SelectedIndexChanged, cmbFirstBeepTimePCounterLocked.SelectedIndexChanged, cmbOffTimePCounterLocked.SelectedIndexChanged, _
            cmbEvensBeepTimePCounterLocked.SelectedIndexChanged, cmbOddsBeepTimePCounterLocked.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineZ7(MachinesOnSystem(sMachineSelected))
    End Sub

    Private Sub FlashesAnt1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbOnTimeRxAnt1.SelectedIndexChanged, cmbOffTimeRxAnt1.SelectedIndexChanged, cmbBlinksRxAnt1.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        ' The flash handlers send L1, L2 or L3 by antenna number and take no system argument,
        ' unlike the Z routines.
        SendMachineL1()
    End Sub

    Private Sub FlashesAnt2_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbOnTimeRxAnt2.SelectedIndexChanged, cmbOffTimeRxAnt2.SelectedIndexChanged, cmbBlinksRxAnt2.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineL2()
    End Sub

    Private Sub FlashesAnt3_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbOnTimeRxAnt3.SelectedIndexChanged, cmbOffTimeRxAnt3.SelectedIndexChanged, cmbBlinksRxAnt3.SelectedIndexChanged
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        SendMachineL3()
    End Sub

    ' One multiplier for the three antennas: SendMultiplierVAC sets all three combos to it.
    Private Sub MultThreshold_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbMultThreshold.SelectedIndexChanged, cmbMultThresholdAnt1.SelectedIndexChanged, _
            cmbMultThresholdAnt2.SelectedIndexChanged, cmbMultThresholdAnt3.SelectedIndexChanged
        ' Unlike the other handlers, this one uses the sender: whichever of the four combos
        ' changed supplies the value.
        If brefresh_combovalue Then Exit Sub
        bSaveData = True
        ' For example, picking "12" in any of the four combos sends 12. The text is one of the
        ' 0..15 strings that FillComboLists added.
        SendMultiplierVAC(CInt(CType(sender, ComboBox).Text))
    End Sub

    ' A click on an antenna icon switches it on or off and sends the four states (SendMachineIR, command 129).
    Private Sub AntennaIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            lblAntRx1Side1.Click, lblAntRx1Side2.Click, lblAntRx2Side1.Click, lblAntRx2Side2.Click
        Dim lbl As Label = CType(sender, Label)
        ' The side is read from the current image, so a toggled icon keeps its side. Any image
        ' other than the two left ones counts as right.
        Dim bLeft As Boolean = (lbl.ImageIndex = ICO_LEFT_ON Or lbl.ImageIndex = ICO_LEFT_OFF)
        ' Tag holds the state as "ON" or "OFF". Any other value, including Nothing (which CStr
        ' turns into ""), counts as off and is switched on.
        If CStr(lbl.Tag) = "ON" Then
            lbl.Tag = "OFF"
            ' IIf returns Object, which is converted to the Integer ImageIndex.
            lbl.ImageIndex = IIf(bLeft, ICO_LEFT_OFF, ICO_RIGHT_OFF)
        Else
            lbl.Tag = "ON"
            lbl.ImageIndex = IIf(bLeft, ICO_LEFT_ON, ICO_RIGHT_ON)
        End If
        bSaveData = True
        ' The send comes after the toggle, so the new state is included in it.
        SendMachineIR()
    End Sub

End Class
