' Replays a saved machine report inside a form. On load, the report file is split into one command
' list per system. The first system's commands go to LoadReport together with arrDS and arrSH, and
' the result is kept in InfoReportMachine. A 500 ms timer then steps the shared index iptrarr
' through arrDS and arrSH, redrawing the discovery view and either the scope or the slidebar view
' on each tick. Checkbox handlers swap icons to match their state, and the print command prints a
' screen capture of the window.
Imports System.IO

Partial Public Class FormShowReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the raw text lines of one system block read from the report file, header line first.
    ''' </summary>
    Structure stReportCommands
        Dim sCommands As ArrayList
    End Structure

    Friend WithEvents chkRs232JammerAlarm As CheckBox
    Friend WithEvents chkRs232BadSyncAlarm As CheckBox
    Friend WithEvents chkRs232OutsAlarm As CheckBox
    Friend WithEvents tblAlarmTypes As TableLayoutPanel
    Friend WithEvents pnlAlarmTypes As Panel
    Friend WithEvents TreeViewAlarms_report As TreeView
    Friend WithEvents TreeViewAlarms2 As TreeView
    Friend WithEvents ImageList2 As ImageList
    Friend WithEvents lblTag As Label
    Friend WithEvents pnlPCPicture As Panel
    Friend WithEvents lblAntRx2Side2 As Label
    Friend WithEvents lblAntRx2Side1 As Label
    Friend WithEvents lblAntRx1Side2 As Label
    Friend WithEvents lblIcoPCounter1 As Label
    Friend WithEvents lblAntRx1Side1 As Label
    Friend WithEvents lblIcoPCounter2 As Label
    Friend WithEvents pctSystems As PictureBox
    Friend WithEvents bttPCAutoConfig As Button
    Friend WithEvents lblPeopleCounterTitle As Label
    Friend WithEvents pnlDiscYLevels As Panel
    Friend WithEvents lblDiscYN5 As Label
    Friend WithEvents lblDiscYP5 As Label
    Friend WithEvents lblDiscYP3 As Label
    Friend WithEvents lblDiscYN3 As Label
    Friend WithEvents lblDiscYN4 As Label
    Friend WithEvents LblSeparator2 As Label
    Friend WithEvents lblDiscYN2 As Label
    Friend WithEvents LblMedidaDisc As Label
    Friend WithEvents lblDiscYN1 As Label
    Friend WithEvents lblDiscYP0 As Label
    Friend WithEvents lblDiscYN6 As Label
    Friend WithEvents lblDiscYP1 As Label
    Friend WithEvents lblDiscYP6 As Label
    Friend WithEvents lblDiscYP2 As Label
    Friend WithEvents lblDiscYP4 As Label
    Friend WithEvents txtTag As Label
    ''' <summary>
    ''' A Tick event with EventArgs makes this a Windows Forms timer, so ticks run on the UI thread
    ''' and cannot interleave with Load or the other handlers.
    ''' </summary>
    Private WithEvents TimerReport1seg As Timer

    ''' <summary>
    ''' Draws the frame at iptrarr and advances it cyclically, so with arrDS.Count = 3 the frames
    ''' shown are 0, 1, 2, 0, 1 and so on.
    ''' </summary>
    Private Sub TimerReport1seg_Tick(sender As Object, e As EventArgs) Handles TimerReport1seg.Tick

        Try
            ' arrSH is read with the same index as arrDS, so both lists must have at least
            ' arrDS.Count entries. A shorter or empty list throws, and the Catch then stops
            ' playback.
            DrawReportDiscovery(arrDS.Item(iptrarr))

            ' Only the three scope model variants are drawn as scope traces; every other model is
            ' drawn as slidebars.
            If InfoReportMachine.InfoVersion.iModel = tyModel.CNTD_UA3P_Ver_Mar2020_VAR_SCOPE_PULSES Or _
               InfoReportMachine.InfoVersion.iModel = tyModel.CNTD_UA3P_Scope_Versions Or _
               InfoReportMachine.InfoVersion.iModel = tyModel.CNTD_UA3P_Scope_Versions_Mar2019 _
               Then
                DrawReportScope(arrSH.Item(iptrarr), InfoReportMachine)
            Else
                DrawReportSlidebars(arrSH.Item(iptrarr))
            End If

            ' The wrap test uses arrDS.Count alone, so arrDS sets the length of the playback loop.
            If iptrarr < arrDS.Count - 1 Then
                iptrarr = iptrarr + 1
            Else
                iptrarr = 0
            End If

        Catch
            ' Any exception during drawing disables the timer and freezes the display on the last
            ' frame that succeeded, instead of raising an error on every tick.
            CloseForm()
        End Try

    End Sub

    ''' <summary>
    ''' Stops the timer so no tick tries to draw while the form is being torn down.
    ''' </summary>
    Private Sub FormReport_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseForm()
    End Sub

    ''' <summary>
    ''' Splits the file into blocks, each starting at a line that begins with "&lt;SYSTEM&gt;". For
    ''' example, the lines "&lt;SYSTEM&gt;A", "x", "&lt;SYSTEM&gt;B", "y" give two entries,
    ''' [&lt;SYSTEM&gt;A, x] and [&lt;SYSTEM&gt;B, y]. The result always has at least one element.
    ''' </summary>
    Public Function LoadCommandsFromFile(ByVal sFileReport As String) As stReportCommands()

        ' The reader is created outside the Try, so a missing or locked file throws to the caller;
        ' FormReport_Load checks that the file exists first.
        Dim file As StreamReader = New StreamReader(sFileReport)
        Dim iNumSystem As Integer
        Dim stReportCommands() As stReportCommands
        Dim arrSingleReport As New ArrayList

        ' Starts with one slot, so an empty file returns a single entry whose sCommands is still
        ' Nothing.
        ReDim stReportCommands(0)

        ' iNumSystem counts lines read, not systems, so the test below treats the very first line
        ' as a block header even without the "<SYSTEM>" prefix.
        iNumSystem = 0
        Try

            While file.Peek() >= 0
                Dim stRd As String
                stRd = file.ReadLine()

                ' Mid returns a shorter string for lines under 8 characters, so short or blank
                ' lines fall to the Else branch without error.
                If Microsoft.VisualBasic.Mid(stRd, 1, 8) = "<SYSTEM>" Or iNumSystem = 0 Then

                    ' The first header reuses the slot created by the initial ReDim; each later
                    ' header appends one slot.
                    If iNumSystem > 0 Then
                        ReDim Preserve stReportCommands(stReportCommands.Length)
                    End If

                    arrSingleReport.Clear()
                    ' Adds a placeholder and overwrites it at once, which simply appends the line.
                    arrSingleReport.Add(arrSingleReport.Count)
                    arrSingleReport(arrSingleReport.Count - 1) = stRd

                Else

                    arrSingleReport.Add(arrSingleReport.Count)
                    arrSingleReport(arrSingleReport.Count - 1) = stRd
                    ' The slot is written only when a non-header line arrives, so a header with no
                    ' following lines leaves that entry's sCommands as Nothing. Clone makes a
                    ' shallow copy, so the Clear on the next header does not empty blocks already
                    ' stored.
                    stReportCommands(stReportCommands.Length - 1).sCommands = arrSingleReport.Clone

                End If

                iNumSystem = iNumSystem + 1

            End While

        Catch

        End Try

        ' Reached even after a read error, because the empty Catch swallows it. The blocks parsed
        ' so far are returned.
        file.Close()

        Return stReportCommands

    End Function

    Private Sub FormReport_Load(sender As _
            Object, e As EventArgs) Handles Me.Load

        ' When the file is missing, the timer is never started and the controls are left unloaded.
        If Not System.IO.File.Exists(sReportFileName) Then

            MsgBox("File: " & sReportFileName & " doesn't exists.")

            Exit Sub
        End If

        ' Enabling the timer before loading is harmless, because the first tick cannot run until
        ' this handler returns to the message loop.
        TimerReport1seg.Interval = 500
        TimerReport1seg.Enabled = True

        ' Playback starts at the first frame.
        iptrarr = 0

        '-- Load Report
        InitReportControls()

        Call ResetReportControls()

        ' Only the first system block is shown. If the file was empty, its sCommands is Nothing
        ' when passed to LoadReport.
        MachinesOnReport = LoadCommandsFromFile(sReportFileName)
        InfoReportMachine = LoadReport(MachinesOnReport(0).sCommands, arrDS, arrSH)


        UpdateReportControls(InfoReportMachine)


    End Sub

    ''' <summary>
    ''' Only stops the timer. Exit and FormClosing can both call this, and disabling it twice has no
    ''' further effect.
    ''' </summary>
    Public Sub CloseForm()
        TimerReport1seg.Enabled = False
    End Sub
    ''' <summary>
    ''' Choosing a root node moves the selection to its first child, so the root must have at least
    ''' one child or Nodes(0) throws. Setting SelectedNode to the child raises AfterSelect again for
    ''' that child.
    ''' </summary>
    Private Sub TreeViewAlarms_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAlarms_report.AfterSelect

        If e.Node.Level = tyNivelTree.Root Then
            TreeViewAlarms_report.SelectedNode = e.Node.Nodes(0)
        Else
            TreeViewAlarms_report.SelectedNode = e.Node
        End If

        DisplayReportAlarmsConfiguration(TreeViewAlarms_report.SelectedNode)

    End Sub

    ''' <summary>
    ''' Redraws the receiver antennas for the tab that is now selected.
    ''' </summary>
    Private Sub TabControlAntennasRX_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlAntennasRX.SelectedIndexChanged
        UpdateReportAntennasRxVisualization(InfoReportMachine)
    End Sub

    ''' <summary>
    ''' Shows the flashes panel and hides the sound panel. The highlighted menu item marks which
    ''' panel is visible.
    ''' </summary>
    Private Sub TagAlarmBlinksMenuItem_Click(sender As Object, e As System.EventArgs) Handles TagAlarmBlinksMenuItem.Click
        pnlTagAlarmFlashes.Visible = True
        TagAlarmBlinksMenuItem.BackColor = SystemColors.GradientActiveCaption
        pnlTagAlarmSound.Visible = False
        TagAlarmSoundMenuItem.BackColor = Color.Transparent

    End Sub

    Private Sub TagAlarmSoundMenuItem_Click(sender As Object, e As System.EventArgs) Handles TagAlarmSoundMenuItem.Click
        SetPropertiesReportTagAlarmSoundMenuItem()
    End Sub

    ''' <summary>
    ''' Checked shows the sound icon and unchecked shows the mute icon; the silence handlers below
    ''' repeat this mapping.
    ''' </summary>
    Private Sub chkSilenceTagAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceTagAlarm.CheckedChanged

        If chkSilenceTagAlarm.Checked Then
            chkSilenceTagAlarm.Image = My.Resources.SoundSmall

        Else
            chkSilenceTagAlarm.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilencePCounterLockedAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilencePCounterLockedAlarm.CheckedChanged

        If chkSilencePCounterLockedAlarm.Checked Then
            chkSilencePCounterLockedAlarm.Image = My.Resources.SoundSmall

        Else
            chkSilencePCounterLockedAlarm.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilenceOutsPC2_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceOutsPC2.CheckedChanged

        If chkSilenceOutsPC2.Checked Then
            chkSilenceOutsPC2.Image = My.Resources.SoundSmall

        Else
            chkSilenceOutsPC2.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilenceOutsPC1_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceOutsPC1.CheckedChanged

        If chkSilenceOutsPC1.Checked Then
            chkSilenceOutsPC1.Image = My.Resources.SoundSmall

        Else
            chkSilenceOutsPC1.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilenceNearTagAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceNearTagAlarm.CheckedChanged

        If chkSilenceNearTagAlarm.Checked Then
            chkSilenceNearTagAlarm.Image = My.Resources.SoundSmall

        Else
            chkSilenceNearTagAlarm.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilenceJammerAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceJammerAlarm.CheckedChanged

        If chkSilenceJammerAlarm.Checked Then
            chkSilenceJammerAlarm.Image = My.Resources.SoundSmall

        Else
            chkSilenceJammerAlarm.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilenceInsPC2_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceInsPC2.CheckedChanged

        If chkSilenceInsPC2.Checked Then
            chkSilenceInsPC2.Image = My.Resources.SoundSmall

        Else
            chkSilenceInsPC2.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilenceInsPC1_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceInsPC1.CheckedChanged

        If chkSilenceInsPC1.Checked Then
            chkSilenceInsPC1.Image = My.Resources.SoundSmall

        Else
            chkSilenceInsPC1.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkSilenceBadSyncAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSilenceBadSyncAlarm.CheckedChanged

        If chkSilenceBadSyncAlarm.Checked Then
            chkSilenceBadSyncAlarm.Image = My.Resources.SoundSmall

        Else
            chkSilenceBadSyncAlarm.Image = My.Resources.sound_mute

        End If

    End Sub

    Private Sub chkRs232TagAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkRs232TagAlarm.CheckedChanged

        ' The icon changes only while the beeper label shows the tag-presence text for the
        ' configured language. Otherwise the check state changes but the icon stays as it was.
        If lblMessageToDisplayBeeper.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, tyLanguage.BEEPERTAGPRESENCE).Value Then
            If chkRs232TagAlarm.Checked Then
                chkRs232TagAlarm.Image = My.Resources.MessageON

            Else
                chkRs232TagAlarm.Image = My.Resources.MessageOFF

            End If

        End If

    End Sub

    ''' <summary>
    ''' Checked shows MessageON and unchecked shows MessageOFF; the RS-232 handlers below repeat
    ''' this mapping.
    ''' </summary>
    Private Sub chkRs232PCounterLockedAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkRs232PCounterLockedAlarm.CheckedChanged

        If chkRs232PCounterLockedAlarm.Checked Then
            chkRs232PCounterLockedAlarm.Image = My.Resources.MessageON

        Else
            chkRs232PCounterLockedAlarm.Image = My.Resources.MessageOFF

        End If

    End Sub

    Private Sub chkRs232OutsAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkRs232OutsAlarm.CheckedChanged

        If chkRs232OutsAlarm.Checked Then
            chkRs232OutsAlarm.Image = My.Resources.MessageON

        Else
            chkRs232OutsAlarm.Image = My.Resources.MessageOFF

        End If

    End Sub

    Private Sub chkRs232NearTagAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkRs232NearTagAlarm.CheckedChanged

        If chkRs232NearTagAlarm.Checked Then
            chkRs232NearTagAlarm.Image = My.Resources.MessageON

        Else
            chkRs232NearTagAlarm.Image = My.Resources.MessageOFF

        End If

    End Sub

    Private Sub chkRs232JammerAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkRs232JammerAlarm.CheckedChanged

        If chkRs232JammerAlarm.Checked Then
            chkRs232JammerAlarm.Image = My.Resources.MessageON

        Else
            chkRs232JammerAlarm.Image = My.Resources.MessageOFF

        End If

    End Sub

    Private Sub chkRs232InsAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkRs232InsAlarm.CheckedChanged

        If chkRs232InsAlarm.Checked Then
            chkRs232InsAlarm.Image = My.Resources.MessageON

        Else
            chkRs232InsAlarm.Image = My.Resources.MessageOFF

        End If

    End Sub

    Private Sub chkRs232BadSyncAlarm_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkRs232BadSyncAlarm.CheckedChanged

        If chkRs232BadSyncAlarm.Checked Then
            chkRs232BadSyncAlarm.Image = My.Resources.MessageON

        Else
            chkRs232BadSyncAlarm.Image = My.Resources.MessageOFF

        End If

    End Sub

    ''' <summary>
    ''' The split and dual buttons numbered 2 show the RX_Board_Down side, and those numbered 1 show
    ''' the RX_Board_Up side.
    ''' </summary>
    Private Sub ToolStripSplitView2_Click(sender As Object, e As EventArgs) Handles ToolStripSplitView2.Click
        DisplayReportConfigurationPeopleCounter(InfoReportMachine, tyRxSide.RX_Board_Down)

    End Sub

    Private Sub ToolStripSplitView1_Click(sender As Object, e As EventArgs) Handles ToolStripSplitView1.Click
        DisplayReportConfigurationPeopleCounter(InfoReportMachine, tyRxSide.RX_Board_Up)

    End Sub

    Private Sub ToolStripDualView2_Click(sender As Object, e As EventArgs) Handles ToolStripDualView2.Click
        DisplayReportConfigurationPeopleCounter(InfoReportMachine, tyRxSide.RX_Board_Down)

    End Sub

    Private Sub ToolStripDualView1_Click(sender As Object, e As EventArgs) Handles ToolStripDualView1.Click
        DisplayReportConfigurationPeopleCounter(InfoReportMachine, tyRxSide.RX_Board_Up)

    End Sub

    ''' <summary>
    ''' Stops the timer before closing so no tick draws during shutdown.
    ''' </summary>
    Private Sub ToolStripMenuExit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuExit.Click
        CloseForm()
        Close()
    End Sub

    Private Sub ToolStripMenuPrint_Click(sender As Object, e As EventArgs) Handles ToolStripMenuPrint.Click
        ' Prints what the viewer shows: a picture of the window, scaled to the page, in a print preview.
        ' Without a printer the preview cannot lay out its pages (Mono throws InvalidPrinterException).
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed.")
            Exit Sub
        End If
        ' CopyFromScreen copies whatever pixels are on screen within the form's bounds, including
        ' the title bar and any window lying over it.
        Dim bmpReport As New Bitmap(Me.Width, Me.Height)
        Using g As Graphics = Graphics.FromImage(bmpReport)
            g.CopyFromScreen(Me.Location, New Point(0, 0), Me.Size)
        End Using
        Dim docReport As New Drawing.Printing.PrintDocument
        AddHandler docReport.PrintPage, Sub(s As Object, ev As Drawing.Printing.PrintPageEventArgs)
                                            ' Uses the smaller ratio so the whole picture fits
                                            ' inside the margins with its aspect kept. For
                                            ' example, 650x900 margins and a 1300x900 capture give
                                            ' ratios 0.5 and 1.0, so the image prints at 650x450.
                                            Dim dScale As Double = Math.Min(ev.MarginBounds.Width / bmpReport.Width, ev.MarginBounds.Height / bmpReport.Height)
                                            ev.Graphics.DrawImage(bmpReport, ev.MarginBounds.Left, ev.MarginBounds.Top, CInt(bmpReport.Width * dScale), CInt(bmpReport.Height * dScale))
                                        End Sub
        Dim dlgPreview As New PrintPreviewDialog
        dlgPreview.Document = docReport
        dlgPreview.ShowDialog()
        ' The bitmap is disposed only after the modal preview closes, because the PrintPage
        ' handler reads it while the preview is open.
        bmpReport.Dispose()
    End Sub

    Private Sub pnlPeopleCounter_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlPeopleCounter.Paint



    End Sub
End Class
