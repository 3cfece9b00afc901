' Window for choosing systems, dates and filters for historical data, and for starting the
' request. On load it copies the corridor tree from FormCorridorClass into three tree views,
' keeping only checked systems, sets the period controls and builds an empty hour grid. The Get
' button checks that at least one system is selected and that the dates pass bHistoricalDatesOK,
' then hands off to ModuleCommunication.GetHistorialDataAllSystems. The filter check boxes share
' brefresh_combovalue as a guard: while it is set, their CheckedChanged handlers return at once,
' so changes made in code do not cascade. Every way of closing runs CloseForm, which stops
' TimerHour and writes back the serial-port command fields.
Partial Public Class FormHistorialData
    Inherits System.Windows.Forms.Form

    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tblTreeView As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlTreeView As System.Windows.Forms.Panel
    Friend WithEvents pnlSystemsTreeView As System.Windows.Forms.Panel
    Friend WithEvents TreeViewHistorialCorridors As System.Windows.Forms.TreeView
    Public WithEvents TreeViewChannels As System.Windows.Forms.TreeView
    Friend WithEvents GroupBoxParameters As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxPeopleCounter As System.Windows.Forms.GroupBox
    Friend WithEvents chkInsCorridor1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutsCorridor1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInsCorridor2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutsCorridor2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTotalOuts As System.Windows.Forms.CheckBox
    Friend WithEvents chkTotalIns As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxAcustoSystems As System.Windows.Forms.GroupBox
    Friend WithEvents chkNearTag As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarms3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPowerTimes As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarms1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarms2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAntiHammer As System.Windows.Forms.CheckBox
    Friend WithEvents chkTotalAlarms As System.Windows.Forms.CheckBox
    Friend WithEvents chkAny As System.Windows.Forms.CheckBox
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxSelectDate As System.Windows.Forms.GroupBox
    Friend WithEvents bttGetAlarmList As System.Windows.Forms.Button
    Friend WithEvents pickerListTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents pickerListFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    ''' <summary>
    ''' Set to one-second ticks in Load but left disabled there; CloseForm disables it again.
    ''' </summary>
    Private WithEvents TimerHour As System.Windows.Forms.Timer

    ' Set while the window closes: TimerHour_Tick stops polling.
    Public bCloseForm As Boolean
    ' Printers of the table and of the chart (bttPrintData).
    Private DataGridToPrint As DataGridPrinter
    Private ChartToPrint As DataGridPrinter

    ''' <summary>
    ''' Runs from both bttCancel_Click and FormClosing, so a Cancel click runs it twice: once
    ''' directly and once when Close raises FormClosing. Its steps are plain assignments, so running
    ''' it a second time changes nothing further. The DialogResult of Cancel is what a ShowDialog
    ''' caller receives.
    ''' </summary>
    Public Sub CloseForm()
        finished = True
        bCloseForm = True
        TimerHour.Enabled = False

        pnlStatus.Visible = True
        ' These shared communication fields are written back unconditionally, whether or not a
        ' request was started from this window.
        stcmd_serialport.iready_tx = 4
        bSending = False
        bAccessMachine = False
        stcmd_serialport.icmd_rx_type = 1

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub bttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttCancel.Click
        CloseForm()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each time the window is activated, focus goes back to the From date picker.
    ''' </summary>
    Private Sub FormHistorialData_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        pickerListFrom.Focus()
    End Sub

    Private Sub FormHistorialData_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        CloseForm()
    End Sub

    ''' <summary>
    ''' The guard flag stays set for the whole setup, so any filter CheckedChanged handler fired
    ''' meanwhile returns without refreshing. It is cleared only on the last line.
    ''' </summary>
    Private Sub FormHistorialData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        brefresh_combovalue = True

        bCloseForm = False
        bttGetAlarmList.Enabled = True

        TimerHour.Interval = 1000
        TimerHour.Enabled = False

        TabControlHistorialData.SelectedIndex = 0
        opt2D.Checked = True
        opt3D.Checked = False

        pnlStatus.Visible = False
        pnlVisualization.Visible = False

        ' The trees must be filled before ExpandAll and EnsureVisible below. ClearHourDataGrid
        ' sizes its grid from the current position of DataGridSystemsHour.
        LoadTreeViewSystemsFromCorridors()
        UpdateControlsforPeriod()
        ClearHourDataGrid()

        TreeViewHistorialCorridors.ExpandAll()
        TreeViewSystemsTotal.ExpandAll()
        TreeViewSystemsHours.ExpandAll()

        ' Each tree is empty when no corridor has a checked system, and Nodes(0) on an empty
        ' collection would throw ArgumentOutOfRangeException.
        If TreeViewHistorialCorridors.Nodes.Count > 0 Then
            TreeViewHistorialCorridors.Nodes(0).EnsureVisible()
        End If
        If TreeViewSystemsTotal.Nodes.Count > 0 Then
            TreeViewSystemsTotal.Nodes(0).EnsureVisible()
        End If
        If TreeViewSystemsHours.Nodes.Count > 0 Then
            TreeViewSystemsHours.Nodes(0).EnsureVisible()
        End If
        brefresh_combovalue = False

    End Sub

    ''' <summary>
    ''' Removes every column and row from both hour grids. The label grid then gets one header
    ''' column, whose text is entry 186 of the language table for stconfig.ilanguage.
    ''' </summary>
    Public Sub ClearHourDataGrid()

        DataGridSystemsHour.Columns.Clear()
        DataGridSystemsHour.Rows.Clear()

        DataGridTreeViewSystemsHours.Columns.Clear()
        DataGridTreeViewSystemsHours.Rows.Clear()

        Dim text As String = CType(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 186).Value, String)

        DataGridTreeViewSystemsHours.Columns.Add("0", text)

        ' The label grid is stretched from its own left edge to 3 pixels past the hour grid's left
        ' edge. For example, with the label grid at Left 10 and the hour grid at Left 200, the
        ' width is 193, so the two grids overlap slightly. The single column takes the full width,
        ' and sorting is turned off so a header click cannot reorder rows.
        DataGridTreeViewSystemsHours.Width = DataGridSystemsHour.Left - DataGridTreeViewSystemsHours.Left + 3
        DataGridTreeViewSystemsHours.Columns(0).Width = DataGridTreeViewSystemsHours.Width
        DataGridTreeViewSystemsHours.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

    End Sub

    ''' <summary>
    ''' Each top-level corridor node of FormCorridorClass.TreeViewCorridors is cloned, and only its
    ''' checked child systems are kept. The source tree is never changed because all edits happen on
    ''' the clone. For example, a corridor with A checked and B unchecked appears with only A, and a
    ''' corridor with no checked child is left out entirely.
    ''' </summary>
    Public Sub LoadTreeViewSystemsFromCorridors()

        Dim O_Nodo_SystemsTotal As TreeNode
        Dim O_Nodo_SystemsHours As TreeNode
        Dim O_Nodo_CorridorsHistorial As TreeNode
        ' Nodes to drop are collected first and removed in a second pass, so the collection being
        ' enumerated is not changed during its For Each.
        Dim o_nodo_subnodos_a_borrar As New ArrayList()
        Dim i As Integer

        TreeViewSystemsTotal.Nodes.Clear()
        TreeViewSystemsHours.Nodes.Clear()
        TreeViewHistorialCorridors.Nodes.Clear()

        For Each Nodo_Corridor As TreeNode In FormCorridorClass.TreeViewCorridors.Nodes
            ' TreeNode.Clone copies the whole subtree, including the Checked state that the filter
            ' below reads.
            O_Nodo_CorridorsHistorial = CType(Nodo_Corridor.Clone(), TreeNode)
            o_nodo_subnodos_a_borrar.Clear()
            For Each subNodo As TreeNode In O_Nodo_CorridorsHistorial.Nodes
                If subNodo.Checked = False Then
                    o_nodo_subnodos_a_borrar.Add(subNodo)
                End If
            Next
            For i = 0 To o_nodo_subnodos_a_borrar.Count - 1
                O_Nodo_CorridorsHistorial.Nodes.Remove(CType(o_nodo_subnodos_a_borrar(i), TreeNode))
            Next i
            If O_Nodo_CorridorsHistorial.Nodes.Count > 0 Then

                ' The node key is set to the corridor's text so that lookups by key find it by its
                ' visible name.
                O_Nodo_CorridorsHistorial.Name = O_Nodo_CorridorsHistorial.Text
                O_Nodo_CorridorsHistorial.ImageIndex = 0
                O_Nodo_CorridorsHistorial.SelectedImageIndex = 0

                ' Each tree gets its own clone because a TreeNode can belong to only one TreeView
                ' at a time; adding the same node twice would throw.
                O_Nodo_SystemsTotal = CType(O_Nodo_CorridorsHistorial.Clone(), TreeNode)
                O_Nodo_SystemsHours = CType(O_Nodo_CorridorsHistorial.Clone(), TreeNode)
                TreeViewHistorialCorridors.Nodes.Add(O_Nodo_CorridorsHistorial)
                TreeViewSystemsTotal.Nodes.Add(O_Nodo_SystemsTotal)
                TreeViewSystemsHours.Nodes.Add(O_Nodo_SystemsHours)
            End If
        Next Nodo_Corridor
    End Sub

    ''' <summary>
    ''' Index 0 of cmbPeriod shows the day picker and the Previous/Next buttons. Any other index,
    ''' including -1 when nothing is selected, hides them.
    ''' </summary>
    Public Sub UpdateControlsforPeriod()

        If (cmbPeriod.SelectedIndex = 0) Then

            lblSelectDay.Visible = True
            pickerListDay.Visible = True

            bttPrevious.Visible = True
            bttNext.Visible = True

        Else

            lblSelectDay.Visible = False
            pickerListDay.Visible = False

            bttPrevious.Visible = False
            bttNext.Visible = False
        End If

    End Sub

    Private Sub bttExportFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttExportFile.Click
        ' export text file
        Dim export_file_name As String = GetSelectedNameFile(1, 0, "")
        ' Nothing is exported when the returned file name is empty.
        If export_file_name <> "" Then
            SaveDataGridHistorialIntoTextFile(export_file_name)
        End If
    End Sub

    Private Sub bttAlarmListDate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttGetAlarmList.Click

        ' Clicks are ignored while the progress bar is shown, so a second request cannot be
        ' started on top of a running one.
        If ProgressBarAlarm.Visible Then
            Exit Sub
        End If

        ' The request starts only when at least one system is checked and bHistoricalDatesOK
        ' returns True. If the dates fail, nothing happens here. With no system checked, the
        ' message is entry 257 of the language table.
        If iSystemsCheckedTreeViewCorridors(TreeViewHistorialCorridors) > 0 Then
            If bHistoricalDatesOK() Then
                ModuleCommunication.GetHistorialDataAllSystems()
            End If
        Else
            Dim text As String = CType(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 257).Value, String)

            MsgBox(text, MsgBoxStyle.Information, "Warning")

        End If
    End Sub

    ''' <summary>
    ''' Any excludes every other filter. Checking it clears All and the thirteen specific boxes
    ''' while the guard is set, so their own handlers return at once. Unchecking Any changes no
    ''' other box. The view is refreshed in both cases.
    ''' </summary>
    Private Sub chkAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAny.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        If chkAny.Checked = True Then
            brefresh_combovalue = True
            chkAll.Checked = False
            chkAlarms1.Checked = False
            chkAlarms2.Checked = False
            chkAlarms3.Checked = False
            chkNearTag.Checked = False
            chkInsCorridor1.Checked = False
            chkOutsCorridor1.Checked = False
            chkInsCorridor2.Checked = False
            chkOutsCorridor2.Checked = False
            chkAntiHammer.Checked = False
            chkPowerTimes.Checked = False
            chkTotalAlarms.Checked = False
            chkTotalIns.Checked = False
            chkTotalOuts.Checked = False
            brefresh_combovalue = False

        End If

        Refresh_HistorialData(False)

    End Sub

    ''' <summary>
    ''' Mirror of chkAny: checking All clears Any and checks the thirteen specific boxes under the
    ''' guard. Unchecking All leaves the specific boxes as they are, so the user can then untick
    ''' them one at a time.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        If chkAll.Checked = True Then
            brefresh_combovalue = True
            chkAny.Checked = False
            chkAlarms1.Checked = True
            chkAlarms2.Checked = True
            chkAlarms3.Checked = True
            chkNearTag.Checked = True
            chkInsCorridor1.Checked = True
            chkOutsCorridor1.Checked = True
            chkInsCorridor2.Checked = True
            chkOutsCorridor2.Checked = True
            chkAntiHammer.Checked = True
            chkPowerTimes.Checked = True
            chkTotalAlarms.Checked = True
            chkTotalIns.Checked = True
            chkTotalOuts.Checked = True
            brefresh_combovalue = False

        End If

        Refresh_HistorialData(False)

    End Sub

    ''' <summary>
    ''' Pattern shared by every specific filter handler. Checking the box clears Any, and unchecking
    ''' it clears All. For example, with All on, unchecking Alarms1 turns All off while the other
    ''' twelve stay checked. The guard keeps those two changes from running the Any and All
    ''' handlers, which would otherwise recheck or clear everything.
    ''' </summary>
    Private Sub chkAlarms1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarms1.CheckedChanged
        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkAlarms1.Checked Then
            chkAny.Checked = False
        End If

        If chkAll.Checked And chkAlarms1.Checked = False Then
            chkAll.Checked = False
        End If
        ' The guard is cleared before the refresh, so Refresh_HistorialData runs with the flag
        ' off, as in every handler here.
        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkAlarms2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarms2.CheckedChanged
        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkAlarms2.Checked Then
            chkAny.Checked = False
        End If
        If chkAll.Checked And chkAlarms2.Checked = False Then
            chkAll.Checked = False
        End If
        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    ''' <summary>
    ''' Same Any/All rule as chkAlarms1. Checking this box while Any is on leaves only this box
    ''' selected.
    ''' </summary>
    Private Sub chkAlarms3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarms3.CheckedChanged
        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkAlarms3.Checked Then
            chkAny.Checked = False
        End If

        If chkAll.Checked And chkAlarms3.Checked = False Then
            chkAll.Checked = False
        End If
        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkNearTag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNearTag.CheckedChanged
        If brefresh_combovalue = True Then
            Exit Sub
        End If
        brefresh_combovalue = True

        If chkAny.Checked And chkNearTag.Checked Then
            chkAny.Checked = False
        End If

        ' Unchecking while All is on drops All but keeps the remaining specific boxes, so the
        ' current selection reads as a partial set.
        If chkAll.Checked And chkNearTag.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkInsCorridor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInsCorridor1.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkInsCorridor1.Checked Then
            chkAny.Checked = False
        End If

        ' Corridor filters follow the alarm rule. Clearing All here never unchecks chkInsCorridor2
        ' or the other corridor boxes.
        If chkAll.Checked And chkInsCorridor1.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkOutsCorridor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutsCorridor1.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkOutsCorridor1.Checked Then
            chkAny.Checked = False
        End If

        If chkAll.Checked And chkOutsCorridor1.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkInsCorridor2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInsCorridor2.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkInsCorridor2.Checked Then
            chkAny.Checked = False
        End If

        If chkAll.Checked And chkInsCorridor2.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkOutsCorridor2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutsCorridor2.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkOutsCorridor2.Checked Then
            chkAny.Checked = False
        End If

        ' Under the guard, turning All off does not reach chkAll_CheckedChanged, so no second
        ' refresh happens before the one below.
        If chkAll.Checked And chkOutsCorridor2.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkAntiHammer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAntiHammer.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        ' Checking this box while Any is set switches to a specific filter, and
        ' Refresh_HistorialData then redraws with it alone.
        If chkAny.Checked And chkAntiHammer.Checked Then
            chkAny.Checked = False
        End If

        If chkAll.Checked And chkAntiHammer.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkPowerTimes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPowerTimes.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkPowerTimes.Checked Then
            chkAny.Checked = False
        End If

        ' A False Checked state here means the user just unticked it, which is the only case that
        ' can break the All selection.
        If chkAll.Checked And chkPowerTimes.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkTotalAlarms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTotalAlarms.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        If chkAny.Checked And chkTotalAlarms.Checked Then
            chkAny.Checked = False
        End If

        ' The total boxes use the same exclusion as the per-channel ones; a total does not imply
        ' its components.
        If chkAll.Checked And chkTotalAlarms.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

    Private Sub chkTotalIns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTotalIns.CheckedChanged

        If brefresh_combovalue = True Then
            Exit Sub
        End If

        brefresh_combovalue = True

        ' Last handler of the set. Checking it clears Any, unchecking it clears All, and one
        ' refresh follows either way.
        If chkAny.Checked And chkTotalIns.Checked Then
            chkAny.Checked = False
        End If

        If chkAll.Checked And chkTotalIns.Checked = False Then
            chkAll.Checked = False
        End If

        brefresh_combovalue = False

        Refresh_HistorialData(False)

    End Sub

End Class
