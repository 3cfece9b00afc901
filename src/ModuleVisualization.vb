''' <summary>
''' Builds the history view of a form: a period table, a chart and two per-system grids, all reached
''' through ModuleGeneral.FormHistorialDataClass. Refresh_HistorialData rebuilds it in a fixed
''' order: ClearTableAndChart resets everything and adds the period column, SetPeriods adds one row
''' and one axis label per hour, day, 7-day block or month step, AddDataGridColumns and
''' AddChartSeries add one column and one series per checked measure, and the SetValuesInto routines
''' fill them. Values come from GetAlarmListValue and GetHourAlarmListValue, which read per-system
''' records in ModuleGeneral.MachinesOnSystem keyed by serial. Each measure travels as an integer
''' code (6, 9, 12, 27, 15, 18, 21, 24, 5, 4 and 31 to 36). The routines that build columns, build
''' series and write values walk the checkboxes in the same order, so a column or series index means
''' the same measure in each of them.
''' </summary>
Module ModuleVisualization

    ''' <summary>
    ''' Gives the period table and the four side grids the same look: fixed column widths, white row
    ''' headers, sunken column headers and a 7.5-point Arial header font. Only appearance is set
    ''' here; the columns and rows themselves are created later by ClearTableAndChart and
    ''' AddDataGridColumns.
    ''' </summary>
    Public Sub SetTableProperties()

        ModuleGeneral.FormHistorialDataClass.HistorialTable.AllowUserToResizeColumns = False
        ModuleGeneral.FormHistorialDataClass.HistorialTable.RowHeadersDefaultCellStyle.BackColor = Color.White
        ModuleGeneral.FormHistorialDataClass.HistorialTable.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Sunken
        ModuleGeneral.FormHistorialDataClass.HistorialTable.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 7.5F, FontStyle.Regular)
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.AllowUserToResizeColumns = False
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.RowHeadersDefaultCellStyle.BackColor = Color.White
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Sunken
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 7.5F, FontStyle.Regular)
        ' The total grid's row template takes the tree view's item height, so each grid row is as
        ' tall as one tree node; the rows that AddDataGridColumns adds later are created from this
        ' template.
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.RowTemplate.Height = ModuleGeneral.FormHistorialDataClass.TreeViewSystemsTotal.ItemHeight
        ' The value grid lets its header height grow to fit the header text, while the description
        ' grid beside it keeps a fixed header height.
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.AllowUserToResizeColumns = False
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.RowHeadersDefaultCellStyle.BackColor = Color.White
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Sunken
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 7.5F, FontStyle.Regular)
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.AllowUserToResizeColumns = False
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.RowHeadersDefaultCellStyle.BackColor = Color.White
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Sunken
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 7.5F, FontStyle.Regular)
        ' Same row-height rule for the hour grid, matched to TreeViewSystemsHours instead of the
        ' total tree view.
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.RowTemplate.Height = ModuleGeneral.FormHistorialDataClass.TreeViewSystemsHours.ItemHeight
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.AllowUserToResizeColumns = False
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.RowHeadersDefaultCellStyle.BackColor = Color.White
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Sunken
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 7.5F, FontStyle.Regular)
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

    End Sub

    ''' <summary>
    ''' Rebuilds the chart skeleton from nothing: one chart area, one title and one legend, each the
    ''' only item in its collection and so at index 0, which every other routine here addresses by
    ''' that index. Calling it also drops every series, so series and labels have to be added after
    ''' it, not before.
    ''' </summary>
    Public Sub SetChartProperties()

        ModuleGeneral.FormHistorialDataClass.HistorialChart.Legends.Clear()
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Clear()
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas.Clear()
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles.Clear()
        ' The integer argument becomes the new area's name; later code relies only on the area
        ' being at index 0.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas.Add(0)
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).BackColor = Color.WhiteSmoke
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles.Add(0)
        ' The title copies font and colours from lblPeriodTableTitle so the chart heading looks
        ' like the table heading; ShowTitles later gives both the same text.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).Font = ModuleGeneral.FormHistorialDataClass.lblPeriodTableTitle.Font
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).ForeColor = ModuleGeneral.FormHistorialDataClass.lblPeriodTableTitle.ForeColor
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).BackColor = ModuleGeneral.FormHistorialDataClass.lblPeriodTableTitle.BackColor
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).BackGradientStyle = DataVisualization.Charting.GradientStyle.None
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).BorderColor = Color.Black
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).BorderWidth = 1
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).Area3DStyle.Enable3D = False
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Legends.Add(0)

        ModuleGeneral.FormHistorialDataClass.HistorialChart.Legends(0).BackColor = Color.Transparent
        ' The X range starts as -1 to 1 and SetPeriods replaces Maximum with the last row index.
        ' Points are placed at index - 0.5 and each custom label spans index-1 to index, so row
        ' 0's point sits at -0.5, centred in the -1 to 0 slot under its label.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.Minimum = -1
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.Maximum = 1
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.DimGray
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.MajorTickMark.Enabled = True
        ' An interval of 1 gives one grid line and tick per row slot.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.Interval = 1
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.ScrollBar.ButtonStyle = DataVisualization.Charting.ScrollBarButtonStyles.None
        ' Y starts at zero; AdjustYAxis sets the maximum once all points are known.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisY.Minimum = 0
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.DimGray

    End Sub

    ''' <summary>
    ''' Sums one measure for one system over every day from dDateFrom to dDateTo inclusive and,
    ''' within each day, over hours iHourFrom to iHourTo inclusive. The result is text: empty when
    ''' no hour in range holds data, otherwise the running total, so callers can tell no data apart
    ''' from a real 0. iSerieName picks the field to add, using the codes in the Select below.
    ''' </summary>
    Public Function GetAlarmListValue(ByVal sSerie As String, ByVal dDateFrom As Date, ByVal dDateTo As Date, ByVal iHourFrom As Integer, ByVal iHourTo As Integer, ByVal iSerieName As Integer) As String

        Dim ValueText As String = ""

        Dim DateAlarm As Date
        Dim iDay As Integer
        Dim MachineOnSystem As MachinesOnSystem_type
        Dim iDayDifference As Integer
        ' One Long accumulator for the whole call, shared by every day and hour visited.
        Dim iValue As Long = 0
        Dim iHour As Integer
        Dim InfoDay(24) As InfoTablesResultDatosHoraType

        Dim sDate As String

        Try

            ' Whole-day difference; equal dates give 0, so the loop still visits one day. If
            ' dDateTo is before dDateFrom the difference is negative, the loop body never runs and
            ' an empty string is returned.
            iDayDifference = DateDiff(DateInterval.Day, dDateFrom, dDateTo)

            ' Any exception from here on, including from this lookup, ends both loops and the
            ' method returns the text built up to that point.
            MachineOnSystem = ModuleGeneral.MachinesOnSystem(sSerie)

            For iDay = 0 To iDayDifference

                DateAlarm = DateAdd(DateInterval.Day, iDay, dDateFrom)
                ' Day keys are yyMMdd built by hand: each part is prefixed with two zeros and cut
                ' to its last two characters, so month 3 gives "03" and a four-digit year keeps
                ' only its last two digits.
                sDate = Right("00" & DateAlarm.Year, 2) & Right("00" & DateAlarm.Month, 2) & Right("00" & DateAlarm.Day, 2)

                ' A day with no stored record is skipped; it adds nothing to the sum and cannot
                ' set ValueText.
                If MachineOnSystem.AlarmHistorial.ContainsKey(sDate) Then
                    InfoDay = MachineOnSystem.AlarmHistorial(sDate)
                Else
                    Continue For
                End If

                'tratar con filtrado de Hora
                For iHour = iHourFrom To iHourTo

                    ' An hour counts only when its sFillDataHora text is longer than two
                    ' characters; hours failing this test add nothing and do not set ValueText,
                    ' which is how an empty result arises.
                    If InfoDay(iHour).sFillDataHora.Length > 2 Then

                        ' Codes 31, 32 and 33 add two or three fields per hour. A code with no
                        ' case adds nothing, yet ValueText still becomes the current total once an
                        ' hour with data is found.
                        Select Case iSerieName

                            Case 6 'alrmas 1
                                iValue = iValue + InfoDay(iHour).sFillAlarmas1

                            Case 9 'alarmas 2
                                iValue = iValue + InfoDay(iHour).sFillAlarmas2

                            Case 12 'alarmas 3
                                iValue = iValue + InfoDay(iHour).sFillAlarmas3

                            Case 15 'entradas 1
                                iValue = iValue + InfoDay(iHour).sFillEntradas1

                            Case 18 'salidas 1
                                iValue = iValue + InfoDay(iHour).sFillSalidas1

                            Case 21 'entradas 2
                                iValue = iValue + InfoDay(iHour).sFillEntradas2

                            Case 24 'salidas 2
                                iValue = iValue + InfoDay(iHour).sFillSalidas2

                            Case 5 'anti jammer
                                iValue = iValue + InfoDay(iHour).sFillContadorJammer

                            Case 4 'numero de encendidos
                                iValue = iValue + InfoDay(iHour).sFillContadorPowerOn

                            Case 27 'near tag
                                iValue = iValue + InfoDay(iHour).sFillAlarmasNearTag

                            Case 31 'total de alarmas
                                iValue = iValue + InfoDay(iHour).sFillAlarmas1
                                iValue = iValue + InfoDay(iHour).sFillAlarmas2
                                iValue = iValue + InfoDay(iHour).sFillAlarmas3

                            Case 32 'total entradas
                                iValue = iValue + InfoDay(iHour).sFillEntradas1
                                iValue = iValue + InfoDay(iHour).sFillEntradas2

                            Case 33 'total salidas
                                iValue = iValue + InfoDay(iHour).sFillSalidas1
                                iValue = iValue + InfoDay(iHour).sFillSalidas2

                            ' State codes 34 to 36 clamp the running total, which spans every day
                            ' and hour in range, to 1, so the result is a flag: 0 when every
                            ' counted hour holds 0, 1 once any holds a positive value. Example:
                            ' hourly states 0, 1, 1 give totals 0, 1, then 2 clamped to 1.
                            Case 34 'estado de corredor 1
                                iValue = iValue + InfoDay(iHour).sFillEstadoContador1
                                If iValue > 1 Then iValue = 1

                            Case 35 'estado de corredor 2
                                iValue = iValue + InfoDay(iHour).sFillEstadoContador2
                                If iValue > 1 Then iValue = 1

                            Case 36 '    estado anti-jammer
                                iValue = iValue + InfoDay(iHour).sFillEstadoAntiJammer
                                If iValue > 1 Then iValue = 1

                        End Select

                        ' The Long is turned into decimal text on assignment; this runs for every
                        ' counted hour, so the final text is the total after the last counted
                        ' hour.
                        ValueText = iValue

                    End If

                Next

            Next

        Catch ex As Exception

        End Try


        ' Empty when no hour qualified, or when an exception came before the first counted hour.
        Return ValueText

    End Function

    ''' <summary>
    ''' Maps a measure code to the caption of its checkbox, the same captions AddChartSeries uses as
    ''' series names. Codes with no case here, such as the state codes 34, 35 and 36, give an empty
    ''' string.
    ''' </summary>
    Public Function GetSerieName(ByVal iSerieName As Integer) As String

        Dim sSerieName As String = ""

        Select Case iSerieName

            Case 6
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkAlarms1.Text
            Case 9
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkAlarms2.Text
            Case 12
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkAlarms3.Text
            Case 27
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkNearTag.Text
            Case 15
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Text
            Case 18
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkOutsCorridor1.Text
            Case 21
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Text
            Case 24
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkOutsCorridor2.Text
            Case 5
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkAntiHammer.Text

            Case 4
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkPowerTimes.Text

            Case 31
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkTotalAlarms.Text
            Case 32
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkTotalIns.Text
            Case 33
                sSerieName = ModuleGeneral.FormHistorialDataClass.chkTotalOuts.Text

        End Select

        Return sSerieName

    End Function

    ''' <summary>
    ''' Fills column 0 of the period table with one row per time slot, adds a matching custom X-axis
    ''' label for each row, then sets the axis maximum and, when asked, the number of visible
    ''' points. cmbPeriod picks the slot kind: 0 gives 24 hours, 1 one row per day, 2 one row per
    ''' 7-day block, 3 one row per calendar-month step, all counted from pickerListFrom. Column 0
    ''' must already exist, which ClearTableAndChart provides. Returns the last row index, one less
    ''' than the number of rows added.
    ''' </summary>
    Public Function SetPeriods(ByVal bUpdateAxisX As Boolean) As Integer

        Dim dDate As Date
        Dim iDate As Integer
        Dim iCount As Integer
        Dim sDate As String = ""
        Dim sDateTo As String = ""
        Dim sDateFull As String
        Dim iDateFull As Integer
        Dim dDateFrom As Date
        Dim dDateTo As Date
        Dim iInterval As DateInterval
        Dim sDateElements() As String

        Select Case ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex

            Case 0
                ' Hours 0 to 23: always 24 rows, whatever the date pickers hold.
                iCount = 23
                For iDate = 0 To iCount

                    ModuleGeneral.FormHistorialDataClass.HistorialTable.Rows.Add()

                    ' Right("00" & 7, 2) gives "07", so hour labels are always two digits.
                    sDate = Right("00" & iDate, 2)
                    ModuleGeneral.FormHistorialDataClass.HistorialTable(0, iDate).Value = sDate
                    ' Each label spans iDate-1 to iDate, and SetValuesIntoTableAndChart places the
                    ' point for row iDate at iDate-0.5, so every label sits centred under its
                    ' point.
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.CustomLabels.Add(iDate - 1, iDate, sDate)

                Next

            Case 1

                ' DateDiff and DateAdd below take it as the interval.
                iInterval = DateInterval.Day

                ' DateDiff counts whole days between the picker dates, so a From-To gap of 9 days
                ' gives iCount 9 and 10 rows, both ends included.
                iCount = DateDiff(iInterval, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date, ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date)

                For iDate = 0 To iCount

                    ModuleGeneral.FormHistorialDataClass.HistorialTable.Rows.Add()

                    dDate = DateAdd(iInterval, iDate, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date)

                    ' Labels follow the configured date format, but the year is always cut to two
                    ' digits; any format other than the three recognised ones falls back to
                    ' day/month/year.
                    If ModuleGeneral.stconfig.sdateformat = "dd/MM/yyyy" Then
                        sDate = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2)
                    ElseIf ModuleGeneral.stconfig.sdateformat = "MM/dd/yyyy" Then
                        sDate = Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Year, 2)
                    ElseIf ModuleGeneral.stconfig.sdateformat = "yyyy/MM/dd" Then
                        sDate = Right("00" & dDate.Year, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2)
                    Else
                        sDate = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2)
                    End If

                    ' Column 0 holds the slot label; the value columns start at index 1.
                    ModuleGeneral.FormHistorialDataClass.HistorialTable(0, iDate).Value = sDate
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.CustomLabels.Add(iDate - 1, iDate, sDate)

                Next

            Case 2

                iInterval = DateInterval.Day

                iCount = DateDiff(iInterval, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date, ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date)

                ' Weeks are 7-day blocks counted from From. Fix truncates, so a gap of 16 days
                ' gives 2 and rows 0, 1 and 2 start on days 0, 7 and 14; since 7 times iCount
                ' never exceeds the gap, the last block always starts inside the range.
                iCount = Fix(iCount / 7)

                For iDate = 0 To iCount

                    ModuleGeneral.FormHistorialDataClass.HistorialTable.Rows.Add()

                    dDate = DateAdd(iInterval, iDate * 7, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date)


                    If ModuleGeneral.stconfig.sdateformat = "dd/MM/yyyy" Then
                        ' The trailing dash joins the start text to the end text built below.
                        sDate = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2) & "-"
                    ElseIf ModuleGeneral.stconfig.sdateformat = "MM/dd/yyyy" Then
                        sDate = Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Year, 2) & "-"
                    ElseIf ModuleGeneral.stconfig.sdateformat = "yyyy/MM/dd" Then
                        sDate = Right("00" & dDate.Year, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2) & "-"
                    Else
                        sDate = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2) & "-"
                    End If

                    ' A block ends 6 days after its start, clamped to To; in the 16-day example
                    ' the third block runs from day 14 to day 16 instead of day 20.
                    dDate = DateAdd(iInterval, iDate * 7 + 6, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date)

                    If dDate.Date > ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date Then
                        dDate = ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date
                    End If

                    If ModuleGeneral.stconfig.sdateformat = "dd/MM/yyyy" Then
                        sDateTo = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2)
                    ElseIf ModuleGeneral.stconfig.sdateformat = "MM/dd/yyyy" Then
                        sDateTo = Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Year, 2)
                    ElseIf ModuleGeneral.stconfig.sdateformat = "yyyy/MM/dd" Then
                        sDateTo = Right("00" & dDate.Year, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2)
                    Else
                        sDateTo = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2)
                    End If

                    ' The table shows start and end on one line, while the chart label gets a line
                    ' break between them so it stacks in two lines.
                    sDateFull = sDate & sDateTo
                    sDate = sDate & vbCrLf & sDateTo

                    ModuleGeneral.FormHistorialDataClass.HistorialTable(0, iDate).Value = sDateFull
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.CustomLabels.Add(iDate - 1, iDate, sDate)

                Next

            Case 3

                iInterval = DateInterval.Month

                iCount = DateDiff(iInterval, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date, ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date)
                ' A last step starting after To (15 Jan to 10 Mar crosses 2 boundaries, but 15 Mar is past
                ' To) would be an empty row, so it is left out.
                If DateAdd(iInterval, iCount, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date) > ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date Then iCount = iCount - 1

                For iDate = 0 To iCount

                    ModuleGeneral.FormHistorialDataClass.HistorialTable.Rows.Add()

                    ' Month rows step by whole calendar months from From, so a From on the 15th
                    ' gives rows starting on the 15th of each following month.
                    dDate = DateAdd(iInterval, iDate, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date)

                    If ModuleGeneral.stconfig.sdateformat = "dd/MM/yyyy" Then
                        sDate = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2) & "-"
                    ElseIf ModuleGeneral.stconfig.sdateformat = "MM/dd/yyyy" Then
                        sDate = Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Year, 2) & "-"
                    ElseIf ModuleGeneral.stconfig.sdateformat = "yyyy/MM/dd" Then
                        sDate = Right("00" & dDate.Year, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2) & "-"
                    Else
                        sDate = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2) & "-"
                    End If

                    ' A month row ends one day before the next row's start, clamped to To, so the
                    ' last row can be shorter than a month.
                    dDate = DateAdd(DateInterval.Day, -1, DateAdd(iInterval, iDate + 1, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date))

                    If dDate.Date > ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date Then
                        dDate = ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date
                    End If


                    If ModuleGeneral.stconfig.sdateformat = "dd/MM/yyyy" Then
                        sDateTo = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2)
                    ElseIf ModuleGeneral.stconfig.sdateformat = "MM/dd/yyyy" Then
                        sDateTo = Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Year, 2)
                    ElseIf ModuleGeneral.stconfig.sdateformat = "yyyy/MM/dd" Then
                        sDateTo = Right("00" & dDate.Year, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Day, 2)
                    Else
                        sDateTo = Right("00" & dDate.Day, 2) & "/" & Right("00" & dDate.Month, 2) & "/" & Right("00" & dDate.Year, 2)
                    End If

                    sDateFull = sDate & sDateTo
                    sDate = sDate & vbCrLf & sDateTo

                    ModuleGeneral.FormHistorialDataClass.HistorialTable(0, iDate).Value = sDateFull
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.CustomLabels.Add(iDate - 1, iDate, sDate)
                Next

        End Select

        ' With no valid cmbPeriod selection no row is added and iCount stays 0.
        iDateFull = iCount

        ' The axis maximum is the last row index; with Minimum -1 the axis holds iCount+1 slots,
        ' one per row.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.Maximum = iCount

        ' When asked, stores how many points show at once: 23 for hours, otherwise the last row
        ' index capped at 10. AdjustXAxis adds 1, so hours show all 24 slots, 6 day rows (iCount
        ' 5) show all 6, and 16 day rows (iCount 15) show 11 and scroll for the rest.
        If bUpdateAxisX Then
            If ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex <> 0 Then
                If iCount > 10 Then
                    ModuleGeneral.iMaxVisiblePointsChart = 10
                Else
                    ModuleGeneral.iMaxVisiblePointsChart = iCount
                End If
            Else
                ModuleGeneral.iMaxVisiblePointsChart = 23
            End If
        End If

        ' The table and its title are shown even when no row was added.
        ModuleGeneral.FormHistorialDataClass.HistorialTable.Visible = True
        ModuleGeneral.FormHistorialDataClass.lblPeriodTableTitle.Visible = True

        Return iDateFull

    End Function

    ''' <summary>
    ''' Creates one empty chart series per checked measure, in the fixed checkbox order that
    ''' SetValuesIntoTableAndChart also walks, so series index iSerie means the same measure in
    ''' both. Each measure keeps its own colour slot in scharthours_color, whatever else is checked.
    ''' State measures get no series, matching the calls that pass bDrawChart False.
    ''' </summary>
    Private Sub AddChartSeries()

        Dim iSerie As Integer = 0
        Dim chartType As DataVisualization.Charting.SeriesChartType

        ' Starting empty makes the series indexes run from 0 in checkbox order, which the fillers
        ' rely on.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Clear()

        Try

            ' Column 1 of the scharts row picked in cmbChartType holds the chart type; if this
            ' lookup fails, the Catch below leaves the chart with no series.
            chartType = ModuleGeneral.scharts(ModuleGeneral.FormHistorialDataClass.cmbChartType.SelectedIndex, 1)

            'añadiendo los valores de alarmalist
            If ModuleGeneral.FormHistorialDataClass.chkAlarms1.Checked Then

                ' Add creates the series and its Name is replaced with the checkbox caption, which
                ' is the text the legend shows.
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkAlarms1.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                ' Line and spline series get a 1-pixel black shadow and a 2-pixel border; every
                ' other type gets no shadow and a 1-pixel border.
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ' Colour slot 0 belongs to this measure; slots 0 to 12 follow the checkbox order,
                ' not the position among checked boxes.
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(0)
                ' Embossed drawing, with series drawn beside each other rather than stacked on the
                ' same spot, for types that honour these properties.
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                ' The counter moves only for checked boxes, so the next checked measure takes the
                ' next free index.
                iSerie = iSerie + 1
            End If
            If ModuleGeneral.FormHistorialDataClass.chkAlarms2.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkAlarms2.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(1)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If
            If ModuleGeneral.FormHistorialDataClass.chkAlarms3.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkAlarms3.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(2)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If

            If ModuleGeneral.FormHistorialDataClass.chkNearTag.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkNearTag.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(3)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If

            If ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(4)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If
            If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor1.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkOutsCorridor1.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(5)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If
            If ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(6)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If
            If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor2.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkOutsCorridor2.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(7)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If

            If ModuleGeneral.FormHistorialDataClass.chkAntiHammer.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkAntiHammer.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(8)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If

            If ModuleGeneral.FormHistorialDataClass.chkPowerTimes.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkPowerTimes.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(9)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If

            If ModuleGeneral.FormHistorialDataClass.chkTotalAlarms.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkTotalAlarms.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(10)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If
            If ModuleGeneral.FormHistorialDataClass.chkTotalIns.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkTotalIns.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(11)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If
            If ModuleGeneral.FormHistorialDataClass.chkTotalOuts.Checked Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Add(iSerie).Name = ModuleGeneral.FormHistorialDataClass.chkTotalOuts.Text
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderColor = Color.Black
                If chartType = DataVisualization.Charting.SeriesChartType.Line Or chartType = DataVisualization.Charting.SeriesChartType.Spline Then
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 1
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 2
                Else
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowOffset = 0
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ShadowColor = Color.Black
                    ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).BorderWidth = 1
                End If
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Color = ModuleGeneral.scharthours_color(12)
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).CustomProperties = "DrawingStyle=Emboss, DrawSideBySide=True"
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).ChartType = chartType
                iSerie = iSerie + 1
            End If

        Catch ex As Exception

            ' On failure any series already added are dropped, so the chart shows none rather than
            ' a partial set.
            ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Clear()

        End Try

    End Sub

    ''' <summary>
    ''' Sets how many X slots are visible and how the axis labels look, from iMaxVisiblePointsChart
    ''' as stored by SetPeriods. Labels are reset to horizontal and black on every call before the
    ''' rules below may change them.
    ''' </summary>
    Public Sub AdjustXAxis()

        ' One more than the stored count: 23 gives a 24-slot view showing every hour, and 10 gives
        ' 11 slots.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.ScaleView.Size = CInt(ModuleGeneral.iMaxVisiblePointsChart) + 1
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.LabelStyle.Font = ModuleGeneral.FormHistorialDataClass.lblFontTable.Font
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.LabelStyle.Angle = 0
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black

        ' Only periods other than hours with an axis maximum above 10 are considered. Labels turn
        ' vertical when 12 to 60 points are visible, and above 60 they are also made transparent,
        ' leaving only the grid lines.
        If ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.Maximum > 10 And ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex <> 0 Then

            If CInt(ModuleGeneral.iMaxVisiblePointsChart) >= 12 And CInt(ModuleGeneral.iMaxVisiblePointsChart) <= 60 Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.LabelStyle.Angle = 90

            ElseIf CInt(ModuleGeneral.iMaxVisiblePointsChart) > 60 Then

                ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.LabelStyle.Angle = 90
                ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Transparent

            End If

        End If

        ' With AutoScroll the view follows the cursor when it moves past the visible edge.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).CursorX.AutoScroll = True

        ' Pulls the view start back to ViewMinimum whenever it lies beyond it.
        If ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.ScaleView.Position > ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.ScaleView.ViewMinimum Then
            ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.ScaleView.Position = ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.ScaleView.ViewMinimum
        End If

    End Sub

    ''' <summary>
    ''' Adds one value column per checked measure to the period table and the two system grids, then
    ''' creates their rows from the corridor tree and resizes them through UpdateSystemsTables.
    ''' Column order must match the column counters used by SetValuesIntoTableAndChart and by the
    ''' total and hour grid fillers. The period table also gets state columns for the corridors and
    ''' the anti-jammer, the total grid gets none of those, and the hour grid also lacks anti-jammer
    ''' and power-on columns.
    ''' </summary>
    Private Sub AddDataGridColumns()

        Dim sName As String = ""
        ' One template column gives every added column the same centred text, 60-pixel width and
        ' no sorting.
        Dim column As New HistorialTextBoxColumn()
        column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        column.Width = 60
        column.SortMode = DataGridViewColumnSortMode.NotSortable

        If ModuleGeneral.FormHistorialDataClass.chkAlarms1.Checked Then
            ' Headers come from the language grid, row stconfig.ilanguage and a fixed text column;
            ' here text 26 plus a suffix per alarm channel.
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 26).Value) & " Tx"
            ' Each grid gets its own clone, because a DataGridView column can belong to only one
            ' grid at a time.
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms2.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 26).Value) & " Rx1"
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms3.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 26).Value) & " Rx2"
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If

        If ModuleGeneral.FormHistorialDataClass.chkNearTag.Checked Then
            sName = ModuleGeneral.FormHistorialDataClass.chkNearTag.Text
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If

        ' Corridor 1 entries add two table columns: a state column headed text 29, "1" and text
        ' 112, filled with code 34, then the entries column headed with text 27, filled with code
        ' 15. The system grids receive only the entries column.
        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 1 "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 112).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 1 "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 27).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor1.Checked Then
            ' The corridor 1 state column is added only once: here only when the entries box did
            ' not add it already, matching the same test in SetValuesIntoTableAndChart.
            If Not ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Checked Then
                sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 1 "
                sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 112).Value)
                column = column.Clone()
                column.HeaderText = sName
                ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            End If
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 1 "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 28).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 2 "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 112).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 2 "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 27).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        ' Corridor 2 follows the corridor 1 layout, with a shared state column filled with code
        ' 35.
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor2.Checked Then
            If Not ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Checked Then
                sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 2 "
                sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 112).Value)
                column = column.Clone()
                column.HeaderText = sName
                ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            End If
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & " 2 "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 28).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        ' Anti-jammer adds a state column (code 36) and a count column (code 5) to the table, only
        ' the count column to the total grid and nothing to the hour grid.
        If ModuleGeneral.FormHistorialDataClass.chkAntiHammer.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 30).Value) & " "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 112).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            sName = ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 30).Value
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        ' Power-on count goes to the table and the total grid only;
        ' SetValuesIntoDataGridSystemsHour has no step for it.
        If ModuleGeneral.FormHistorialDataClass.chkPowerTimes.Checked Then
            sName = ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 72).Value
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If

        ' Totals of alarms, entries and exits (codes 31, 32 and 33) go to all three grids.
        If ModuleGeneral.FormHistorialDataClass.chkTotalAlarms.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 31).Value) & " "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 74).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalIns.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 31).Value) & " "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 27).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalOuts.Checked Then
            sName = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 31).Value) & " "
            sName = sName & CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 28).Value)
            column = column.Clone()
            column.HeaderText = sName
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Add(DirectCast(column.Clone(), DataGridViewTextBoxColumn))
        End If

        ' Total grid rows mirror TreeViewHistorialCorridors flattened: one row per area node, each
        ' followed by one row per child. Example: area A with two children and area B with one
        ' give rows A, a1, a2, B, b1 at indexes 0 to 4.
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Rows.Clear()
        ' Every measure that adds an hour grid column also adds a total grid column, so no total
        ' columns means an empty hour grid as well; this exit also skips the hour rows and
        ' UpdateSystemsTables.
        If ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.ColumnCount = 0 Then Exit Sub

        For Each treeviewrowarea As TreeNode In ModuleGeneral.FormHistorialDataClass.TreeViewHistorialCorridors.Nodes
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Rows.Add()
            For Each treeviewrow As TreeNode In treeviewrowarea.Nodes
                ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Rows.Add()
            Next
        Next

        ' Same flattened row layout for the hour grid.
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Rows.Clear()
        If ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.ColumnCount = 0 Then Exit Sub

        For Each treeviewrowarea As TreeNode In ModuleGeneral.FormHistorialDataClass.TreeViewHistorialCorridors.Nodes
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Rows.Add()
            For Each treeviewrow As TreeNode In treeviewrowarea.Nodes
                ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Rows.Add()
            Next
        Next

        ' Heights depend on whether all columns fit, so this runs after the columns exist.
        UpdateSystemsTables()

    End Sub

    ''' <summary>
    ''' Sets the heights of the side tree views and grids from fixed base values multiplied by
    ''' iPixelY. A value grid that shows fewer columns than it holds gets 16 more units, and the
    ''' description grid beside it gets the same height so both end level. Example with iPixelY 1:
    ''' 220 when columns overflow, 204 otherwise; the tree views are always 168.
    ''' </summary>
    Public Sub UpdateSystemsTables()

        Dim iMoreHeight As Integer = 4

        ModuleGeneral.FormHistorialDataClass.TreeViewSystemsTotal.Height = (164 + iMoreHeight) * iPixelY
        ModuleGeneral.FormHistorialDataClass.TreeViewSystemsHours.Height = (164 + iMoreHeight) * iPixelY

        ' DisplayedColumnCount(False) counts only fully shown columns, so a partly cut last column
        ' also triggers the taller height.
        If ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.ColumnCount > ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.DisplayedColumnCount(False) Then
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Height = (216 + iMoreHeight) * iPixelY
            ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Height = (216 + iMoreHeight) * iPixelY
        Else
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Height = (200 + iMoreHeight) * iPixelY
            ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Height = (200 + iMoreHeight) * iPixelY
        End If

        If ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.ColumnCount > ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.DisplayedColumnCount(False) Then
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Height = (216 + iMoreHeight) * iPixelY
            ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Height = (216 + iMoreHeight) * iPixelY
        Else
            ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Height = (200 + iMoreHeight) * iPixelY
            ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Height = (200 + iMoreHeight) * iPixelY
        End If

    End Sub

    ''' <summary>
    ''' Empties the table, chart series, X labels and all four side grids, then recreates the fixed
    ''' first columns: the period column of the table and the description column of each side grid.
    ''' SetPeriods writes into table column 0, so this has to run before it.
    ''' </summary>
    Public Sub ClearTableAndChart()

        ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Clear()
        ModuleGeneral.FormHistorialDataClass.HistorialTable.Rows.Clear()

        ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Clear()
        ' Old custom labels must go, because SetPeriods adds a fresh one for each row.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisX.CustomLabels.Clear()

        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Columns.Clear()
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Rows.Clear()
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Columns.Clear()
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Rows.Clear()

        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Columns.Clear()
        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour.Rows.Clear()
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Columns.Clear()
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Rows.Clear()

        If ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex = 0 Then
            ' The period column header is language text 32, 33, 34 or 35 for period kinds 0 to 3;
            ' with no valid selection no column is added.
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(0, ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 32).Value)
        ElseIf ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex = 1 Then
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(0, ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 33).Value)
        ElseIf ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex = 2 Then
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(0, ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 34).Value)
        ElseIf ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex = 3 Then
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns.Add(0, ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 35).Value)
        End If
        ' The period column is left-aligned and 100 wide, wider than the 60-pixel value columns.
        ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ModuleGeneral.FormHistorialDataClass.HistorialTable.Columns(0).Width = 100

        ' Text 186 heads the description column of both side grids.
        Dim sDescription As String = ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 186).Value

        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Columns.Add("0", sDescription)

        ' The description grid spans from its own left edge to the total grid's left edge plus 3,
        ' so it fills the gap up to the value grid and overlaps it slightly; its one column takes
        ' the full width.
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Width = ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Left - ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Left + 3
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Columns(0).Width = ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Width
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable


        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Columns.Add("0", sDescription)

        ' The hour-side description grid is sized from the total grids' positions, so both
        ' description grids get the same width.
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Width = ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal.Left - ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Left + 3
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Columns(0).Width = ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsTotal.Width
        ModuleGeneral.FormHistorialDataClass.DataGridTreeViewSystemsHours.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

    End Sub

    ''' <summary>
    ''' Rebuilds the whole history view in the order the pieces depend on. Nothing happens while
    ''' brefresh_combovalue is set or while pnlVisualization is hidden. Any exception stops the
    ''' remaining steps and is discarded, leaving the view as far as it got. The hour grid is not
    ''' filled by this routine.
    ''' </summary>
    Public Sub Refresh_HistorialData(ByVal bUpdateAxisX As Boolean)

        If brefresh_combovalue Then Exit Sub 'estabamos con un cambio de combo multiple

        If ModuleGeneral.FormHistorialDataClass.pnlVisualization.Visible Then

            Try

                ' Comes first: it adds column 0, which SetPeriods writes into.
                ClearTableAndChart()

                ' Rows must exist before values are written by row index, and the axis maximum and
                ' visible count set here are read later by AdjustXAxis.
                SetPeriods(bUpdateAxisX)

                ShowTitles()

                ' Columns, then series, then values: the fillers address columns and series by
                ' index only.
                AddDataGridColumns()

                AddChartSeries()

                SetValuesIntoTableAndChart()

                SetValuesIntoDataGridSystemsTotal()

            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Fills the period table and chart one measure at a time, in the same checkbox order as
    ''' AddDataGridColumns and AddChartSeries. iColumn starts at 1, after the period column, and
    ''' advances for every table column, state columns included, while iSerie advances only for
    ''' measures that have a series. Example: alarms 1 and corridor 1 entries checked give column 1
    ''' and series 0 for code 6, column 2 for state code 34 with no series, and column 3 and series
    ''' 1 for code 15.
    ''' </summary>
    Public Sub SetValuesIntoTableAndChart()

        Dim iColumn As Integer = 1
        Dim iSerie As Integer = 0

        If ModuleGeneral.FormHistorialDataClass.chkAlarms1.Checked Then
            ' Each call fills one table column; True also adds the chart points to series iSerie.
            SetValuesIntoTableAndChart(iColumn, 6, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms2.Checked Then
            SetValuesIntoTableAndChart(iColumn, 9, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms3.Checked Then
            SetValuesIntoTableAndChart(iColumn, 12, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkNearTag.Checked Then
            SetValuesIntoTableAndChart(iColumn, 27, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Checked Then
            ' The state column passes False and uses the same iSerie as the entries step after it,
            ' so no series index is used up.
            SetValuesIntoTableAndChart(iColumn, 34, iSerie, False)
            iColumn = iColumn + 1
            SetValuesIntoTableAndChart(iColumn, 15, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor1.Checked Then
            ' The corridor 1 state column is written once, by whichever of the two corridor 1
            ' steps runs first.
            If Not ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Checked Then
                SetValuesIntoTableAndChart(iColumn, 34, iSerie, False)
                iColumn = iColumn + 1
            End If
            SetValuesIntoTableAndChart(iColumn, 18, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Checked Then
            SetValuesIntoTableAndChart(iColumn, 35, iSerie, False)
            iColumn = iColumn + 1
            SetValuesIntoTableAndChart(iColumn, 21, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor2.Checked Then
            If Not ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Checked Then
                SetValuesIntoTableAndChart(iColumn, 35, iSerie, False)
                iColumn = iColumn + 1
            End If
            SetValuesIntoTableAndChart(iColumn, 24, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkAntiHammer.Checked Then
            ' Anti-jammer: state column (code 36) first with no chart points, then the count (code
            ' 5) with its series.
            SetValuesIntoTableAndChart(iColumn, 36, iSerie, False)
            iColumn = iColumn + 1
            SetValuesIntoTableAndChart(iColumn, 5, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkPowerTimes.Checked Then
            ' Power-on count: one column and one series.
            SetValuesIntoTableAndChart(iColumn, 4, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkTotalAlarms.Checked Then
            ' Each total takes one column and one series.
            SetValuesIntoTableAndChart(iColumn, 31, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalIns.Checked Then
            SetValuesIntoTableAndChart(iColumn, 32, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalOuts.Checked Then
            SetValuesIntoTableAndChart(iColumn, 33, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        ' Both run after every series is filled, since the Y maximum is taken over all points.
        AdjustXAxis()

        AdjustYAxis()

    End Sub

    ''' <summary>
    ''' Sets the Y maximum from the largest point across all series, rounded up to a multiple of 5.
    ''' Series with no points are skipped, since FindMaxByValue gives Nothing for them. When every
    ''' value is 0 or there are no series, the maximum is left as it was.
    ''' </summary>
    Public Sub AdjustYAxis()

        Dim iSerie As Integer
        Dim dataPoint As DataVisualization.Charting.DataPoint
        Dim iMaxValue As Long = 0

        For iSerie = 0 To ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Count - 1

            dataPoint = ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Points.FindMaxByValue()

            If dataPoint IsNot Nothing AndAlso dataPoint.YValues(0) > iMaxValue Then
                ' The Double Y value is turned into a Long on assignment, rounding any fraction.
                iMaxValue = dataPoint.YValues(0)
            End If

        Next

        Try

            If iMaxValue > 0 Then

                ' CLng rounds half to even, so 12 gives CLng(3.4) = 3 and a maximum of 15, while
                ' 13 gives CLng(3.6) = 4 and a maximum of 20; an exact multiple such as 10 is kept
                ' as it is.
                If iMaxValue Mod 5 <> 0 Then
                    iMaxValue = CLng(iMaxValue / 5 + 1) * 5
                End If

                ' The value is already a multiple of 5 here, so this step leaves it unchanged.
                Dim iUpYAxis As Long = CLng(iMaxValue / 5) * 5
                ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).AxisY.Maximum = iUpYAxis

            End If

            ModuleGeneral.FormHistorialDataClass.HistorialChart.ChartAreas(0).CursorX.AutoScroll = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes the period title to the table label and the chart title, and the heading of the
    ''' totals. The hour period names the single day in pickerListDay; other periods show From - To
    ''' in stconfig.sdateformat. The totals heading always shows From - To, because
    ''' SetValuesIntoDataGridSystemsTotal always sums that range, whatever the period kind.
    ''' </summary>
    Public Sub ShowTitles()

        Dim sTitle As String = ""

        Select Case ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex

            Case 0 'horas
                sTitle = sTitle & ModuleGeneral.FormHistorialDataClass.pickerListDay.Value.Date.ToString(stconfig.sdateformat)
            Case 1, 2, 3 'Dias, semana  o mes
                sTitle = sTitle & ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date.ToString(stconfig.sdateformat) & " - " & ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date.ToString(stconfig.sdateformat)

        End Select

        ' Language text 22 prefixes both titles, so the label and the chart show identical text.
        ModuleGeneral.FormHistorialDataClass.lblPeriodTableTitle.Text = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 22).Value) & ": " & sTitle
        ' Titles(0) exists only once SetChartProperties has run.
        ModuleGeneral.FormHistorialDataClass.HistorialChart.Titles(0).Text = CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 22).Value) & ": " & sTitle

        sTitle = ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date.ToString(stconfig.sdateformat) & " - " & ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date.ToString(stconfig.sdateformat)

        ' Language text 192 in upper case heads the totals.
        ModuleGeneral.FormHistorialDataClass.lblTotalData.Text = UCase(CStr(ModuleGeneral.FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 192).Value)) & ": " & sTitle
    End Sub

    ''' <summary>
    ''' Fills table column iColumn, row by row, with the sum of measure iSerieName over all checked
    ''' systems and, when bDrawChart is set, adds one point per row to series iSerie. For each row
    ''' it rebuilds the same date and hour range SetPeriods used for that row's label. A row where
    ''' no checked system had data shows an empty cell but still plots 0.
    ''' </summary>
    Public Sub SetValuesIntoTableAndChart(ByVal iColumn As Integer, ByVal iSerieName As Integer, ByVal iSerie As Integer, ByVal bDrawChart As Boolean)

        Dim dateFrom As Date
        Dim dateTo As Date
        Dim iHourFrom As Integer
        Dim iHourTo As Integer
        Dim MachineOnSystem As MachinesOnSystem_type
        Dim iHour As Integer
        Dim iHourSerie As Integer
        Dim ValueText As String = ""
        Dim ValueTextOnserie As String = ""
        ' Unsigned 64-bit sums; each system's text result is turned into a number with Val.
        Dim Value As ULong = 0
        Dim ValueOnserie As ULong = 0
        Dim ValueCombined As ULong = 0
        Dim iSerieObject As Integer
        Dim trvArea As TreeNode
        Dim trvRow As TreeNode

        iHourFrom = 0
        iHourTo = 0
        Value = 0
        iSerieObject = 0
        ValueOnserie = 0

        iHourSerie = ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Count - 1

        ' The row index doubles as the slot number: an hour, a day offset, a 7-day block or a
        ' month step from pickerListFrom, as chosen by cmbPeriod.
        For iHour = 0 To ModuleGeneral.FormHistorialDataClass.HistorialTable.Rows.Count - 1

            Select Case ModuleGeneral.FormHistorialDataClass.cmbPeriod.SelectedIndex

                Case 0 'Dia

                    ' Hour rows read a single hour of the day in pickerListDay, so row 5 reads
                    ' hour 5 only.
                    dateFrom = ModuleGeneral.FormHistorialDataClass.pickerListDay.Value.Date
                    dateTo = dateFrom
                    iHourFrom = iHour
                    iHourTo = iHour

                Case 1 'Semana

                    ' Index 1 rows cover one whole day each, counted from From, all 24 hours.
                    dateFrom = DateAdd(DateInterval.Day, iHour, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date) 'dia
                    dateTo = dateFrom
                    iHourFrom = 0
                    iHourTo = 23

                Case 2 'Mes

                    ' Index 2 rows cover days 7*row to 7*row+6 after From, clamped to To, exactly
                    ' as SetPeriods labels them.
                    dateFrom = DateAdd(DateInterval.Day, iHour * 7, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date) 'dia
                    dateTo = DateAdd(DateInterval.Day, iHour * 7 + 6, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date)

                    If dateTo.Date > ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date Then
                        dateTo = ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date
                    End If

                    iHourFrom = 0
                    iHourTo = 23


                Case 3 'Dia anual


                    ' Index 3 rows run from From plus row months up to one day before the next
                    ' month step, clamped to To.
                    dateFrom = DateAdd(DateInterval.Month, iHour, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date)


                    dateTo = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, iHour + 1, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date))

                    If dateTo.Date > ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date Then
                        dateTo = ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date
                    End If

                    iHourFrom = 0
                    iHourTo = 23

            End Select

            ' Reset per row so each cell holds only its own slot's sum.
            Value = 0

            'sumando todas los tags 
            ValueTextOnserie = ""
            ' Only child nodes are read; area nodes group systems and are not summed themselves,
            ' and unchecked systems are left out.
            For Each trvArea In ModuleGeneral.FormHistorialDataClass.TreeViewHistorialCorridors.Nodes
                For Each trvRow In trvArea.Nodes

                    If trvRow.Checked Then

                        Dim sDescription As String = ""
                        Dim sSerial As String = ""
                        Dim sID As String = ""
                        ' Splits the node text into description, serial and ID; the serial is the
                        ' key passed to GetAlarmListValue.
                        ModuleGeneral.GetSystemSerialIDFromNode(trvRow.Text, sDescription, sSerial, sID)

                        MachineOnSystem = ModuleGeneral.MachinesOnSystem(sSerial)

                        ValueText = GetAlarmListValue(sSerial, dateFrom, dateTo, iHourFrom, iHourTo, iSerieName)
                        ' Val reads "" as 0, so a system without data adds nothing to the sum.
                        ValueOnserie = Val(ValueText)
                        Value = Value + ValueOnserie
                        ' The texts are joined only to learn whether any system had data: the
                        ' result stays empty only when every one returned "".
                        ValueTextOnserie = ValueTextOnserie & ValueText

                    End If

                Next
            Next

            ' Empty means no checked system had a counted hour, so the cell is left blank instead
            ' of showing 0.
            If ValueTextOnserie = "" Then
                ModuleGeneral.FormHistorialDataClass.HistorialTable(iColumn, iHour).Value = ""
            Else
                'la añadir valores
                ModuleGeneral.FormHistorialDataClass.HistorialTable(iColumn, iHour).Value = CStr(Value)
            End If

            If bDrawChart Then

                'y la añadimos a la grafica
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Points.AddY(Val(Value))
                ' AddY appends one point per row, so point index iHour matches the row only while
                ' the series started empty, as AddChartSeries leaves it. The point is then moved
                ' to X = iHour-0.5, the middle of the label that spans iHour-1 to iHour.
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Points(iHour).SetValueXY(CSng(iHour - 0.5), Value)
                ' The tooltip shows the summed value of the row.
                ModuleGeneral.FormHistorialDataClass.HistorialChart.Series(iSerie).Points(iHour).ToolTip = Value

            End If


        Next

    End Sub

    ''' <summary>
    ''' Reads one measure for one system straight from its AlarmHour record, with no date or hour
    ''' range. Totals 31 to 33 add their fields as integers. Codes with no case here, including 4, 5
    ''' and 34 to 36, give 0.
    ''' </summary>
    Public Function GetHourAlarmListValue(ByVal sSerie As String, ByVal iSerieName As Integer) As Integer

        Dim ValueText As Integer = 0
        Dim MachineOnSystem As MachinesOnSystem_type = ModuleGeneral.MachinesOnSystem(sSerie)

        Select Case iSerieName
            Case 6
                ValueText = MachineOnSystem.AlarmHour.sFillAlarmas1
            Case 9
                ValueText = MachineOnSystem.AlarmHour.sFillAlarmas2
            Case 12
                ValueText = MachineOnSystem.AlarmHour.sFillAlarmas3
            Case 27
                ValueText = MachineOnSystem.AlarmHour.sFillAlarmasNearTag
            Case 15
                ValueText = MachineOnSystem.AlarmHour.sFillEntradas1
            Case 18
                ValueText = MachineOnSystem.AlarmHour.sFillSalidas1
            Case 21
                ValueText = MachineOnSystem.AlarmHour.sFillEntradas2
            Case 24
                ValueText = MachineOnSystem.AlarmHour.sFillSalidas2
            Case 31
                ' Each field goes through CInt before adding, so the result is a numeric sum.
                ValueText = CInt(MachineOnSystem.AlarmHour.sFillAlarmas1) + CInt(MachineOnSystem.AlarmHour.sFillAlarmas2) + CInt(MachineOnSystem.AlarmHour.sFillAlarmas3)
            Case 32
                ValueText = CInt(MachineOnSystem.AlarmHour.sFillEntradas1) + CInt(MachineOnSystem.AlarmHour.sFillEntradas2)
            Case 33
                ValueText = CInt(MachineOnSystem.AlarmHour.sFillSalidas1) + CInt(MachineOnSystem.AlarmHour.sFillSalidas2)

        End Select

        Return ValueText

    End Function

    ''' <summary>
    ''' Fills the total grid column by column in checkbox order. This grid has no state columns, so
    ''' each checked measure takes exactly one column; iColumn starts at 1 and the column filler
    ''' subtracts 1, since the total grid has no period column.
    ''' </summary>
    Public Sub SetValuesIntoDataGridSystemsTotal()

        Dim iColumn As Integer = 1
        Dim iSerie As Integer = 0

        If ModuleGeneral.FormHistorialDataClass.chkAlarms1.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 6)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms2.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 9)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms3.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 12)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkNearTag.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 27)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Checked Then
            ' Corridor entries and exits fill one column each here; state codes 34 and 35 are
            ' never written to this grid.
            SetValuesIntoDataGridSystemsTotal(iColumn, 15)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor1.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 18)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 21)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor2.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 24)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkAntiHammer.Checked Then
            ' Anti-jammer uses its count code 5 for the single column it has in this grid.
            SetValuesIntoDataGridSystemsTotal(iColumn, 5)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkPowerTimes.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 4)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkTotalAlarms.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 31)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalIns.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 32)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalOuts.Checked Then
            SetValuesIntoDataGridSystemsTotal(iColumn, 33)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

    End Sub

    ''' <summary>
    ''' Writes one total grid column: each checked system gets its sum of the measure from From to
    ''' To over all 24 hours, and each checked area row gets the sum of its checked children. Row
    ''' indexes come from numbering the TreeViewSystemsTotal nodes flat, area then its children,
    ''' which must match the row layout built from TreeViewHistorialCorridors in AddDataGridColumns.
    ''' </summary>
    Public Sub SetValuesIntoDataGridSystemsTotal(ByVal iColumn As Integer, ByVal iSerieName As Integer)

        Dim MachineOnSystem As MachinesOnSystem_type
        Dim iRowTag As Integer = 0
        Dim Value As ULong
        Dim ValueOnserie As ULong
        Dim row As TreeNode
        Dim rowHour As TreeNode
        Dim sDescription As String
        Dim sSerial As String
        Dim sID As String

        For Each row In ModuleGeneral.FormHistorialDataClass.TreeViewSystemsTotal.Nodes

            ' Tags are renumbered on every call with the same result, as the tree is walked in the
            ' same order: area A gets 0, its children 1 and 2, the next area 3.
            row.Tag = iRowTag
            iRowTag = iRowTag + 1
            Value = 0

            For Each rowHour In row.Nodes

                rowHour.Tag = iRowTag
                iRowTag = iRowTag + 1

                If rowHour.Checked Then

                    sDescription = ""
                    sSerial = ""
                    sID = ""
                    GetSystemSerialIDFromNode(rowHour.Text, sDescription, sSerial, sID)

                    MachineOnSystem = ModuleGeneral.MachinesOnSystem(sSerial)

                    ' An empty result (no data) becomes 0 through Val, so checked systems without
                    ' data show 0 here, unlike the blank cells of the period table.
                    ValueOnserie = Val(GetAlarmListValue(sSerial, ModuleGeneral.FormHistorialDataClass.pickerListFrom.Value.Date, ModuleGeneral.FormHistorialDataClass.pickerListTo.Value.Date, 0, 23, iSerieName))

                    Value = Value + ValueOnserie
                    ' Cells of unchecked systems are not touched and stay as they were, blank
                    ' after AddDataGridColumns recreated the rows.
                    ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal(iColumn - 1, rowHour.Tag).Value = CStr(ValueOnserie)
                End If
            Next

            ' The area row is written only when the area node itself is checked; its sum still
            ' counts only checked children.
            If row.Checked Then
                ModuleGeneral.FormHistorialDataClass.DataGridSystemsTotal(iColumn - 1, row.Tag).Value = CStr(Value)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Fills the hour grid in checkbox order from each system's AlarmHour record. Anti-jammer and
    ''' power-on have no step here, matching the hour grid having no columns for them.
    ''' Refresh_HistorialData does not call this, so it has to be called separately once the grid's
    ''' columns and rows exist.
    ''' </summary>
    Public Sub SetValuesIntoDataGridSystemsHour()

        Dim iColumn As Integer = 1
        Dim iSerie As Integer = 0

        If ModuleGeneral.FormHistorialDataClass.chkAlarms1.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 6, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms2.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 9, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkAlarms3.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 12, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkNearTag.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 27, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor1.Checked Then
            ' Corridor measures fill one column each here, with no state columns, as in the total
            ' grid.
            SetValuesIntoDataGridSystemsHour(iColumn, 15, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor1.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 18, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkInsCorridor2.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 21, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkOutsCorridor2.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 24, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

        If ModuleGeneral.FormHistorialDataClass.chkTotalAlarms.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 31, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalIns.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 32, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If
        If ModuleGeneral.FormHistorialDataClass.chkTotalOuts.Checked Then
            SetValuesIntoDataGridSystemsHour(iColumn, 33, iSerie, True)
            iColumn = iColumn + 1
            iSerie = iSerie + 1
        End If

    End Sub

    ''' <summary>
    ''' Writes one hour grid column from GetHourAlarmListValue, with tags numbered flat over
    ''' TreeViewSystemsHours in the same way as the total grid. Checked systems get their own value
    ''' and checked areas the sum of their checked systems.
    ''' </summary>
    Public Sub SetValuesIntoDataGridSystemsHour(ByVal iColumn As Integer, ByVal iSerieName As Integer, ByVal iSerie As Integer, ByVal bDrawChart As Boolean)

        ' Showing the period table here does not depend on the measure being written.
        If Not ModuleGeneral.FormHistorialDataClass.HistorialTable.Visible Then
            ModuleGeneral.FormHistorialDataClass.HistorialTable.Visible = True
        End If

        Dim iHour As Integer
        Dim MachineOnSystem As MachinesOnSystem_type
        Dim iHourSerie As Integer
        Dim ValueText As String = ""
        Dim ValueTextOnserie As String = ""
        Dim Value As ULong = 0
        Dim ValueOnserie As ULong = 0
        Dim ValueCombined As ULong = 0
        Dim iSerieObject As Integer

        iHour = 0
        iHourSerie = 0
        Value = 0
        iSerieObject = 0
        ValueOnserie = 0
        iSerieObject = ModuleGeneral.FormHistorialDataClass.HistorialChart.Series.Count - 1

        Dim row As TreeNode
        Dim rowHour As TreeNode
        Dim sDescription, sSerial, sID As String

        iHourSerie = 0

        For Each row In ModuleGeneral.FormHistorialDataClass.TreeViewSystemsHours.Nodes

            row.Tag = iHourSerie
            iHourSerie = iHourSerie + 1
            Value = 0

            For Each rowHour In row.Nodes
                rowHour.Tag = iHourSerie
                iHourSerie = iHourSerie + 1

                If rowHour.Checked Then

                    sDescription = ""
                    sSerial = ""
                    sID = ""
                    GetSystemSerialIDFromNode(rowHour.Text, sDescription, sSerial, sID)

                    MachineOnSystem = ModuleGeneral.MachinesOnSystem(sSerial)
                    ' GetHourAlarmListValue returns an Integer; Val of its text form gives back
                    ' the same number.
                    ValueOnserie = Val(GetHourAlarmListValue(sSerial, iSerieName))
                    Value = Value + ValueOnserie

                    ' A failing write to a system's cell, such as a tag beyond the grid's last
                    ' row, is ignored so the remaining systems still get filled.
                    Try
                        ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour(iColumn - 1, rowHour.Tag).Value = CStr(ValueOnserie)
                    Catch ex As Exception

                    End Try

                End If

            Next

            ' Checked areas get the sum of their checked systems, as in the total grid.
            If row.Checked Then
                ModuleGeneral.FormHistorialDataClass.DataGridSystemsHour(iColumn - 1, row.Tag).Value = CStr(Value)
            End If

        Next

    End Sub

End Module
