' Event handlers for a historical-data form with a chart, a period table and two tree views of
' systems and their machines, each paired with a grid. Most chart and period controls end in
' Refresh_HistorialData, which gets True only from a period change after the X zoom has been
' reset. The shared flag brefresh_combovalue lets a handler change other check boxes while
' handlers that test the flag exit early. Each tree node's Tag holds the index of its grid row,
' and the check, select and scroll handlers rely on that to keep tree and grid aligned. While the
' third tab is open, TimerHour polls every checked machine and fills the hour grid.
Partial Public Class FormHistorialData
    Inherits System.Windows.Forms.Form

#Region "Controles y Eventos"


    Private Sub chkTotalOuts_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkTotalOuts.CheckedChanged

        ' Leaves at once when this handler was raised by another handler's programmatic change, so
        ' one user click produces one refresh.
        If brefresh_combovalue Then Exit Sub

        ' Raised before touching chkAny and chkAll, so any of their handlers that test the flag
        ' return early instead of refreshing again.
        brefresh_combovalue = True
        ' Checking Total Outs clears Any; unchecking it clears All. The two options are never left
        ' contradicting Total Outs.
        If chkAny.Checked = True And chkTotalOuts.Checked = True Then chkAny.Checked = False
        If chkAll.Checked = True And chkTotalOuts.Checked = False Then chkAll.Checked = False
        brefresh_combovalue = False

        ' The flag is lowered before refreshing, so the refresh itself is not suppressed.
        Call Refresh_HistorialData(False)

    End Sub

    Private Sub cmbChartType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbChartType.SelectedIndexChanged

        Call Refresh_HistorialData(False)

    End Sub

    Private Sub opt2D_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt2D.CheckedChanged

        ' Skipped while another handler is changing controls under the flag; otherwise the first
        ' chart area's 3D mode follows the option before redrawing.
        If brefresh_combovalue Then Exit Sub

        HistorialChart.ChartAreas(0).Area3DStyle.Enable3D = False
        Call Refresh_HistorialData(False)

    End Sub
    Private Sub opt3D_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt3D.CheckedChanged

        If brefresh_combovalue Then Exit Sub

        HistorialChart.ChartAreas(0).Area3DStyle.Enable3D = True
        Call Refresh_HistorialData(False)

    End Sub

    Private Sub cmbPeriod_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPeriod.SelectedIndexChanged

        ' Period-dependent controls are updated first, so the refresh reads the new period's
        ' settings.
        Call UpdateControlsforPeriod()

        'Refresh Historial Chart
        If HistorialChart.ChartAreas.Count > 0 Then HistorialChart.ChartAreas(0).AxisX.ScaleView.ZoomReset()
        ' The zoom is reset first so a narrower view from the old period does not carry over; True
        ' is the only non-False argument passed to the refresh from this file.
        Call Refresh_HistorialData(True)

    End Sub

    Private Sub bttPrintData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttPrintData.Click

        Dim objPrintSelect As New FormPrint
        Dim margins_temp As Printing.Margins
        Dim color_temp As Color
        Dim nodeSystem As TreeNode
        Dim node As TreeNode

        objPrintSelect.bTitle = True
        ' The print title is text 295 in the configured language, the period title, then one line
        ' per checked machine node; the system nodes themselves are never added.
        Dim sSelect As String = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 295).Value & vbCrLf & lblPeriodTableTitle.Text
        For Each nodeSystem In TreeViewSystemsTotal.Nodes
            For Each node In nodeSystem.Nodes
                If node.Checked Then
                    sSelect = sSelect & vbCrLf & node.Text
                End If
            Next
        Next

        objPrintSelect.Title = sSelect
        ' The same title is also assigned through the FormPrint type name, besides the instance
        ' being shown.
        FormPrint.Title = objPrintSelect.Title
        objPrintSelect.ShowDialog()
        ' Result is a plain field, still readable after the dialog is disposed.
        objPrintSelect.Dispose()

        ' A Result of 0 leaves before the chart's look is changed, so nothing needs restoring on
        ' that path.
        If objPrintSelect.Result = 0 Then Exit Sub

        margins_temp = New Printing.Margins

        ' The chart is printed with no border skin and a white background; both are restored after
        ' the Select Case.
        HistorialChart.BorderSkin.SkinStyle = DataVisualization.Charting.BorderSkinStyle.None
        color_temp = HistorialChart.BackColor
        HistorialChart.BackColor = Color.White

        ' On first use the dialog is bound to PrintDocument1 so it has page settings, then default
        ' margins are set, in hundredths of an inch: 20 left and right, 40 top and bottom.
        If PageSetupDialog1.PageSettings Is Nothing Then
            PageSetupDialog1.Document = Me.PrintDocument1
            PageSetupDialog1.PageSettings.Margins.Left = 20
            PageSetupDialog1.PageSettings.Margins.Top = 40
            PageSetupDialog1.PageSettings.Margins.Bottom = 40
            PageSetupDialog1.PageSettings.Margins.Right = 20
        End If

        Select Case objPrintSelect.Result

            ' Result 1 prints after the printer dialog returns OK.
            Case 1

                Dim iReturn As Integer = PrintDialog1.ShowDialog

                If iReturn = System.Windows.Forms.DialogResult.OK Then
                    ' A DataGridPrinter for the table is built only when the current document has
                    ' no container; otherwise whichever document PrintDocument1 already holds,
                    ' table or chart from an earlier preview, is printed.
                    If PrintDocument1.Container Is Nothing Then
                        DataGridToPrint = New DataGridPrinter(HistorialTable)
                        PrintDocument1 = DataGridToPrint.PrintDocument
                    End If

                    PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
                    PrintDocument1.Print()
                End If

            ' Result 2 only edits page settings; nothing is printed.
            Case 2

                margins_temp = PageSetupDialog1.PageSettings.Margins
                Dim iReturn As Integer = PageSetupDialog1.ShowDialog()

                If iReturn = System.Windows.Forms.DialogResult.OK Then
                    ' Each margin becomes CInt(value / 4) * 10, i.e. times 2.5 with rounding. For
                    ' example 100 gives 25 * 10 = 250, and 102 gives 25.5, which CInt rounds to
                    ' even, 26, so 260.
                    PageSetupDialog1.PageSettings.Margins.Left = CInt(PageSetupDialog1.PageSettings.Margins.Left / 4) * 10
                    PageSetupDialog1.PageSettings.Margins.Top = CInt(PageSetupDialog1.PageSettings.Margins.Top / 4) * 10
                    PageSetupDialog1.PageSettings.Margins.Bottom = CInt(PageSetupDialog1.PageSettings.Margins.Bottom / 4) * 10
                    PageSetupDialog1.PageSettings.Margins.Right = CInt(PageSetupDialog1.PageSettings.Margins.Right / 4) * 10
                Else
                    ' On Cancel the margins read before the dialog opened are put back.
                    PageSetupDialog1.PageSettings.Margins = margins_temp
                End If

                PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings

            ' Result 3 previews, and margins are set back after the preview closes.
            Case 3

                margins_temp = PageSetupDialog1.PageSettings.Margins

                ' Tab 0 previews the table; any other tab previews the chart.
                If TabControlHistorialData.SelectedIndex = 0 Then
                    DataGridToPrint = New DataGridPrinter(HistorialTable)
                    PrintDocument1 = DataGridToPrint.PrintDocument
                Else
                    ChartToPrint = New DataGridPrinter(HistorialChart)
                    PrintDocument1 = ChartToPrint.PrintDocument
                End If

                PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings

                PrintPreviewDialog1.Document = PrintDocument1
                PrintPreviewDialog1.ShowDialog()

                PageSetupDialog1.PageSettings.Margins = margins_temp

        End Select

        ' Border skin is set to Emboss whatever it was before; the back color gets its saved
        ' value.
        HistorialChart.BorderSkin.SkinStyle = DataVisualization.Charting.BorderSkinStyle.Emboss
        HistorialChart.BackColor = color_temp

    End Sub

    Private Sub bttNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttNext.Click

        ' Moves the day picker forward one day, only while the new date is not after the To date;
        ' a refused move neither changes the date nor refreshes.
        Dim DateTemp As Date = DateAdd(DateInterval.Day, 1, pickerListDay.Value.Date)

        If Not DateTemp > pickerListTo.Value.Date Then
            pickerListDay.Value = DateTemp
            Call Refresh_HistorialData(False)
        End If

    End Sub
    Private Sub bttPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttPrevious.Click

        Dim DateTemp As Date = DateAdd(DateInterval.Day, -1, pickerListDay.Value.Date)
        ' Mirror of the Next button: stops at the From date.
        If Not DateTemp < pickerListFrom.Value.Date Then
            pickerListDay.Value = DateTemp
            Call Refresh_HistorialData(False)
        End If

    End Sub

    Private Sub pickerListFrom_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pickerListFrom.ValueChanged

        ' Setting MinDate to a date above the current MaxDate makes the picker throw; the
        ' exception is swallowed and both the minimum and the day value stay as they were.
        Try
            pickerListDay.MinDate = pickerListFrom.Value.Date
            pickerListDay.Value = pickerListFrom.Value.Date
        Catch ex As Exception
        End Try

    End Sub
    Private Sub pickerListTo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pickerListTo.ValueChanged

        ' A To date earlier than the current minimum throws and is ignored, leaving the old
        ' maximum in place.
        Try
            pickerListDay.MaxDate = pickerListTo.Value.Date
        Catch ex As Exception
        End Try

    End Sub

    Private Sub bttZoomMas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttZoomMas.Click

        ' Zooming in shows one point fewer, never fewer than 1: 5 becomes 4, and 2 becomes 1
        ' through the Else branch.
        Dim iPoints As Single = CSng(iMaxVisiblePointsChart - 1)

        If iPoints > 1 Then
            iMaxVisiblePointsChart = iPoints
        Else
            iMaxVisiblePointsChart = 1
        End If

        ' The new count reaches AdjustXAxis only through the shared field iMaxVisiblePointsChart.
        Call AdjustXAxis()

    End Sub
    Private Sub bttZoomMenos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttZoomMenos.Click

        ' Zooming out shows one point more, capped at the X axis maximum: with a maximum of 24, 23
        ' becomes 24 and 24 stays 24.
        Dim iPoints As Single = CSng(iMaxVisiblePointsChart + 1)

        If iPoints < HistorialChart.ChartAreas(0).AxisX.Maximum Then
            iMaxVisiblePointsChart = iPoints
        Else
            iMaxVisiblePointsChart = CSng(HistorialChart.ChartAreas(0).AxisX.Maximum)
        End If

        Call AdjustXAxis()

    End Sub
    Private Sub bttZoomAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bttZoomAll.Click

        ' Shows every point and scrolls the view back to the start before adjusting the axis.
        iMaxVisiblePointsChart = CSng(HistorialChart.ChartAreas(0).AxisX.Maximum)
        HistorialChart.ChartAreas(0).AxisX.ScaleView.Position = 0

        Call AdjustXAxis()

    End Sub

    Private Sub pickerListDay_CloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles pickerListDay.CloseUp

        ' Refreshes on CloseUp rather than ValueChanged, so only a date picked from the drop-down
        ' calendar triggers a reload.
        Call Refresh_HistorialData(False)

    End Sub

    Private Sub DataGridTotalDataSystems_ColumnHeadersHeightChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridSystemsTotal.ColumnHeadersHeightChanged

        ' The tree's companion grid gets the same header height, and the tree is moved 1 pixel
        ' below that header, so tree nodes stay level with the data rows beside them.
        DataGridTreeViewSystemsTotal.ColumnHeadersHeight = DataGridSystemsTotal.ColumnHeadersHeight
        TreeViewSystemsTotal.Top = DataGridTreeViewSystemsTotal.Top + CInt(DataGridTreeViewSystemsTotal.ColumnHeadersHeight) + 1

    End Sub
    Private Sub DataGridHourDataSystems_ColumnHeadersHeightChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridSystemsHour.ColumnHeadersHeightChanged

        DataGridTreeViewSystemsHours.ColumnHeadersHeight = DataGridSystemsHour.ColumnHeadersHeight
        TreeViewSystemsHours.Top = DataGridTreeViewSystemsHours.Top + CInt(DataGridTreeViewSystemsHours.ColumnHeadersHeight) + 1

    End Sub

    Private Sub TreeViewSystemsTotal_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeViewSystemsTotal.AfterCheck

        ' Unchecking a node blanks every cell of the grid row named by its Tag; checking and
        ' unchecking both repopulate the totals afterwards.
        If e.Node.Checked = False Then
            For Each column As DataGridViewColumn In DataGridSystemsTotal.Columns
                DataGridSystemsTotal(column.Index, CInt(e.Node.Tag)).Value = ""
            Next
        End If

        Call SetValuesIntoDataGridSystemsTotal()

    End Sub
    Private Sub TreeViewSystemsTotal_AfterCollapse(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeViewSystemsTotal.AfterCollapse

        ' Collapsing is undone at once, so the tree always stays fully expanded and node positions
        ' keep matching the grid rows.
        TreeViewSystemsTotal.ExpandAll()

    End Sub

    Private Sub TreeViewSystemsHours_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeViewSystemsHours.AfterCheck

        ' Only clearing happens here; the hour grid is refilled for checked nodes on the next
        ' TimerHour tick.
        If e.Node.Checked = False Then
            For Each column As DataGridViewColumn In DataGridSystemsHour.Columns
                DataGridSystemsHour(column.Index, CInt(e.Node.Tag)).Value = ""
            Next
        End If

    End Sub

    Private Sub TreeViewSystemsHours_AfterCollapse(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeViewSystemsHours.AfterCollapse

        TreeViewSystemsHours.ExpandAll()

    End Sub

    Private Sub TreeViewSystemsTotal_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeViewSystemsTotal.AfterSelect

        Try

            ' All selected rows and cells are cleared first, so only the row matching the clicked
            ' node stays highlighted.
            Dim selectedRows As DataGridViewSelectedRowCollection = DataGridSystemsTotal.SelectedRows
            For Each selectedRow As DataGridViewRow In selectedRows
                selectedRow.Selected = False
            Next
            Dim selectedCells As DataGridViewSelectedCellCollection = DataGridSystemsTotal.SelectedCells
            For Each selectedCell As DataGridViewCell In selectedCells
                selectedCell.Selected = False
            Next

            ' Val turns the Tag into a row index; an index outside the grid throws, and the
            ' surrounding Try ignores it, leaving the selection cleared.
            Dim myclickedRow As DataGridViewRow = CType(DataGridSystemsTotal.Rows(CInt(Val(e.Node.Tag))), DataGridViewRow)
            myclickedRow.Selected = True

            'Scroll to selected row
            Call UpdateVisibleRowsInDataGridTotalDataSystems()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same as the totals version but without a Try, so a Tag outside the hour grid's rows raises
    ''' an exception.
    ''' </summary>
    Private Sub TreeViewSystemsHours_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeViewSystemsHours.AfterSelect

        Dim selectedRows As DataGridViewSelectedRowCollection = DataGridSystemsHour.SelectedRows
        For Each selectedRow As DataGridViewRow In selectedRows
            selectedRow.Selected = False
        Next
        Dim selectedCells As DataGridViewSelectedCellCollection = DataGridSystemsHour.SelectedCells
        For Each selectedCell As DataGridViewCell In selectedCells
            selectedCell.Selected = False
        Next

        Dim myclickedRow As DataGridViewRow = CType(DataGridSystemsHour.Rows(CInt(Val(e.Node.Tag))), DataGridViewRow)
        myclickedRow.Selected = True

        'Scroll to selected row
        Call UpdateVisibleRowsInDataGridHourDataSystems()

    End Sub

    Private Sub TreeViewSystemsTotal_MouseCaptureChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TreeViewSystemsTotal.MouseCaptureChanged

        'UnSeleced current nodes
        For Each nodeSystem As TreeNode In TreeViewSystemsTotal.Nodes
            ' Every row referenced by a system or machine node is deselected before the first
            ' visible node is searched.
            DataGridSystemsTotal.Rows(CInt(nodeSystem.Tag)).Selected = False
            For Each node As TreeNode In nodeSystem.Nodes
                DataGridSystemsTotal.Rows(CInt(node.Tag)).Selected = False
            Next
        Next

        'Get visible node : Select cell and center to node
        For Each nodeSystem As TreeNode In TreeViewSystemsTotal.Nodes

            ' Nodes are searched in tree order, each system before its machines; the first visible
            ' one is selected in the tree and grid, and its row scrolled to the top of the grid.
            ' Both exits end the search.
            If nodeSystem.IsVisible Then
                TreeViewSystemsTotal.SelectedNode = nodeSystem
                nodeSystem.EnsureVisible()
                DataGridSystemsTotal.FirstDisplayedScrollingRowIndex = CInt(nodeSystem.Tag)
                DataGridSystemsTotal.Rows(CInt(nodeSystem.Tag)).Selected = True
                Exit For
            End If

            For Each node As TreeNode In nodeSystem.Nodes
                If node.IsVisible Then
                    TreeViewSystemsTotal.SelectedNode = node
                    node.EnsureVisible()
                    DataGridSystemsTotal.Rows(CInt(node.Tag)).Selected = True
                    DataGridSystemsTotal.FirstDisplayedScrollingRowIndex = CInt(node.Tag)
                    Exit Sub
                End If
            Next
        Next

    End Sub
    Private Sub TreeViewSystemsHours_MouseCaptureChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TreeViewSystemsHours.MouseCaptureChanged

        'UnSeleced current nodes
        For Each nodeSystem As TreeNode In TreeViewSystemsHours.Nodes
            DataGridSystemsHour.Rows(CInt(nodeSystem.Tag)).Selected = False
            For Each node As TreeNode In nodeSystem.Nodes
                DataGridSystemsHour.Rows(CInt(node.Tag)).Selected = False
            Next
        Next

        'Get visible node : Select cell and center to node
        For Each nodeSystem As TreeNode In TreeViewSystemsHours.Nodes

            ' Same search as the totals tree, applied to the hour tree and grid.
            If nodeSystem.IsVisible Then
                TreeViewSystemsHours.SelectedNode = nodeSystem
                nodeSystem.EnsureVisible()
                DataGridSystemsHour.FirstDisplayedScrollingRowIndex = CInt(nodeSystem.Tag)
                DataGridSystemsHour.Rows(CInt(nodeSystem.Tag)).Selected = True
                Exit For
            End If

            For Each node As TreeNode In nodeSystem.Nodes
                If node.IsVisible Then
                    TreeViewSystemsHours.SelectedNode = node
                    node.EnsureVisible()
                    DataGridSystemsHour.FirstDisplayedScrollingRowIndex = CInt(node.Tag)
                    DataGridSystemsHour.Rows(CInt(node.Tag)).Selected = True
                    Exit Sub
                End If
            Next
        Next

    End Sub

    Private Sub TabControlHistorialData_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControlHistorialData.SelectedIndexChanged

        'Refresh Total Data Table if selected
        If TabControlHistorialData.SelectedIndex <> 2 Then
            pnlPeriod.Visible = True
            bttExportFile.Visible = True
            bttPrintData.Visible = True
            TimerHour.Enabled = False
        Else
            pnlPeriod.Visible = False
            bttExportFile.Visible = False
            bttPrintData.Visible = False
            'Populate DataGridView
            TimerHour.Enabled = True
            Call UpdateSystemsTables()
        End If

    End Sub

    Private Sub FormHistorialData_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged

        ' Recentres the form on the primary screen's working area after each resize: a
        ' 1920-pixel-wide area and a 1000-pixel form give Left = 460.
        Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
        Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)

    End Sub

    Private Sub TimerHour_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerHour.Tick

        ' While the alarm progress bar is shown the tick does nothing; the timer keeps running, so
        ' polling resumes on a later tick.
        If ProgressBarAlarm.Visible Then Exit Sub

        ' Stopped for the whole pass so a slow sequence of sends cannot overlap the next tick;
        ' restarted at the end.
        TimerHour.Stop()

        Dim iCount As Integer = 0

        For Each nodeSystem As TreeNode In Me.TreeViewSystemsHours.Nodes

            For Each node As TreeNode In nodeSystem.Nodes

                If node.Checked Then

                    ' Leaving here on close skips the restart, so the timer stays stopped.
                    If bCloseForm Then Exit Sub

                    Dim finfo As MachinesOnSystem_type
                    Dim bResult As Boolean

                    Dim sSystem As String = ""
                    Dim sSystemSerial As String = ""
                    Dim sMachine As String = ""

                    ' Splits the node text into system, serial and machine; the serial is the key
                    ' into MachinesOnSystem.
                    GetSystemSerialIDFromNode(node.Text, sSystem, sSystemSerial, sMachine)

                    finfo = CType(MachinesOnSystem(sSystemSerial), MachinesOnSystem_type)

                    ' Machines whose password check fails are skipped and do not count towards
                    ' iCount.
                    bResult = IsPasswordCorrect(finfo.InfoPassword.sPassword, sSystemSerial, True, True, False, False)
                    If bResult = False Then Continue For

                    sMachineSelected = finfo.sSerial

                    ' The title takes the date and time of the first machine that passes the
                    ' password check, formatted with the configured date format.
                    If iCount = 0 Then  'First machine
                        Dim dtime As Date = GetHourDateTime(finfo)
                        lblHourDataTitle.Text = UCase(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 32).Value) & " " & UCase(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 295).Value) & ": " & dtime.ToString(stconfig.sdateformat) & " " & dtime.ToLongTimeString
                    End If

                    ' Receive type 1 is set before each send, and the one-value command sequence
                    ' goes to the machine's key; every checked machine that passes the check gets
                    ' the same command.
                    stcmd_serialport.icmd_rx_type = 1
                    Dim icmd() As Integer = {163}
                    SendSequenceToSystem(finfo.oKey, icmd, False)

                    iCount += 1

                End If
            Next

        Next

        ' After the pass, the hour grid is filled once for all polled machines.
        Call SetValuesIntoDataGridSystemsHour()

        TimerHour.Start()

    End Sub

    Public Sub UpdateVisibleRowsInDataGridTotalDataSystems()

        ' Scrolls the grid so its first displayed row is the row of the first visible node,
        ' checking each system before its machines; Exit For here also ends the Sub, since the
        ' outer loop is the last statement.
        For Each nodeSystem As TreeNode In TreeViewSystemsTotal.Nodes
            If nodeSystem.IsVisible Then
                DataGridSystemsTotal.FirstDisplayedScrollingRowIndex = CInt(nodeSystem.Tag)
                ' There is no need to look further
                Exit For
            End If
            ' Look for children
            For Each node As TreeNode In nodeSystem.Nodes
                If node.IsVisible Then
                    DataGridSystemsTotal.FirstDisplayedScrollingRowIndex = CInt(node.Tag)
                    ' There is no need to look further
                    Exit Sub
                End If
            Next
        Next

    End Sub
    Public Sub UpdateVisibleRowsInDataGridHourDataSystems()

        ' Same scroll alignment for the hour tree and grid.
        For Each nodeSystem As TreeNode In TreeViewSystemsHours.Nodes
            If nodeSystem.IsVisible Then
                DataGridSystemsHour.FirstDisplayedScrollingRowIndex = CInt(nodeSystem.Tag)
                ' There is no need to look further
                Exit For
            End If
            ' Look for children
            For Each node As TreeNode In nodeSystem.Nodes
                If node.IsVisible Then
                    DataGridSystemsHour.FirstDisplayedScrollingRowIndex = CInt(node.Tag)
                    ' There is no need to look further
                    Exit Sub
                End If
            Next
        Next

    End Sub

    Public Function bHistoricalDatesOK() As Boolean

        Dim bdatesOk As Boolean = True

        ' Only the date parts are compared, so equal From and To dates pass; otherwise a warning
        ' in the configured language is shown and False returned.
        If pickerListFrom.Value.Date > pickerListTo.Value.Date Then

            Dim smessage As String = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 200).Value
            MsgBox(smessage, MsgBoxStyle.Information, "Warning")
            bdatesOk = False
        End If

        bHistoricalDatesOK = bdatesOk

    End Function
    Public Function bSystemsSelectionMatch(ByVal MyTreeView1 As TreeView, ByVal MyTreeView2 As TreeView) As Boolean

        ' Starts False, so a first tree with no nodes returns False. The check runs one way: nodes
        ' that exist only in the second tree are ignored.
        Dim bFound As Boolean = False

        For Each myNode1 As TreeNode In MyTreeView1.Nodes
            bFound = False
            For Each myNode2 As TreeNode In MyTreeView2.Nodes
                ' A system matches a node of the second tree with the same text and check state; a
                ' system with no machines matches on that alone.
                If myNode1.Text = myNode2.Text And myNode1.Checked = myNode2.Checked Then
                    ' The system matches only if every one of its machines does.
                    bFound = True
                    For Each subNode1 As TreeNode In myNode1.Nodes
                        bFound = False
                        For Each subNode2 As TreeNode In myNode2.Nodes
                            If subNode1.Text = subNode2.Text And subNode1.Checked = subNode2.Checked Then
                                bFound = True
                                Exit For
                            End If
                        Next
                        If bFound = False Then Exit For
                    Next
                End If
            Next
            ' Stops at the first system with no match, returning False; True means every system of
            ' the first tree found a match.
            If bFound = False Then Exit For
        Next

        bSystemsSelectionMatch = bFound

    End Function

    Private Sub bttGetAlarmList_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttGetAlarmList.EnabledChanged

        ' Export and print buttons are enabled and disabled together with the alarm-list button.
        bttExportFile.Enabled = bttGetAlarmList.Enabled
        bttPrintData.Enabled = bttGetAlarmList.Enabled

    End Sub

#End Region


End Class
