' Builds and sends machine commands through the shared serial command table. Each routine turns
' form control values or arguments into a text payload and writes it into the sdata_tx field of
' the matching stcmd_serialport.scmd_machine entry. It then passes only the command number or
' numbers to SendSequenceToSystem for the target machine's oKey. The Z1–Z7 routines encode five
' alarm combo boxes as four-digit hex fields, L1–L3 pack on time, off time and blink count into
' one hex word, and the IR routines pack four antenna flags into two decimal digits. Query
' routines clear the entry's sdata_rx before sending and read the reply afterwards, so they rely
' on the send having finished by the time it returns.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Partial Module ModuleCommunication
    ' Define collection of PhysicalLayerData object All serial Ports with all commands.

    'Send QUESTION Z1, Z2, Z3, Z4, Z5 and Z6 to reset alarms
    Public Sub SendMachineZ1(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Command 154 is the only number sent. The send receives just this number, so the payload
        ' must be written into table entry 154 before SendSequenceToSystem is called.
        Dim vCMD() As Integer = New Integer() {154}
        Dim lenString As String
        Dim bipCounterString As String
        Dim bipsoddstring As String
        Dim bipsevensstring As String
        Dim offTimeString As String

        Dim idx As Integer

        'Create commands to send
        'Get index in times reset alarm
        idx = FormMainClass.cmbTimesTagAlarm.FindStringExact(FormMainClass.cmbTimesTagAlarm.Text)
        ' FindStringExact returns the index of the list item that matches the box text, or -1 when
        ' typed text matches no item. Index 0 is accepted here and encodes as "0000".
        If idx >= 0 Then
            ' Hex adds no padding, so four zeros are prefixed and the last four characters kept.
            ' Index 3 gives "0003" and index 12 gives "000C". A value above FFFF would lose its
            ' high digits.
            lenString = Microsoft.VisualBasic.Right("0000" & Hex(idx), 4)
        Else
            ' Fallback used only when the box text matches no list item.
            lenString = "0005"
        End If

        'Get index in first beep time 
        idx = FormMainClass.cmbFirstBeepTimeTagAlarm.FindStringExact(FormMainClass.cmbFirstBeepTimeTagAlarm.Text)
        If idx >= 0 Then
            ' This field scales the index by 16 before hex encoding, which shifts it one hex digit
            ' left. Index 2 gives 32, sent as "0020"; index 0 gives "0000".
            bipCounterString = Microsoft.VisualBasic.Right("0000" & Hex((idx) * 16), 4)
        Else
            ' The fallback "0016" is a fixed string, not computed from any index.
            bipCounterString = "0016"
        End If


        'Get index in off time 
        idx = FormMainClass.cmbOffTimeTagAlarm.FindStringExact(FormMainClass.cmbOffTimeTagAlarm.Text)
        ' The test is > 0, not >= 0, so picking the first item (index 0) also takes the "0016"
        ' fallback instead of encoding zero. The evens and odds fields follow the same rule. Index
        ' 1 gives 16, sent as "0010".
        If idx > 0 Then
            offTimeString = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            offTimeString = "0016"
        End If

        'Get index in evens beep time 
        idx = FormMainClass.cmbEvensBeepTagAlarm.FindStringExact(FormMainClass.cmbEvensBeepTagAlarm.Text)
        If idx > 0 Then
            bipsevensstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsevensstring = "0016"
        End If

        'Get index in One time 
        idx = FormMainClass.cmbOddsBeepTagAlarm.FindStringExact(FormMainClass.cmbOddsBeepTagAlarm.Text)
        If idx > 0 Then
            bipsoddstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsoddstring = "0016"
        End If

        ' The payload is 20 hex characters in the order count, first beep, off time, evens, odds,
        ' which is not the declaration order. Z2–Z7 use this same layout under their own command
        ' numbers.
        stcmd_serialport.scmd_machine(154).sdata_tx = lenString & bipCounterString & offTimeString & bipsevensstring & bipsoddstring

        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
    End Sub

    'Send QUESTION Z1, Z2, Z3, Z4, Z5 and Z6 to reset alarms
    Public Sub SendMachineZ2(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Same encoding as SendMachineZ1, read from the near-tag boxes and sent as command 155.
        Dim vCMD() As Integer = New Integer() {155}
        Dim lenString As String
        Dim bipCounterString As String
        Dim bipsoddstring As String
        Dim bipsevensstring As String
        Dim offTimeString As String

        Dim idx As Integer

        'Create commands to send
        'Get index in times reset alarm
        idx = FormMainClass.cmbTimesNearTag.FindStringExact(FormMainClass.cmbTimesNearTag.Text)
        If idx >= 0 Then
            lenString = Microsoft.VisualBasic.Right("0000" & Hex(idx), 4)
        Else
            lenString = "0005"
        End If

        'Get index in first beep time 
        idx = FormMainClass.cmbFirstBeepTimeNearTag.FindStringExact(FormMainClass.cmbFirstBeepTimeNearTag.Text)
        If idx >= 0 Then
            bipCounterString = Microsoft.VisualBasic.Right("0000" & Hex((idx) * 16), 4)
        Else
            bipCounterString = "0016"
        End If

        'Get index in off time 
        idx = FormMainClass.cmbOffTimeNearTag.FindStringExact(FormMainClass.cmbOffTimeNearTag.Text)
        ' As in Z1, index 0 falls through to "0016" here, while the two fields above accept index
        ' 0.
        If idx > 0 Then
            offTimeString = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            offTimeString = "0016"
        End If

        'Get index in evens beep time 
        idx = FormMainClass.cmbEvensBeepTimeNearTag.FindStringExact(FormMainClass.cmbEvensBeepTimeNearTag.Text)
        If idx > 0 Then
            bipsevensstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsevensstring = "0016"
        End If

        'Get index in One time 
        idx = FormMainClass.cmbOddsBeepTimeNearTag.FindStringExact(FormMainClass.cmbOddsBeepTimeNearTag.Text)
        If idx > 0 Then
            bipsoddstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsoddstring = "0016"
        End If

        stcmd_serialport.scmd_machine(155).sdata_tx = lenString & bipCounterString & offTimeString & bipsevensstring & bipsoddstring

        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
    End Sub

    'Send QUESTION Z1, Z2, Z3, Z4, Z5 and Z6 to reset alarms
    Public Sub SendMachineZ3(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Same five-field layout, read from the jammer alarm boxes and sent as command 156.
        Dim vCMD() As Integer = New Integer() {156}
        Dim lenString As String
        Dim bipCounterString As String
        Dim bipsoddstring As String
        Dim bipsevensstring As String
        Dim offTimeString As String

        Dim idx As Integer

        'Create commands to send
        'Get index in times reset alarm
        idx = FormMainClass.cmbTimesJammerAlarm.FindStringExact(FormMainClass.cmbTimesJammerAlarm.Text)
        If idx >= 0 Then
            lenString = Microsoft.VisualBasic.Right("0000" & Hex(idx), 4)
        Else
            lenString = "0005"
        End If

        'Get index in first beep time 
        idx = FormMainClass.cmbFirstBeepTimeJammerAlarm.FindStringExact(FormMainClass.cmbFirstBeepTimeJammerAlarm.Text)
        If idx >= 0 Then
            bipCounterString = Microsoft.VisualBasic.Right("0000" & Hex((idx) * 16), 4)
        Else
            bipCounterString = "0016"
        End If

        'Get index in off time 
        idx = FormMainClass.cmbOffTimeJammerAlarm.FindStringExact(FormMainClass.cmbOffTimeJammerAlarm.Text)
        If idx > 0 Then
            offTimeString = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            offTimeString = "0016"
        End If

        'Get index in evens beep time 
        idx = FormMainClass.cmbEvensBeepTimeJammerAlarm.FindStringExact(FormMainClass.cmbEvensBeepTimeJammerAlarm.Text)
        If idx > 0 Then
            bipsevensstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsevensstring = "0016"
        End If

        'Get index in One time 
        idx = FormMainClass.cmbOddsBeepTimeJammerAlarm.FindStringExact(FormMainClass.cmbOddsBeepTimeJammerAlarm.Text)
        If idx > 0 Then
            bipsoddstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsoddstring = "0016"
        End If

        stcmd_serialport.scmd_machine(156).sdata_tx = lenString & bipCounterString & offTimeString & bipsevensstring & bipsoddstring

        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
    End Sub

    'Send QUESTION Z1, Z2, Z3, Z4, Z5 and Z6 to reset alarms
    Public Sub SendMachineZ4(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Same five-field layout, read from the Ins boxes and sent as command 157.
        Dim vCMD() As Integer = New Integer() {157}
        Dim lenString As String
        Dim bipCounterString As String
        Dim bipsoddstring As String
        Dim bipsevensstring As String
        Dim offTimeString As String

        Dim idx As Integer

        'Create commands to send
        'Get index in times reset alarm
        idx = FormMainClass.cmbTimesIns.FindStringExact(FormMainClass.cmbTimesIns.Text)
        If idx >= 0 Then
            lenString = Microsoft.VisualBasic.Right("0000" & Hex(idx), 4)
        Else
            lenString = "0005"
        End If

        'Get index in first beep time 
        idx = FormMainClass.cmbFirstBeepTimeIns.FindStringExact(FormMainClass.cmbFirstBeepTimeIns.Text)
        If idx >= 0 Then
            bipCounterString = Microsoft.VisualBasic.Right("0000" & Hex((idx) * 16), 4)
        Else
            bipCounterString = "0016"
        End If

        'Get index in off time 
        idx = FormMainClass.cmbOffTimeIns.FindStringExact(FormMainClass.cmbOffTimeIns.Text)
        If idx > 0 Then
            offTimeString = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            offTimeString = "0016"
        End If

        'Get index in evens beep time 
        idx = FormMainClass.cmbEvensBeepTimeIns.FindStringExact(FormMainClass.cmbEvensBeepTimeIns.Text)
        If idx > 0 Then
            bipsevensstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsevensstring = "0016"
        End If

        'Get index in One time 
        idx = FormMainClass.cmbOddsBeepTimeIns.FindStringExact(FormMainClass.cmbOddsBeepTimeIns.Text)
        If idx > 0 Then
            bipsoddstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsoddstring = "0016"
        End If

        stcmd_serialport.scmd_machine(157).sdata_tx = lenString & bipCounterString & offTimeString & bipsevensstring & bipsoddstring

        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
    End Sub

    'Send QUESTION Z1, Z2, Z3, Z4, Z5 and Z6 to reset alarms
    Public Sub SendMachineZ5(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Same five-field layout, read from the Outs boxes and sent as command 158.
        Dim vCMD() As Integer = New Integer() {158}
        Dim lenString As String
        Dim bipCounterString As String
        Dim bipsoddstring As String
        Dim bipsevensstring As String
        Dim offTimeString As String

        Dim idx As Integer

        'Create commands to send
        'Get index in times reset alarm
        idx = FormMainClass.cmbTimesOuts.FindStringExact(FormMainClass.cmbTimesOuts.Text)
        If idx >= 0 Then
            lenString = Microsoft.VisualBasic.Right("0000" & Hex(idx), 4)
        Else
            lenString = "0005"
        End If

        'Get index in first beep time 
        idx = FormMainClass.cmbFirstBeepTimeOuts.FindStringExact(FormMainClass.cmbFirstBeepTimeOuts.Text)
        If idx >= 0 Then
            bipCounterString = Microsoft.VisualBasic.Right("0000" & Hex((idx) * 16), 4)
        Else
            bipCounterString = "0016"
        End If

        'Get index in off time 
        idx = FormMainClass.cmbOffTimeOuts.FindStringExact(FormMainClass.cmbOffTimeOuts.Text)
        If idx > 0 Then
            offTimeString = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            offTimeString = "0016"
        End If

        'Get index in evens beep time 
        idx = FormMainClass.cmbEvensBeepTimeOuts.FindStringExact(FormMainClass.cmbEvensBeepTimeOuts.Text)
        If idx > 0 Then
            bipsevensstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsevensstring = "0016"
        End If

        'Get index in One time 
        idx = FormMainClass.cmbOddsBeepTimeOuts.FindStringExact(FormMainClass.cmbOddsBeepTimeOuts.Text)
        If idx > 0 Then
            bipsoddstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsoddstring = "0016"
        End If

        stcmd_serialport.scmd_machine(158).sdata_tx = lenString & bipCounterString & offTimeString & bipsevensstring & bipsoddstring

        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
    End Sub

    'Send QUESTION Z1, Z2, Z3, Z4, Z5 and Z6 to reset alarms
    Public Sub SendMachineZ6(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Same five-field layout, read from the BadSync boxes and sent as command 159.
        Dim vCMD() As Integer = New Integer() {159}
        Dim lenString As String
        Dim bipCounterString As String
        Dim bipsoddstring As String
        Dim bipsevensstring As String
        Dim offTimeString As String

        Dim idx As Integer

        'Create commands to send
        'Get index in times reset alarm
        idx = FormMainClass.cmbTimesBadSync.FindStringExact(FormMainClass.cmbTimesBadSync.Text)
        If idx >= 0 Then
            lenString = Microsoft.VisualBasic.Right("0000" & Hex(idx), 4)
        Else
            lenString = "0005"
        End If

        'Get index in first beep time 
        idx = FormMainClass.cmbFirstBeepTimeBadSync.FindStringExact(FormMainClass.cmbFirstBeepTimeBadSync.Text)
        If idx >= 0 Then
            bipCounterString = Microsoft.VisualBasic.Right("0000" & Hex((idx) * 16), 4)
        Else
            bipCounterString = "0016"
        End If

        'Get index in off time 
        idx = FormMainClass.cmbOffTimeBadSync.FindStringExact(FormMainClass.cmbOffTimeBadSync.Text)
        If idx > 0 Then
            offTimeString = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            offTimeString = "0016"
        End If

        'Get index in evens beep time 
        idx = FormMainClass.cmbEvensBeepTimeBadSync.FindStringExact(FormMainClass.cmbEvensBeepTimeBadSync.Text)
        If idx > 0 Then
            bipsevensstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsevensstring = "0016"
        End If

        'Get index in One time 
        idx = FormMainClass.cmbOddsBeepTimeBadSync.FindStringExact(FormMainClass.cmbOddsBeepTimeBadSync.Text)
        If idx > 0 Then
            bipsoddstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsoddstring = "0016"
        End If

        stcmd_serialport.scmd_machine(159).sdata_tx = lenString & bipCounterString & offTimeString & bipsevensstring & bipsoddstring


        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
    End Sub

    'Send QUESTION Z7 to reset alarms
    Public Sub SendMachineZ7(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Same five-field layout and the same index 0 and -1 rules, read from the PCounterLocked
        ' boxes and sent as command 160.
        Dim vCMD() As Integer = New Integer() {160}
        Dim lenString As String
        Dim bipCounterString As String
        Dim bipsoddstring As String
        Dim bipsevensstring As String
        Dim offTimeString As String

        Dim idx As Integer

        'Create commands to send
        'Get index in times reset alarm
        idx = FormMainClass.cmbTimesPCounterLocked.FindStringExact(FormMainClass.cmbTimesPCounterLocked.Text)
        If idx >= 0 Then
            lenString = Microsoft.VisualBasic.Right("0000" & Hex(idx), 4)
        Else
            lenString = "0005"
        End If

        'Get index in first beep time 
        idx = FormMainClass.cmbFirstBeepTimePCounterLocked.FindStringExact(FormMainClass.cmbFirstBeepTimePCounterLocked.Text)
        If idx >= 0 Then
            bipCounterString = Microsoft.VisualBasic.Right("0000" & Hex((idx) * 16), 4)
        Else
            bipCounterString = "0016"
        End If

        'Get index in off time 
        idx = FormMainClass.cmbOffTimePCounterLocked.FindStringExact(FormMainClass.cmbOffTimePCounterLocked.Text)
        If idx > 0 Then
            offTimeString = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            offTimeString = "0016"
        End If

        'Get index in evens beep time 
        idx = FormMainClass.cmbEvensBeepTimePCounterLocked.FindStringExact(FormMainClass.cmbEvensBeepTimePCounterLocked.Text)
        If idx > 0 Then
            bipsevensstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsevensstring = "0016"
        End If

        'Get index in One time 
        idx = FormMainClass.cmbOddsBeepTimePCounterLocked.FindStringExact(FormMainClass.cmbOddsBeepTimePCounterLocked.Text)
        If idx > 0 Then
            bipsoddstring = Microsoft.VisualBasic.Right("0000" & Hex((idx * 16)), 4)
        Else
            bipsoddstring = "0016"
        End If

        stcmd_serialport.scmd_machine(160).sdata_tx = lenString & bipCounterString & offTimeString & bipsevensstring & bipsoddstring


        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
    End Sub

    'Send QUESTION L1, L2 and L3.
    Public Sub SendMachineL1()
        ' Unlike the Z routines, the target is the machine named by sMachineSelected rather than a
        ' parameter.
        Dim vCMD() As Integer = New Integer() {19}
        Dim iCmdValue As Integer
        Dim InfoMachineActual As MachinesOnSystem_type
        Dim iOnSeqTime As Integer
        Dim iOffSeqTime As Integer
        Dim iBlinks As Integer

        Dim idx As Integer
        Dim i As Integer


        iOnSeqTime = 0
        iOffSeqTime = 0

        ' SelectedIndex is -1 when nothing is selected, so after the +1 this field becomes 0.
        ' Otherwise index n contributes (n+1)*1024.
        idx = FormMainClass.cmbOnTimeRxAnt1.SelectedIndex
        idx = idx + 1
        i = idx * 1024
        iOnSeqTime = i

        idx = FormMainClass.cmbOffTimeRxAnt1.SelectedIndex
        idx = idx + 1
        ' Off time is (index+1)*32. Because 1024 = 32*32, off indexes up to 30 stay below the
        ' on-time weight.
        i = idx * 32
        iOffSeqTime = i

        ' With Option Strict Off, the box text is converted to Integer implicitly, and empty or
        ' non-numeric text raises an InvalidCastException. Blink counts of 32 or more overlap the
        ' off-time field, because the three parts are added rather than masked.
        iBlinks = FormMainClass.cmbBlinksRxAnt1.Text


        ' Worked example: on index 0 gives 1024, off index 2 gives 96, and blinks 5 gives 5. The
        ' sum 1125 is hex "465", sent as "0465".
        iCmdValue = iOnSeqTime + iOffSeqTime + iBlinks

        stcmd_serialport.scmd_machine(19).sdata_tx = Microsoft.VisualBasic.Right("0000" & Hex(iCmdValue), 4)

        'Send command array to System
        InfoMachineActual = MachinesOnSystem(sMachineSelected)
        ' This send shows the progress bar (True), as do Z1–Z7 and L2–L3.
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
        '------------------------------------------------------------------------------

    End Sub

    'Send QUESTION L1, L2 and L3.
    Public Sub SendMachineL2()
        Dim vCMD() As Integer = New Integer() {20}
        Dim iCmdValue As Integer
        Dim InfoMachineActual As MachinesOnSystem_type
        Dim iOnSeqTime As Integer
        Dim iOffSeqTime As Integer
        Dim iBlinks As Integer

        Dim idx As Integer
        Dim i As Integer


        iOnSeqTime = 0
        iOffSeqTime = 0

        idx = FormMainClass.cmbOnTimeRxAnt2.SelectedIndex
        idx = idx + 1
        ' L2 and L3 weight on time by 256 instead of 1024, so only off indexes up to 6 stay below
        ' it. Example: on index 1 gives 512, off index 0 gives 32, and blinks 3 gives 547, sent as
        ' "0223".
        i = idx * 256
        iOnSeqTime = i

        idx = FormMainClass.cmbOffTimeRxAnt2.SelectedIndex
        idx = idx + 1
        i = idx * 32
        iOffSeqTime = i

        iBlinks = FormMainClass.cmbBlinksRxAnt2.Text


        iCmdValue = iOnSeqTime + iOffSeqTime + iBlinks

        stcmd_serialport.scmd_machine(20).sdata_tx = Microsoft.VisualBasic.Right("0000" & Hex(iCmdValue), 4)

        'Send command array to System
        InfoMachineActual = MachinesOnSystem(sMachineSelected)
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
        '------------------------------------------------------------------------------

    End Sub

    'Send QUESTION L1, L2 and L3.
    Public Sub SendMachineL3()
        Dim vCMD() As Integer = New Integer() {21}
        Dim iCmdValue As Integer
        Dim InfoMachineActual As MachinesOnSystem_type
        Dim iOnSeqTime As Integer
        Dim iOffSeqTime As Integer
        Dim iBlinks As Integer

        Dim idx As Integer
        Dim i As Integer


        iOnSeqTime = 0
        iOffSeqTime = 0

        idx = FormMainClass.cmbOnTimeRxAnt3.SelectedIndex
        idx = idx + 1
        ' Same packing as L2, read from the antenna 3 boxes and sent as command 21.
        i = idx * 256
        iOnSeqTime = i

        idx = FormMainClass.cmbOffTimeRxAnt3.SelectedIndex
        idx = idx + 1
        i = idx * 32
        iOffSeqTime = i

        iBlinks = FormMainClass.cmbBlinksRxAnt3.Text


        iCmdValue = iOnSeqTime + iOffSeqTime + iBlinks

        stcmd_serialport.scmd_machine(21).sdata_tx = Microsoft.VisualBasic.Right("0000" & Hex(iCmdValue), 4)

        'Send command array to System
        InfoMachineActual = MachinesOnSystem(sMachineSelected)
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, True)
        '------------------------------------------------------------------------------

    End Sub

    'Send command Status Antenna
    Public Sub SendMachineIR()
        ' Returns without sending anything while brefresh_combovalue is True.
        If brefresh_combovalue Then
            Exit Sub
        End If

        Dim vCMD() As Integer = New Integer() {129}
        Dim iValueAntenaRx2_PCTX2 As Integer
        Dim iValueAntenaRx2_PCTX1 As Integer
        Dim iValueAntenaRx1_PCTX2 As Integer
        Dim iValueAntenaRx1_PCTX1 As Integer

        iValueAntenaRx2_PCTX2 = 0
        iValueAntenaRx2_PCTX1 = 0
        iValueAntenaRx1_PCTX2 = 0
        iValueAntenaRx1_PCTX1 = 0

        ' A label counts as on only when its Tag text is exactly "ON". Any other Tag, including
        ' Nothing, leaves its flag at 0.
        If CStr(FormMainClass.lblAntRx2Side2.Tag) = "ON" Then
            iValueAntenaRx2_PCTX2 = 1
        End If

        If CStr(FormMainClass.lblAntRx2Side1.Tag) = "ON" Then
            iValueAntenaRx2_PCTX1 = 1
        End If

        If CStr(FormMainClass.lblAntRx1Side2.Tag) = "ON" Then
            iValueAntenaRx1_PCTX2 = 1
        End If

        If CStr(FormMainClass.lblAntRx1Side1.Tag) = "ON" Then
            iValueAntenaRx1_PCTX1 = 1
        End If

        ' Always targets sMachineSelected. SetStatus_AntenasRxPCTX reaches the same builder for
        ' any serial.
        SendMachineIR_(sMachineSelected, iValueAntenaRx2_PCTX2, iValueAntenaRx2_PCTX1, iValueAntenaRx1_PCTX2, iValueAntenaRx1_PCTX1)
    End Sub

    ''' <summary>
    ''' Packs four 0/1 flags into two decimal digits, receiver 2 first and then receiver 1, where
    ''' each digit is side2*2 + side1. It sends command 129 without a progress bar.
    ''' </summary>
    Public Sub SendMachineIR_(ByVal sSerial As String, ByVal iAntenaRx2_PCTX2 As Integer, ByVal iAntenaRx2_PCTX1 As Integer, ByVal iAntenaRx1_PCTX2 As Integer, ByVal iAntenaRx1_PCTX1 As Integer)

        Dim vCMD() As Integer = New Integer() {129}
        Dim InfoMachineActual As MachinesOnSystem_type
        Dim svalue As String

        InfoMachineActual = MachinesOnSystem(sSerial)

        ' Example: Rx2 side2=1 and side1=0 give "2", and Rx1 with both set gives "3", so the
        ' payload is "0023". Flags outside 0–1 can produce multi-digit parts, and Right then keeps
        ' only the last four characters.
        svalue = CStr(iAntenaRx2_PCTX2 * 2 + iAntenaRx2_PCTX1)
        svalue = svalue & CStr((iAntenaRx1_PCTX2 * 2 + iAntenaRx1_PCTX1))

        stcmd_serialport.scmd_machine(129).sdata_tx = Microsoft.VisualBasic.Right("0000" & svalue, 4)

        'Send command array to System
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, False)
    End Sub

    Public Sub SetStatus_AntenasRxPCTX(ByVal MySerialTx As String, ByVal iAntenaRx2_PCTX2 As Integer, ByVal iAntenaRx2_PCTX1 As Integer, ByVal iAntenaRx1_PCTX2 As Integer, ByVal iAntenaRx1_PCTX1 As Integer, ByVal bOpenChannel As Boolean)
        Dim bStatus As Boolean = True
        ' When bOpenChannel is True, the channel is first opened and the password entered
        ' (arguments 3, True, True), and nothing is sent if that returns False. When it is False,
        ' the command is sent straight away.
        If bOpenChannel = True Then bStatus = bOpenChanelAndEntryPass(MySerialTx, 3, True, True)
        If bStatus = False Then Exit Sub

        SendMachineIR_(MySerialTx, iAntenaRx2_PCTX2, iAntenaRx2_PCTX1, iAntenaRx1_PCTX2, iAntenaRx1_PCTX1)
    End Sub

    '------------------------------------------------------------------------------
    ' Meaning : Set number of people.
    '------------------------------------------------------------------------------
    Public Sub SetCorridor(ByVal MySerialTx As String, ByVal iPeopleCounter As Integer, ByVal bOpenChannel As Boolean, ByVal iState As Integer)
        Dim bStatus As Boolean = True
        ' Same open-channel gate as SetStatus_AntenasRxPCTX.
        If bOpenChannel = True Then bStatus = bOpenChanelAndEntryPass(MySerialTx, 3, True, True)
        If bStatus = False Then Exit Sub

        Dim InfoMachineActual As MachinesOnSystem_type
        Dim vCMD() As Integer = New Integer() {82}

        'Apply Values
        InfoMachineActual = MachinesOnSystem(MySerialTx)
        ' Both operands are strings, so + concatenates: counter 12 and state 1 give "12001". No
        ' padding is applied, so the payload length grows with the number of digits in the
        ' counter.
        stcmd_serialport.scmd_machine(82).sdata_tx = CStr(iPeopleCounter) + "00" + CStr(iState)
        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, False)
    End Sub

    ' Clear all physical layer data.
    Public Sub ClearPhysicalLayerData()

        ' Empties the PhysicalLayerData collection in place.
        PhysicalLayerData.Clear()
    End Sub

    Public Function bCheckVersion3(ByVal sSerie As String) As Boolean
        Dim vCMD() As Integer = New Integer() {71}

        Dim InfoMachineActual As MachinesOnSystem_type
        Dim bTuningVersion3 As Boolean = False

        'SEND COMMAND REQUEST TO GET CHECK VERSION INFORMATION
        InfoMachineActual = MachinesOnSystem(sSerie)
        ' Clearing the reply first means a stale answer from an earlier command 71 cannot be read
        ' as this machine's version.
        stcmd_serialport.scmd_machine(71).sdata_rx = ""

        SendSequenceToSystem(InfoMachineActual.oKey, vCMD, False)

        ' Characters 5–6 of the reply are read as hex, so "02" gives 2 (False) and "0A" gives 10
        ' (True). An empty or short reply makes Mid return "", Val("&H") yields 0, and the result
        ' is False.
        If CInt(Val("&H" + Mid(stcmd_serialport.scmd_machine(71).sdata_rx, 5, 2))) >= 3 Then
            bTuningVersion3 = True
        End If
        bCheckVersion3 = bTuningVersion3
        Exit Function
    End Function

    ''' <summary>
    ''' Sends a password command and returns True only when a reply is exactly "!A0000000000". On
    ''' success it records the password and access mode on the machine entry.
    ''' </summary>
    Public Function IsPasswordCorrect(ByVal sPass As String, ByVal sSerial As String, ByVal bAccessMaintenance As Boolean, ByVal bOpenChannel As Boolean, Optional ByVal bProgressBarVisible As Boolean = True, Optional ByVal bShowTryAgainOnError As Boolean = True) As Boolean
        Dim bStatus As Boolean = False
        Dim command_password As Integer = 22
        Dim command_passnew As Integer = 60

        ' When bShowTryAgainOnError is False, commands 174 and 175 replace 22 and 60. The rest of
        ' the flow is unchanged.
        If bShowTryAgainOnError = False Then
            command_password = 174
            command_passnew = 175
        End If

        Dim vCmd_ActualPassword() As Integer = New Integer() {command_password}
        Dim vCmd_NewPassword() As Integer = New Integer() {command_passnew}

        Dim vCmd_ActualMaintenancePassword() As Integer = New Integer() {173, command_password}
        Dim vCmd_NewMaintenancePassword() As Integer = New Integer() {173, command_passnew}

        ' Sequence choice: maintenance with an open channel sends {173, 22/174}, maintenance alone
        ' sends {22/174}, an open channel without maintenance sends {173, 60/175}, and neither
        ' sends {60/175}. Command 173 is prepended only when bOpenChannel is True.
        Dim vCmd_Password() As Integer

        ' Define parameters for command to send depending on if channel open and password to set
        If bAccessMaintenance Then
            If bOpenChannel Then
                vCmd_Password = vCmd_ActualMaintenancePassword
            Else
                vCmd_Password = vCmd_ActualPassword
            End If
        Else
            If bOpenChannel Then
                vCmd_Password = vCmd_NewMaintenancePassword
            Else
                vCmd_Password = vCmd_NewPassword
            End If
        End If

        ' Check validity of machine before send command
        If bStatusConnection = StatusConection.DISCONNECTED Then
            ' A disconnected link or a Nothing serial jumps to Out with bStatus still False, so
            ' nothing is sent.
            GoTo Out
        End If

        If sSerial Is Nothing Then GoTo Out

        ' Get information of machine to send command
        Dim InfoMachineActual As MachinesOnSystem_type = MachinesOnSystem(sSerial)

        ' Send Maintenance Password Question
        stcmd_serialport.scmd_machine(173).sdata_tx = sSerial
        ' Command 173 carries the machine serial as its payload, and its old reply is cleared
        ' before the send.
        stcmd_serialport.scmd_machine(173).sdata_rx = ""

        stcmd_serialport.scmd_machine(command_password).sdata_tx = sPass                        ' Password to send 
        stcmd_serialport.scmd_machine(command_passnew).sdata_tx = sPass                         ' Password to send new
        ' Both replies are cleared because success is tested on either command. Without this, a
        ' leftover "!A0000000000" from an earlier call would pass.
        stcmd_serialport.scmd_machine(command_password).sdata_rx = ""
        stcmd_serialport.scmd_machine(command_passnew).sdata_rx = ""
        stcmd_serialport.icmd_rx_type = 1                                                       ' Set flag to wait "just one backslash"

        'Send sequence of commands after open channel and confirm entry
        SendSequenceToSystem(InfoMachineActual.oKey, vCmd_Password, bProgressBarVisible)

        ' Check if password is valid
        '-----------------------------
        If (stcmd_serialport.scmd_machine(command_password).sdata_rx = "!A0000000000" Or stcmd_serialport.scmd_machine(command_passnew).sdata_rx = "!A0000000000") Then
            ' Both commands were given the same password, so a match on either reply is accepted,
            ' whichever one the chosen sequence actually sent.
            bStatus = True
            InfoMachineActual.InfoPassword.bPasswordAsked = True
            InfoMachineActual.InfoPassword.sPassword = sPass
            InfoMachineActual.bAccessMaintenance = bAccessMaintenance

            ' The changed record is written back under the same serial, so the stored entry
            ' carries the password state and maintenance flag for later calls.
            MachinesOnSystem(sSerial) = InfoMachineActual
        Else
            bStatus = False
        End If
        '-----------------------------

Out:    IsPasswordCorrect = bStatus
    End Function

End Module
