' Configures the alarm section of the report form for one machine and switches which alarm page it
' shows. SetUpReportControlsAlarms disables every per-alarm control, then re-enables groups
' according to the machine's model and firmware version, so which alarms can be edited depends on
' iModel and iVersion. It calls SetPropertiesReportTagAlarmSoundMenuItem to put the tag-alarm area
' on its sound page. DisplayReportAlarmsConfiguration hides every alarm panel and checkbox, then
' shows the group whose translated title matches a tree node's name. The setup routine only sets
' Enabled and Checked, and the display routine only sets Visible and Dock, so they work on the
' same controls without undoing each other.
Partial Module ModuleReport
    ''' <summary>
    ''' Each call starts by disabling a fixed list of controls, so the result does not depend on
    ''' which machine was shown before; each model branch then only turns controls back on. Models
    ''' 0, 1 and 2 return early, models 3, 4 and 8 get the widest set, and any other model value
    ''' keeps the all-disabled baseline.
    ''' </summary>
    Public Sub SetUpReportControlsAlarms(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Holds the parsed soft level; only the model 0 branch uses it.
        Dim i As Integer

        ' Called with the same machine record before any control below is changed.
        LoadReportTreviewAlarmsConfiguration(InfoMachineActual)

        ' The blinks menu item starts disabled and is enabled again only in the model 3, 4 or 8
        ' branch.
        FormShowReportClass.TagAlarmBlinksMenuItem.Enabled = False

        ' Shows the tag-alarm sound page and highlights its menu item, so the sound page is the
        ' one displayed even when blinks later becomes available.
        SetPropertiesReportTagAlarmSoundMenuItem()
        ' The default beeper label is "RS232 " followed by language row 74 for the current
        ' language; the newer-firmware branch further down replaces it with row 263.
        FormShowReportClass.lblMessageToDisplayBeeper.Text = "RS232 " & CStr(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 74).Value)
        ' There is no message icon by default; MessageON or MessageOFF is assigned only in the
        ' newer-firmware branch.
        FormShowReportClass.chkRs232TagAlarm.Image = Nothing
        ' The relay time box stays enabled for every model except when the model 0 level check
        ' below disables it.
        FormShowReportClass.cmbTimeRele.Enabled = True ' solo por defecto


        FormShowReportClass.pnlTagAlarmSound.Visible = True
        FormShowReportClass.pnlTagAlarmFlashes.Visible = False
        ' Baseline: every tag, near-tag, jammer, sync, PC in, PC out and counter-locked control is
        ' disabled here, in the same group order in which the branches below re-enable them.
        FormShowReportClass.cmbOffTimeTagAlarm.Enabled = False
        FormShowReportClass.cmbFirstBeepTimeTagAlarm.Enabled = False
        FormShowReportClass.cmbEvensBeepTagAlarm.Enabled = False
        FormShowReportClass.cmbOddsBeepTagAlarm.Enabled = False
        FormShowReportClass.chkSilenceTagAlarm.Enabled = False
        FormShowReportClass.pnlMessageTagAlarm.Enabled = False
        ' The first-beep label uses language row 161 by default and row 265 in the newer-firmware
        ' branch.
        FormShowReportClass.lblFirstBeepTimeTagAlarm.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 161).Value

        FormShowReportClass.cmbTimesNearTag.Enabled = False
        FormShowReportClass.cmbOffTimeNearTag.Enabled = False
        FormShowReportClass.cmbFirstBeepTimeNearTag.Enabled = False
        FormShowReportClass.cmbEvensBeepTimeNearTag.Enabled = False
        FormShowReportClass.cmbOddsBeepTimeNearTag.Enabled = False
        FormShowReportClass.chkEnableNearTag.Enabled = False
        FormShowReportClass.chkRs232NearTagAlarm.Enabled = False
        FormShowReportClass.chkSilenceNearTagAlarm.Enabled = False
        FormShowReportClass.pnlMessageNearTagAlarm.Enabled = False

        FormShowReportClass.cmbThresholdJammer.Enabled = False
        FormShowReportClass.cmbTimesJammerAlarm.Enabled = False
        FormShowReportClass.cmbOffTimeJammerAlarm.Enabled = False
        FormShowReportClass.cmbFirstBeepTimeJammerAlarm.Enabled = False
        FormShowReportClass.cmbEvensBeepTimeJammerAlarm.Enabled = False
        FormShowReportClass.cmbOddsBeepTimeJammerAlarm.Enabled = False
        FormShowReportClass.chkEnableJammerAlarm.Enabled = False
        FormShowReportClass.chkRs232JammerAlarm.Enabled = False
        FormShowReportClass.chkSilenceJammerAlarm.Enabled = False
        FormShowReportClass.pnlMessageJammerAlarm.Enabled = False

        FormShowReportClass.cmbTimesBadSync.Enabled = False
        FormShowReportClass.cmbOffTimeBadSync.Enabled = False
        FormShowReportClass.cmbFirstBeepTimeBadSync.Enabled = False
        FormShowReportClass.cmbEvensBeepTimeBadSync.Enabled = False
        FormShowReportClass.cmbOddsBeepTimeBadSync.Enabled = False
        FormShowReportClass.chkRs232BadSyncAlarm.Enabled = False
        FormShowReportClass.chkSilenceBadSyncAlarm.Enabled = False
        FormShowReportClass.pnlMessageSyncAlarm.Enabled = False

        FormShowReportClass.cmbTimesIns.Enabled = False
        FormShowReportClass.cmbOffTimeIns.Enabled = False
        FormShowReportClass.cmbFirstBeepTimeIns.Enabled = False
        FormShowReportClass.cmbEvensBeepTimeIns.Enabled = False
        FormShowReportClass.cmbOddsBeepTimeIns.Enabled = False
        FormShowReportClass.chkRs232InsAlarm.Enabled = False
        FormShowReportClass.chkSilenceInsPC1.Enabled = False
        FormShowReportClass.chkSilenceInsPC2.Enabled = False
        FormShowReportClass.pnlMessageIns.Enabled = False

        FormShowReportClass.cmbTimesOuts.Enabled = False
        FormShowReportClass.cmbOffTimeOuts.Enabled = False
        FormShowReportClass.cmbFirstBeepTimeOuts.Enabled = False
        FormShowReportClass.cmbEvensBeepTimeOuts.Enabled = False
        FormShowReportClass.cmbOddsBeepTimeOuts.Enabled = False
        FormShowReportClass.chkRs232OutsAlarm.Enabled = False
        FormShowReportClass.chkSilenceOutsPC1.Enabled = False
        FormShowReportClass.chkSilenceOutsPC2.Enabled = False
        FormShowReportClass.pnlMessageOuts.Enabled = False

        FormShowReportClass.cmbTimesPCounterLocked.Enabled = False
        FormShowReportClass.cmbOffTimePCounterLocked.Enabled = False
        FormShowReportClass.cmbFirstBeepTimePCounterLocked.Enabled = False
        FormShowReportClass.cmbEvensBeepTimePCounterLocked.Enabled = False
        FormShowReportClass.cmbOddsBeepTimePCounterLocked.Enabled = False
        FormShowReportClass.chkRs232PCounterLockedAlarm.Enabled = False
        FormShowReportClass.chkSilencePCounterLockedAlarm.Enabled = False
        FormShowReportClass.pnlMessagePCounterLocked.Enabled = False

        ' Model 0 re-enables nothing. The bad-sync silence box is ticked while it is still
        ' disabled, so it shows as set but cannot be changed.
        If InfoMachineActual.InfoVersion.iModel = 0 Then
            FormShowReportClass.chkSilenceBadSyncAlarm.Checked = True
            Try
                ' Both level labels are converted with CInt. Because And does not short-circuit,
                ' both conversions always run, and if either label is not numeric the Catch ends
                ' the attempt and the relay time box keeps its text and stays enabled.
                i = CInt(FormShowReportClass.lblTxtSoftLevel.Text)
                ' Example: soft 500 and hard 600 give 500 <= 519 and 600 <= 605, so the relay time
                ' box is cleared and disabled. Soft 520 fails the first test, and the box stays
                ' enabled.
                If i <= 519 And CInt(FormShowReportClass.lblTxtHardLevel.Text) <= 605 Then
                    FormShowReportClass.cmbTimeRele.Text = ""
                    FormShowReportClass.cmbTimeRele.Enabled = False
                End If

            Catch

            End Try
            ' Returning here skips every later model test, including the model 3/4/8 block.
            Exit Sub
        End If

        ' Model 1 makes only the jammer threshold, enable and silence controls editable; the
        ' jammer timing, RS232 and message controls stay disabled.
        If InfoMachineActual.InfoVersion.iModel = 1 Then
            FormShowReportClass.cmbThresholdJammer.Enabled = True
            FormShowReportClass.chkEnableJammerAlarm.Enabled = True
            FormShowReportClass.chkSilenceJammerAlarm.Enabled = True

            FormShowReportClass.chkSilenceBadSyncAlarm.Checked = True ' TIENE QUE ESTAR MARCADO SIEMPRE PORQ NO ES SEGURO
            Exit Sub
        End If
        ' Model 2 keeps the full disabled baseline and, unlike models 0 and 1, leaves the bad-sync
        ' silence box's checked state as it was.
        If InfoMachineActual.InfoVersion.iModel = 2 Then
            Exit Sub
        End If

        ' Models 3, 4 and 8 share this base whatever the firmware version: tag silence, off time
        ' and first-beep time, near-tag enable and silence, and jammer threshold, enable and
        ' silence become editable.
        If InfoMachineActual.InfoVersion.iModel = 3 Or InfoMachineActual.InfoVersion.iModel = 4 Or InfoMachineActual.InfoVersion.iModel = 8 Then
            FormShowReportClass.TagAlarmBlinksMenuItem.Enabled = True
            FormShowReportClass.chkSilenceTagAlarm.Enabled = True
            FormShowReportClass.cmbOffTimeTagAlarm.Enabled = True
            FormShowReportClass.cmbFirstBeepTimeTagAlarm.Enabled = True

            FormShowReportClass.chkEnableNearTag.Enabled = True
            FormShowReportClass.chkSilenceNearTagAlarm.Enabled = True

            FormShowReportClass.cmbThresholdJammer.Enabled = True
            FormShowReportClass.chkEnableJammerAlarm.Enabled = True
            FormShowReportClass.chkSilenceJammerAlarm.Enabled = True

            If InfoMachineActual.InfoVersion.iVersion >= 8 Or InfoMachineActual.InfoVersion.iModel = 8 Then
            End If
            ' The PC1 and PC2 silence boxes for ins and outs depend only on model 4 or 8, not on
            ' iVersion. A model 4 with older firmware can therefore toggle them while the rest of
            ' the PC in/out controls stay disabled.
            If InfoMachineActual.InfoVersion.iModel = 4 Or InfoMachineActual.InfoVersion.iModel = 8 Then
                FormShowReportClass.chkSilenceInsPC1.Enabled = True
                FormShowReportClass.chkSilenceInsPC2.Enabled = True
                FormShowReportClass.chkSilenceOutsPC1.Enabled = True
                FormShowReportClass.chkSilenceOutsPC2.Enabled = True
            End If

            ' Model 8 always takes this branch, and models 3 and 4 take it only when iVersion is
            ' 144 or higher. Example: model 3 at version 150 gets everything here except the PC
            ' in/out groups; model 4 at version 100 goes to the Else and keeps only the base set
            ' plus the PC silence boxes.
            If InfoMachineActual.InfoVersion.iVersion >= 144 Or InfoMachineActual.InfoVersion.iModel = 8 Then
                ' The icon matches the RS232 checkbox's Checked value at setup time; nothing in
                ' this routine refreshes it if the box is toggled later.
                If (FormShowReportClass.chkRs232TagAlarm.Checked = True) Then
                    FormShowReportClass.chkRs232TagAlarm.Image = My.Resources.MessageON
                Else
                    FormShowReportClass.chkRs232TagAlarm.Image = My.Resources.MessageOFF
                End If
                ' Replaces the default beeper and first-beep labels from the top of the routine
                ' with language rows 263 and 265.
                FormShowReportClass.lblMessageToDisplayBeeper.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 263).Value
                FormShowReportClass.lblFirstBeepTimeTagAlarm.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 265).Value

                FormShowReportClass.cmbEvensBeepTagAlarm.Enabled = True
                FormShowReportClass.cmbOddsBeepTagAlarm.Enabled = True
                FormShowReportClass.chkSilenceTagAlarm.Enabled = True
                FormShowReportClass.pnlMessageTagAlarm.Enabled = True

                FormShowReportClass.cmbTimesNearTag.Enabled = True
                FormShowReportClass.cmbOffTimeNearTag.Enabled = True
                FormShowReportClass.cmbFirstBeepTimeNearTag.Enabled = True
                FormShowReportClass.cmbEvensBeepTimeNearTag.Enabled = True
                FormShowReportClass.cmbOddsBeepTimeNearTag.Enabled = True
                FormShowReportClass.chkRs232NearTagAlarm.Enabled = True
                FormShowReportClass.chkSilenceNearTagAlarm.Enabled = True
                FormShowReportClass.pnlMessageNearTagAlarm.Enabled = True

                FormShowReportClass.cmbTimesJammerAlarm.Enabled = True
                FormShowReportClass.cmbOffTimeJammerAlarm.Enabled = True
                FormShowReportClass.cmbFirstBeepTimeJammerAlarm.Enabled = True
                FormShowReportClass.cmbEvensBeepTimeJammerAlarm.Enabled = True
                FormShowReportClass.cmbOddsBeepTimeJammerAlarm.Enabled = True
                FormShowReportClass.chkRs232JammerAlarm.Enabled = True
                FormShowReportClass.chkSilenceJammerAlarm.Enabled = True
                FormShowReportClass.pnlMessageJammerAlarm.Enabled = True

                FormShowReportClass.cmbTimesBadSync.Enabled = True
                FormShowReportClass.cmbOffTimeBadSync.Enabled = True
                FormShowReportClass.cmbFirstBeepTimeBadSync.Enabled = True
                FormShowReportClass.cmbEvensBeepTimeBadSync.Enabled = True
                FormShowReportClass.cmbOddsBeepTimeBadSync.Enabled = True
                FormShowReportClass.chkRs232BadSyncAlarm.Enabled = True
                FormShowReportClass.chkSilenceBadSyncAlarm.Enabled = True
                FormShowReportClass.pnlMessageSyncAlarm.Enabled = True

                ' The PC in and PC out timing, RS232 and message controls open only for models 4
                ' and 8, so model 3 keeps them disabled even with newer firmware.
                If InfoMachineActual.InfoVersion.iModel = 4 Or InfoMachineActual.InfoVersion.iModel = 8 Then

                    FormShowReportClass.cmbTimesIns.Enabled = True
                    FormShowReportClass.cmbOffTimeIns.Enabled = True
                    FormShowReportClass.cmbFirstBeepTimeIns.Enabled = True
                    FormShowReportClass.cmbEvensBeepTimeIns.Enabled = True
                    FormShowReportClass.cmbOddsBeepTimeIns.Enabled = True
                    FormShowReportClass.chkRs232InsAlarm.Enabled = True
                    FormShowReportClass.pnlMessageIns.Enabled = True

                    FormShowReportClass.cmbTimesOuts.Enabled = True
                    FormShowReportClass.cmbOffTimeOuts.Enabled = True
                    FormShowReportClass.cmbFirstBeepTimeOuts.Enabled = True
                    FormShowReportClass.cmbEvensBeepTimeOuts.Enabled = True
                    FormShowReportClass.cmbOddsBeepTimeOuts.Enabled = True
                    FormShowReportClass.chkRs232OutsAlarm.Enabled = True
                    FormShowReportClass.pnlMessageOuts.Enabled = True
                End If

                ' The counter-locked group is enabled for every model that reaches this branch,
                ' model 3 included.
                FormShowReportClass.cmbTimesPCounterLocked.Enabled = True
                FormShowReportClass.cmbOffTimePCounterLocked.Enabled = True
                FormShowReportClass.cmbFirstBeepTimePCounterLocked.Enabled = True
                FormShowReportClass.cmbEvensBeepTimePCounterLocked.Enabled = True
                FormShowReportClass.cmbOddsBeepTimePCounterLocked.Enabled = True
                FormShowReportClass.chkRs232PCounterLockedAlarm.Enabled = True
                FormShowReportClass.chkSilencePCounterLockedAlarm.Enabled = True
                FormShowReportClass.pnlMessagePCounterLocked.Enabled = True

            Else
                ' For models 3 and 4 with older firmware, the bad-sync silence box is ticked while
                ' its controls stay disabled, the same as for models 0 and 1.
                FormShowReportClass.chkSilenceBadSyncAlarm.Checked = True ' TIENE QUE ESTAR MARCADO SIEMPRE PORQ NO ES SEGURO
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switches the tag-alarm area to its sound page: the sound panel is shown and its menu item
    ''' highlighted, and the blinks panel is hidden and its highlight cleared. The setup routine
    ''' calls it so that each machine starts on the sound page.
    ''' </summary>
    Public Sub SetPropertiesReportTagAlarmSoundMenuItem()
        FormShowReportClass.pnlTagAlarmSound.Visible = True
        FormShowReportClass.TagAlarmSoundMenuItem.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        FormShowReportClass.pnlTagAlarmFlashes.Visible = False
        FormShowReportClass.TagAlarmBlinksMenuItem.BackColor = Drawing.Color.Transparent
        ' Makes the sound item the selected menu entry, matching the panel now shown.
        FormShowReportClass.TagAlarmSoundMenuItem.Select()
    End Sub
    ''' <summary>
    ''' Hides every alarm panel, message panel, silence box and RS232 box, then shows only the group
    ''' for the chosen tree node and sets the title label. It changes only Visible and Dock, never
    ''' Enabled, so a shown control can still be disabled by the model rules in
    ''' SetUpReportControlsAlarms.
    ''' </summary>
    Public Sub DisplayReportAlarmsConfiguration(Optional ByVal nNode As System.Windows.Forms.TreeNode = Nothing)
        ' The outer alarms container always fills its parent; only the inner panels are switched.
        FormShowReportClass.pnlAlarmsConfiguration1.Dock = DockStyle.Fill


        ' Each panel is hidden and undocked first, so panels shown for an earlier node do not stay
        ' visible next to the new one; only the selected group is docked Fill afterwards.
        FormShowReportClass.pnlTagAlarms.Visible = False
        FormShowReportClass.pnlTagAlarms.Dock = DockStyle.None
        FormShowReportClass.pnlJammerAlarm.Visible = False
        FormShowReportClass.pnlJammerAlarm.Dock = DockStyle.None
        FormShowReportClass.pnlNearTagAlarm.Visible = False
        FormShowReportClass.pnlNearTagAlarm.Dock = DockStyle.None
        FormShowReportClass.pnlBadSync.Visible = False
        FormShowReportClass.pnlBadSync.Dock = DockStyle.None
        FormShowReportClass.pnlInsBeep.Visible = False
        FormShowReportClass.pnlInsBeep.Dock = DockStyle.None
        FormShowReportClass.pnlOutsBeep.Visible = False
        FormShowReportClass.pnlOutsBeep.Dock = DockStyle.None
        FormShowReportClass.pnlPCounterLocked.Visible = False
        FormShowReportClass.pnlPCounterLocked.Dock = DockStyle.None
        FormShowReportClass.pnlMessageTagAlarm.Visible = False
        FormShowReportClass.pnlMessageTagAlarm.Dock = DockStyle.None
        FormShowReportClass.pnlMessageJammerAlarm.Visible = False
        FormShowReportClass.pnlMessageJammerAlarm.Dock = DockStyle.None
        FormShowReportClass.pnlMessageNearTagAlarm.Visible = False
        FormShowReportClass.pnlMessageNearTagAlarm.Dock = DockStyle.None
        FormShowReportClass.pnlMessageSyncAlarm.Visible = False
        FormShowReportClass.pnlMessageSyncAlarm.Dock = DockStyle.None
        FormShowReportClass.pnlMessageIns.Visible = False
        FormShowReportClass.pnlMessageIns.Dock = DockStyle.None
        FormShowReportClass.pnlMessageOuts.Visible = False
        FormShowReportClass.pnlMessageOuts.Dock = DockStyle.None
        FormShowReportClass.pnlMessagePCounterLocked.Visible = False
        FormShowReportClass.pnlMessagePCounterLocked.Dock = DockStyle.None


        ' Silence and RS232 checkboxes are hidden too, and each Case shows its own pair again. For
        ' ins and outs only the PC1 silence box is handled here.
        FormShowReportClass.chkSilenceTagAlarm.Visible = False
        FormShowReportClass.chkSilenceNearTagAlarm.Visible = False
        FormShowReportClass.chkSilenceJammerAlarm.Visible = False
        FormShowReportClass.chkSilenceBadSyncAlarm.Visible = False
        FormShowReportClass.chkSilenceInsPC1.Visible = False
        FormShowReportClass.chkSilenceOutsPC1.Visible = False
        FormShowReportClass.chkSilencePCounterLockedAlarm.Visible = False

        FormShowReportClass.chkRs232TagAlarm.Visible = False
        FormShowReportClass.chkRs232NearTagAlarm.Visible = False
        FormShowReportClass.chkRs232JammerAlarm.Visible = False
        FormShowReportClass.chkRs232BadSyncAlarm.Visible = False
        FormShowReportClass.chkRs232InsAlarm.Visible = False
        FormShowReportClass.chkRs232OutsAlarm.Visible = False
        FormShowReportClass.chkRs232PCounterLockedAlarm.Visible = False


        ' With no node given, a node is built whose name is language row 236, which selects the
        ' tag-alarm page below.
        If nNode Is Nothing Then
            nNode = New System.Windows.Forms.TreeNode(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 236).Value) 'ALARMAS
            nNode.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 236).Value
        End If

        ' Node names are compared with the translated titles for the current language, so tree
        ' nodes must be named with the same language-table text. Case expressions are checked in
        ' order and the first match wins. A name that matches no Case leaves every panel hidden
        ' and the title label unchanged.
        Select Case nNode.Name

            Case FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 236).Value ' "ALARMAS" 
                FormShowReportClass.lblTitleAlarms.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 236).Value

                ' The tag-alarm page is the only one that shows the tag silence and RS232 boxes.
                FormShowReportClass.chkSilenceTagAlarm.Visible = True
                FormShowReportClass.chkRs232TagAlarm.Visible = True

                FormShowReportClass.pnlTagAlarms.Visible = True
                FormShowReportClass.pnlTagAlarms.Dock = DockStyle.Fill
                FormShowReportClass.pnlMessageTagAlarm.Visible = True
                FormShowReportClass.pnlMessageTagAlarm.Dock = DockStyle.Fill

                ' The first column of the tag sound table is 80 scaled by iPixelX and rounded by
                ' CInt. Example: iPixelX 1.25 gives 100. No other page sets a width.
                FormShowReportClass.tblTagAlarmSound.ColumnStyles(0).Width = CInt(80 * iPixelX)

            Case FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 30).Value ' "JAMMER" 
                FormShowReportClass.lblTitleAlarms.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 30).Value

                ' The jammer page shows its own silence and RS232 boxes with its settings panel
                ' and message panel, all filling the area.
                FormShowReportClass.chkSilenceJammerAlarm.Visible = True
                FormShowReportClass.chkRs232JammerAlarm.Visible = True
                FormShowReportClass.pnlJammerAlarm.Visible = True
                FormShowReportClass.pnlJammerAlarm.Dock = DockStyle.Fill
                FormShowReportClass.pnlMessageJammerAlarm.Visible = True
                FormShowReportClass.pnlMessageJammerAlarm.Dock = DockStyle.Fill
            Case FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 100).Value '"NEAR TAG" 
                FormShowReportClass.lblTitleAlarms.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 100).Value

                ' The near-tag page follows the same pattern: the silence and RS232 pair, then the
                ' settings and message panels docked Fill.
                FormShowReportClass.chkSilenceNearTagAlarm.Visible = True
                FormShowReportClass.chkRs232NearTagAlarm.Visible = True
                FormShowReportClass.pnlNearTagAlarm.Visible = True
                FormShowReportClass.pnlNearTagAlarm.Dock = DockStyle.Fill
                FormShowReportClass.pnlMessageNearTagAlarm.Visible = True
                FormShowReportClass.pnlMessageNearTagAlarm.Dock = DockStyle.Fill
            Case FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 258).Value '"SYNCHRONISM" 
                FormShowReportClass.lblTitleAlarms.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 258).Value

                ' On the synchronism page the silence box may be shown ticked but disabled,
                ' depending on the model rules in the setup routine.
                FormShowReportClass.chkSilenceBadSyncAlarm.Visible = True
                FormShowReportClass.chkRs232BadSyncAlarm.Visible = True
                FormShowReportClass.pnlBadSync.Visible = True
                FormShowReportClass.pnlBadSync.Dock = DockStyle.Fill
                FormShowReportClass.pnlMessageSyncAlarm.Visible = True
                FormShowReportClass.pnlMessageSyncAlarm.Dock = DockStyle.Fill
            Case FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 27).Value '"PC IN" 
                FormShowReportClass.lblTitleAlarms.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 27).Value

                ' The PC in page shows only the PC1 silence box; the PC2 box is not changed by
                ' this routine.
                FormShowReportClass.chkSilenceInsPC1.Visible = True
                FormShowReportClass.chkRs232InsAlarm.Visible = True
                FormShowReportClass.pnlInsBeep.Visible = True
                FormShowReportClass.pnlInsBeep.Dock = DockStyle.Fill
                FormShowReportClass.pnlMessageIns.Visible = True
                FormShowReportClass.pnlMessageIns.Dock = DockStyle.Fill
            Case FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 28).Value '"PC OUTS" 
                FormShowReportClass.lblTitleAlarms.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 28).Value

                ' The PC out page follows the same rule as PC in: the PC1 silence box is shown and
                ' PC2 is left as it is.
                FormShowReportClass.chkSilenceOutsPC1.Visible = True
                FormShowReportClass.chkRs232OutsAlarm.Visible = True
                FormShowReportClass.pnlOutsBeep.Visible = True
                FormShowReportClass.pnlOutsBeep.Dock = DockStyle.Fill
                FormShowReportClass.pnlMessageOuts.Visible = True
                FormShowReportClass.pnlMessageOuts.Dock = DockStyle.Fill
            Case FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 259).Value '"PC COUNTER LOCKED" 
                FormShowReportClass.lblTitleAlarms.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 259).Value

                ' The counter-locked page is the last Case; any node name after it that matches
                ' nothing falls out of the Select with every alarm group hidden.
                FormShowReportClass.chkSilencePCounterLockedAlarm.Visible = True
                FormShowReportClass.chkRs232PCounterLockedAlarm.Visible = True
                FormShowReportClass.pnlPCounterLocked.Visible = True
                FormShowReportClass.pnlPCounterLocked.Dock = DockStyle.Fill
                FormShowReportClass.pnlMessagePCounterLocked.Visible = True
                FormShowReportClass.pnlMessagePCounterLocked.Dock = DockStyle.Fill
        End Select
    End Sub
End Module
