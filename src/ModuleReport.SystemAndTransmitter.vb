' Turns hex-encoded report frames into counter label text and prepares the report form's controls
' for one machine, based on its InfoVersion model, iVersion and iHardwareLevel. Each frame field
' is a run of hex digits at a fixed 1-based position after a four-character header. A field is
' read with Mid and converted by prefixing "&H" before CUShort or CULng. UpdateReportControls runs
' the per-tab setup routines. Each setup routine shown here first resets its controls to a default
' state and then enables, shows or repositions only what the model supports. All routines write
' directly to controls on FormShowReportClass, which is the only state they share.
Partial Module ModuleReport

    ''' <summary>
    ''' The header "!T02" selects a short layout of three 4-digit fields, and any other header
    ''' selects 8-digit hours and per-antenna alarm fields. No conversion here is guarded. If a
    ''' frame is too short for a field, Mid returns fewer or no digits, and converting "&amp;H"
    ''' alone throws to the caller. Non-"!T02" frames therefore need 40 characters, or 72 for models
    ''' 4 and 8, whose last field spans characters 65 to 72.
    ''' </summary>
    Private Sub UpdateReportTotalCounters(ByVal InfoReportMachineActual As MachinesOnSystem_type, ByVal strama As String)

        If Mid(strama, 1, 4) <> "!T02" Then
            ' Worked example: if characters 5 to 8 are "01F4", CUShort("&H01F4") gives 500, and
            ' that is shown as "500".
            FormShowReportClass.lblTxtPowerOnTimes.Text = CStr(CUShort("&H" & Mid(strama, 5, 4)))
            FormShowReportClass.lblTxtPowerOnHours.Text = CStr(CULng("&H" & Mid(strama, 9, 8)))
            FormShowReportClass.lblTxtAlarmsAnt1.Text = CStr(CULng("&H" & Mid(strama, 17, 8)))
            FormShowReportClass.lblTxtAlarmsAnt2.Text = CStr(CULng("&H" & Mid(strama, 25, 8)))
            FormShowReportClass.lblTxtAlarmsAnt3.Text = CStr(CULng("&H" & Mid(strama, 33, 8)))
            ' The in/out labels are blanked first, so models other than 4 and 8 show empty
            ' counters instead of numbers left from a previously shown machine.
            FormShowReportClass.lblTxtInsCounter1.Text = ""
            FormShowReportClass.lblTxtOutsCounter1.Text = ""
            FormShowReportClass.lblTxtInsCounter2.Text = ""
            FormShowReportClass.lblTxtOutsCounter2.Text = ""
            If InfoReportMachineActual.InfoVersion.iModel = 4 Or InfoReportMachineActual.InfoVersion.iModel = 8 Then
                FormShowReportClass.lblTxtInsCounter1.Text = CStr(CULng("&H" & Mid(strama, 41, 8)))
                FormShowReportClass.lblTxtOutsCounter1.Text = CStr(CULng("&H" & Mid(strama, 49, 8)))
                FormShowReportClass.lblTxtInsCounter2.Text = CStr(CULng("&H" & Mid(strama, 57, 8)))
                FormShowReportClass.lblTxtOutsCounter2.Text = CStr(CULng("&H" & Mid(strama, 65, 8)))
            End If

        Else
            'Power On
            FormShowReportClass.lblTxtPowerOnTimes.Text = CStr(CUShort("&H" & Mid(strama, 5, 4)))
            ' In the "!T02" layout, hours are a 4-digit field at 9, and one alarm total at 13
            ' replaces the three per-antenna fields. The in/out labels are left untouched in this
            ' branch.
            FormShowReportClass.lblTxtPowerOnHours.Text = CStr(CUShort("&H" & Mid(strama, 9, 4)))
            FormShowReportClass.lblTxtAlarms.Text = CStr(CUShort("&H" & Mid(strama, 13, 4)))
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Every field sits in its own Try, so a short or malformed frame blanks only the fields it
    ''' lacks. For example, a 20-character frame fills the three hourly alarms and day alarm 1
    ''' (characters 17 to 20). Mid then returns "" for day alarm 2, CUShort("&amp;H") throws, and
    ''' that label is blanked.
    ''' </summary>
    Private Sub UpdateReportPeopleCounter(ByVal InfoReportMachineActual As MachinesOnSystem_type, ByVal strama As String)

        'people alarm counter
        Try
            FormShowReportClass.lblTxtAlarmsHourAnt1.Text = CStr(CUShort("&H" & Mid(strama, 5, 4)))
        Catch
            FormShowReportClass.lblTxtAlarmsHourAnt1.Text = ""
        End Try
        Try
            FormShowReportClass.lblTxtAlarmsHourAnt2.Text = CStr(CUShort("&H" & Mid(strama, 9, 4)))
        Catch
            FormShowReportClass.lblTxtAlarmsHourAnt2.Text = ""
        End Try
        Try
            FormShowReportClass.lblTxtAlarmsHourAnt3.Text = CStr(CUShort("&H" & Mid(strama, 13, 4)))
        Catch
            FormShowReportClass.lblTxtAlarmsHourAnt3.Text = ""
        End Try
        Try
            FormShowReportClass.lblTxtAlarmsDayAnt1.Text = CStr(CUShort("&H" & Mid(strama, 17, 4)))
        Catch
            FormShowReportClass.lblTxtAlarmsDayAnt1.Text = ""
        End Try
        Try
            FormShowReportClass.lblTxtAlarmsDayAnt2.Text = CStr(CUShort("&H" & Mid(strama, 21, 4)))
        Catch
            FormShowReportClass.lblTxtAlarmsDayAnt2.Text = ""
        End Try
        Try
            FormShowReportClass.lblTxtAlarmsDayAnt3.Text = CStr(CUShort("&H" & Mid(strama, 25, 4)))
        Catch
            FormShowReportClass.lblTxtAlarmsDayAnt3.Text = ""
        End Try

        ' The empty Then branch skips models 0, 1 and 2, and models 3 and 4 below iVersion 17.
        ' Every other model value, including 8, reads four 4-digit fields from 33 to 48;
        ' characters 29 to 32 are never read. Labels that are skipped are not cleared, so they
        ' keep their earlier text.
        If InfoReportMachineActual.InfoVersion.iModel = 0 Or InfoReportMachineActual.InfoVersion.iModel = 1 Or InfoReportMachineActual.InfoVersion.iModel = 2 Or ((InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4) And InfoReportMachineActual.InfoVersion.iVersion < 17) Then

        Else
            'people in/out
            Try
                FormShowReportClass.lblTxtInsHoursCounter1.Text = CStr(CUShort("&H" & Mid(strama, 33, 4)))
            Catch
                FormShowReportClass.lblTxtInsHoursCounter1.Text = ""
            End Try

            Try
                FormShowReportClass.lblTxtOutsHoursCounter1.Text = CStr(CUShort("&H" & Mid(strama, 37, 4)))
            Catch
                FormShowReportClass.lblTxtOutsHoursCounter1.Text = ""
            End Try

            Try
                FormShowReportClass.lblTxtInsHoursCounter2.Text = CStr(CUShort("&H" & Mid(strama, 41, 4)))
            Catch
                FormShowReportClass.lblTxtInsHoursCounter2.Text = ""
            End Try

            Try
                FormShowReportClass.lblTxtOutsHoursCounter2.Text = CStr(CUShort("&H" & Mid(strama, 45, 4)))
            Catch
                FormShowReportClass.lblTxtOutsHoursCounter2.Text = ""
            End Try
        End If

        ' The near-tag total is two hex digits at 49 to 50, so it ranges from 0 to 255. Its gate
        ' uses iVersion 144, the same threshold SetUpReportControlsSystemTab uses to enable this
        ' label for models 3 and 4.
        If InfoReportMachineActual.InfoVersion.iModel = 0 Or InfoReportMachineActual.InfoVersion.iModel = 1 Or InfoReportMachineActual.InfoVersion.iModel = 2 Or ((InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4) And InfoReportMachineActual.InfoVersion.iVersion < 144) Then

        Else
            Try
                FormShowReportClass.lblTxtTotalHourNearTagAlarms.Text = CStr(CUShort("&H" & Mid(strama, 49, 2)))
            Catch
                FormShowReportClass.lblTxtTotalHourNearTagAlarms.Text = ""
            End Try
        End If


    End Sub
    ''' <summary>
    ''' The system tab is set up first because SetUpReportControlsSystemTab also performs the
    ''' vertical layout of that tab. Each routine receives the same machine record.
    ''' </summary>
    Public Sub UpdateReportControls(ByVal InfoMachineActual As MachinesOnSystem_type)


        SetUpReportControlsSystemTab(InfoMachineActual)
        SetUpReportControlsTransmitterTab(InfoMachineActual)
        SetUpReportControlsReceiverTab(InfoMachineActual)
        SetUpReportControlsPeopleCounter(InfoMachineActual)
        SetUpReportControlsAlarms(InfoMachineActual)

    End Sub

    ''' <summary>
    ''' All model-dependent controls are disabled first, so moving from one machine to another never
    ''' leaves controls enabled for the previous model. Model 0 exits with all of them still
    ''' disabled.
    ''' </summary>
    Private Sub SetUpReportControlsSystemTab(ByVal InfoMachineActual As MachinesOnSystem_type)

        SetReportGroupBoxSystem(InfoMachineActual)

        FormShowReportClass.lblTxtId.Text = InfoMachineActual.sID

        FormShowReportClass.lblTotalHourNearTagAlarms.Enabled = False
        FormShowReportClass.lblTxtTotalHourNearTagAlarms.Enabled = False

        FormShowReportClass.GroupBoxClock.Enabled = False
        FormShowReportClass.GroupBoxLeds.Enabled = False
        FormShowReportClass.GroupBoxSaveEnergy.Enabled = False

        FormShowReportClass.chkHardFilter.Enabled = False
        FormShowReportClass.chkNarrowFilter.Enabled = False

        FormShowReportClass.chkSkipTest1.Enabled = False
        FormShowReportClass.chkSkipTest2.Enabled = False
        FormShowReportClass.chkSkipTest3.Enabled = False
        FormShowReportClass.chkSkipTest4.Enabled = False

        FormShowReportClass.chkMaster.Enabled = False
        FormShowReportClass.chkNet.Enabled = False
        FormShowReportClass.chkIgnoreSwitches.Enabled = False


        If InfoMachineActual.InfoVersion.iModel = 0 Then
            Exit Sub
        End If


        ' This point is reached by every model except 0.
        FormShowReportClass.chkSkipTest1.Enabled = True
        FormShowReportClass.chkSkipTest2.Enabled = True
        FormShowReportClass.chkSkipTest3.Enabled = True
        FormShowReportClass.chkSkipTest4.Enabled = True


        ' The filter checkboxes are enabled for every remaining model except 1 and 2, for example
        ' 3, 4, 8 or any other value.
        If InfoMachineActual.InfoVersion.iModel <> 1 And InfoMachineActual.InfoVersion.iModel <> 2 Then

            FormShowReportClass.chkHardFilter.Enabled = True
            FormShowReportClass.chkNarrowFilter.Enabled = True
        End If

        If InfoMachineActual.InfoVersion.iModel = 1 Then
            FormShowReportClass.chkMaster.Enabled = True
            FormShowReportClass.chkNet.Enabled = True
            FormShowReportClass.chkIgnoreSwitches.Enabled = True

        ElseIf InfoMachineActual.InfoVersion.iModel = 3 Or InfoMachineActual.InfoVersion.iModel = 4 Or InfoMachineActual.InfoVersion.iModel = 8 Then


            FormShowReportClass.GroupBoxClock.Enabled = True
            FormShowReportClass.GroupBoxLeds.Enabled = True
            FormShowReportClass.GroupBoxSaveEnergy.Enabled = True

            FormShowReportClass.chkIgnoreSwitches.Enabled = True

            ' Model 8 gets the near-tag total regardless of iVersion, while models 3 and 4 need
            ' iVersion of at least 144. For example, model 3 at 150 is enabled, and model 4 at 143
            ' stays disabled.
            If InfoMachineActual.InfoVersion.iVersion >= 144 Or InfoMachineActual.InfoVersion.iModel = 8 Then
                FormShowReportClass.lblTotalHourNearTagAlarms.Enabled = True
                FormShowReportClass.lblTxtTotalHourNearTagAlarms.Enabled = True
            End If
        End If

    End Sub

    Public Sub SetReportGroupBoxSystem(ByVal InfoMachineActual As MachinesOnSystem_type)


        ' The compact panel is used only for models 0 to 2, and only while TabControlMain is
        ' enabled. Otherwise, even those models get the taller V3 panel and the 110-pixel
        ' GroupBoxTimes.
        If (InfoMachineActual.InfoVersion.iModel = 0 Or InfoMachineActual.InfoVersion.iModel = 1 Or InfoMachineActual.InfoVersion.iModel = 2) And FormShowReportClass.TabControlMain.Enabled = True Then
            FormShowReportClass.GroupBoxTimes.Height = 70
            FormShowReportClass.pnlAlarmsTotals.Height = 50
            FormShowReportClass.pnlAlarmsTotals.Top = 15
            ' The panel is centered horizontally. For example, with a GroupBoxTimes width of 401
            ' and a panel width of 300, the result is 101/2 = 50.5, and CInt rounds half to even,
            ' giving 50.
            FormShowReportClass.pnlAlarmsTotals.Left = CInt((FormShowReportClass.GroupBoxTimes.Width - FormShowReportClass.pnlAlarmsTotals.Width) / 2)

            FormShowReportClass.pnlAlarmsTotals.Visible = True
            FormShowReportClass.pnlAlarmsTotalsV3.Visible = False
        Else
            FormShowReportClass.GroupBoxTimes.Height = 110
            FormShowReportClass.pnlAlarmsTotalsV3.Height = 90
            FormShowReportClass.pnlAlarmsTotalsV3.Top = 15
            FormShowReportClass.pnlAlarmsTotalsV3.Left = CInt((FormShowReportClass.GroupBoxTimes.Width - FormShowReportClass.pnlAlarmsTotalsV3.Width) / 2)

            FormShowReportClass.pnlAlarmsTotalsV3.Visible = True
            FormShowReportClass.pnlAlarmsTotals.Visible = False
        End If

        ' GroupBoxTimes.Height must already be set above, because it feeds this sum.
        ' GroupBoxSaveEnergy is excluded because it shares the LEDs row.
        Dim iTotalH As Integer = FormShowReportClass.GroupBoxStatus.Height + FormShowReportClass.GroupBoxTimes.Height + FormShowReportClass.GroupBoxPowerOnTotals.Height + FormShowReportClass.GroupBoxClock.Height + FormShowReportClass.GroupBoxLeds.Height
        ' The five boxes are stacked with equal gaps, and a margin of iBetweenV+10 is left at both
        ' top and bottom. For example, with a panel height of 600 and iTotalH of 470,
        ' (600-470-20)/6 = 18.33, which CInt turns into 18. GroupBoxStatus.Top is then 28.
        Dim iBetweenV As Integer = CInt((FormShowReportClass.pnlSystem1.Height - iTotalH - 20) / 6)

        FormShowReportClass.GroupBoxStatus.Top = iBetweenV + 10
        FormShowReportClass.GroupBoxTimes.Top = FormShowReportClass.GroupBoxStatus.Top + FormShowReportClass.GroupBoxStatus.Height + iBetweenV
        FormShowReportClass.GroupBoxPowerOnTotals.Top = FormShowReportClass.GroupBoxTimes.Top + FormShowReportClass.GroupBoxTimes.Height + iBetweenV
        FormShowReportClass.GroupBoxClock.Top = FormShowReportClass.GroupBoxPowerOnTotals.Top + FormShowReportClass.GroupBoxPowerOnTotals.Height + iBetweenV
        FormShowReportClass.GroupBoxLeds.Top = FormShowReportClass.GroupBoxClock.Top + FormShowReportClass.GroupBoxClock.Height + iBetweenV
        FormShowReportClass.GroupBoxSaveEnergy.Top = FormShowReportClass.GroupBoxLeds.Top
    End Sub

    ''' <summary>
    ''' All transmitter group boxes are first put in a default state: PowerFreq, Multimono and
    ''' Transmitters visible but disabled; Voltage, Mode, VoltagesTemp, Capacitors and Turns hidden;
    ''' synchro visible but disabled. Model branches then change only what differs. Models without a
    ''' branch keep these defaults.
    ''' </summary>
    Private Sub SetUpReportControlsTransmitterTab(ByVal InfoMachineActual As MachinesOnSystem_type)



        FormShowReportClass.optStartTx.Checked = True

        FormShowReportClass.GroupBoxTx1PowerFreq.Enabled = False
        FormShowReportClass.GroupBoxTx1PowerFreq.Visible = True
        FormShowReportClass.GroupBoxTx1Voltage.Visible = False
        FormShowReportClass.GroupBoxTx1Mode.Visible = False
        FormShowReportClass.GroupBoxTx1Multimono.Enabled = False
        FormShowReportClass.GroupBoxTx1Multimono.Visible = True
        FormShowReportClass.GroupBoxTx1Transmitters.Enabled = False
        FormShowReportClass.GroupBoxTx1Transmitters.Visible = True
        FormShowReportClass.GroupBoxVoltagesTemp.Enabled = False
        FormShowReportClass.GroupBoxVoltagesTemp.Visible = False

        FormShowReportClass.chkSynchro.Visible = True
        FormShowReportClass.chkSynchro.Enabled = False


        FormShowReportClass.GroupBoxTX1Capacitors.Visible = False
        FormShowReportClass.GroupBoxTX1Turns.Visible = False


        ' Models 0 and 1 show the Mode group in place of Multimono by copying its bounds, so both
        ' occupy the same slot on the form.
        If InfoMachineActual.InfoVersion.iModel = 0 Or InfoMachineActual.InfoVersion.iModel = 1 Then
            FormShowReportClass.GroupBoxVoltagesTemp.Visible = False
            FormShowReportClass.GroupBoxTx1PowerFreq.Enabled = True

            FormShowReportClass.GroupBoxTx1Mode.Visible = True
            FormShowReportClass.GroupBoxTx1Multimono.Visible = False
            FormShowReportClass.GroupBoxTx1Mode.Left = FormShowReportClass.GroupBoxTx1Multimono.Left
            FormShowReportClass.GroupBoxTx1Mode.Top = FormShowReportClass.GroupBoxTx1Multimono.Top
            FormShowReportClass.GroupBoxTx1Mode.Width = FormShowReportClass.GroupBoxTx1Multimono.Width
            FormShowReportClass.GroupBoxTx1Mode.Height = FormShowReportClass.GroupBoxTx1Multimono.Height

        ElseIf InfoMachineActual.InfoVersion.iModel = 2 Then
            FormShowReportClass.GroupBoxVoltagesTemp.Visible = False
            FormShowReportClass.chkSynchro.Visible = False

            ' Model 2 swaps in the Voltage group at Multimono's bounds and hides the synchro
            ' checkbox entirely.
            FormShowReportClass.GroupBoxTx1Voltage.Visible = True
            FormShowReportClass.GroupBoxTx1Multimono.Visible = False
            FormShowReportClass.GroupBoxTx1Voltage.Left = FormShowReportClass.GroupBoxTx1Multimono.Left
            FormShowReportClass.GroupBoxTx1Voltage.Top = FormShowReportClass.GroupBoxTx1Multimono.Top
            FormShowReportClass.GroupBoxTx1Voltage.Width = FormShowReportClass.GroupBoxTx1Multimono.Width
            FormShowReportClass.GroupBoxTx1Voltage.Height = FormShowReportClass.GroupBoxTx1Multimono.Height
            FormShowReportClass.GroupBoxTx1PowerFreq.Enabled = True
        ElseIf InfoMachineActual.InfoVersion.iModel = 3 Or InfoMachineActual.InfoVersion.iModel = 4 Then
            FormShowReportClass.GroupBoxVoltagesTemp.Visible = True
            FormShowReportClass.GroupBoxTx1PowerFreq.Enabled = False
            FormShowReportClass.GroupBoxVoltagesTemp.Enabled = True
            FormShowReportClass.GroupBoxTx1Multimono.Enabled = True
            FormShowReportClass.GroupBoxTx1Transmitters.Enabled = True

            ' pnlV2Buttons, lblVoltageLoop2 and lblVL2 are not reset in the default block. Only
            ' models 3, 4 and 8 set them, so for other models they keep the state left by an
            ' earlier call.
            FormShowReportClass.pnlV2Buttons.Visible = True
            FormShowReportClass.lblVoltageLoop2.Visible = True
            FormShowReportClass.lblVL2.Visible = True
            ' Both limits must hold. For example, iVersion 160 with an iHardwareLevel of 4600
            ' leaves synchro disabled.
            If InfoMachineActual.InfoVersion.iVersion >= 160 And InfoMachineActual.InfoVersion.iHardwareLevel >= 4640 Then
                FormShowReportClass.chkSynchro.Enabled = True
            End If


        ElseIf InfoMachineActual.InfoVersion.iModel = 8 Then
            FormShowReportClass.GroupBoxVoltagesTemp.Visible = True
            FormShowReportClass.GroupBoxVoltagesTemp.Enabled = True
            FormShowReportClass.GroupBoxTx1Transmitters.Enabled = True

            FormShowReportClass.GroupBoxTx1Multimono.Visible = False
            FormShowReportClass.GroupBoxTx1PowerFreq.Visible = False

            FormShowReportClass.pnlV2Buttons.Visible = False
            FormShowReportClass.lblVoltageLoop2.Visible = False
            FormShowReportClass.lblVL2.Visible = False

            ' For model 8, Turns takes the hidden Multimono slot and Capacitors takes the hidden
            ' PowerFreq slot. Their bounds are still read even though those groups are not
            ' visible.
            FormShowReportClass.GroupBoxTX1Turns.Visible = True
            FormShowReportClass.GroupBoxTX1Turns.Left = FormShowReportClass.GroupBoxTx1Multimono.Left
            FormShowReportClass.GroupBoxTX1Turns.Top = FormShowReportClass.GroupBoxTx1Multimono.Top
            FormShowReportClass.GroupBoxTX1Turns.Width = FormShowReportClass.GroupBoxTx1Multimono.Width
            FormShowReportClass.GroupBoxTX1Turns.Height = FormShowReportClass.GroupBoxTx1Multimono.Height


            FormShowReportClass.GroupBoxTX1Capacitors.Visible = True
            FormShowReportClass.GroupBoxTX1Capacitors.Left = FormShowReportClass.GroupBoxTx1PowerFreq.Left
            FormShowReportClass.GroupBoxTX1Capacitors.Top = FormShowReportClass.GroupBoxTx1PowerFreq.Top
            FormShowReportClass.GroupBoxTX1Capacitors.Width = FormShowReportClass.GroupBoxTx1PowerFreq.Width
            FormShowReportClass.GroupBoxTX1Capacitors.Height = FormShowReportClass.GroupBoxTx1PowerFreq.Height

            ' Model 8 enables synchro without any version or hardware-level check.
            FormShowReportClass.chkSynchro.Enabled = True
        End If

    End Sub


End Module
