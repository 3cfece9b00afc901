Partial Module ModuleGeneral

    ' The history window (per-hour history of the checked systems), and what only it uses.
    Public FormHistorialDataClass As FormHistorialData

    ' Chart types offered by FormHistorialData.cmbChartType, in its item order: caption (0) and series type (1).
    Public scharts(,) As Object = {{"Columns", DataVisualization.Charting.SeriesChartType.Column},
                                   {"Lines", DataVisualization.Charting.SeriesChartType.Line},
                                   {"Curves", DataVisualization.Charting.SeriesChartType.Spline}}

    ' Colour of each measure's series: 0 alarms 1, 1 alarms 2, 2 alarms 3, 3 near tag, 4 ins 1, 5 outs 1, 6 ins 2,
    ' 7 outs 2, 8 jammer, 9 power-on, 10 total alarms, 11 total ins, 12 total outs.
    Public scharthours_color() As Color = {Color.Red, Color.OrangeRed, Color.DarkOrange, Color.Gold, Color.LimeGreen,
                                           Color.SteelBlue, Color.SeaGreen, Color.RoyalBlue, Color.Purple, Color.Gray,
                                           Color.DarkRed, Color.DarkGreen, Color.Navy}

    ' Number of periods in view on the history chart (zoom); SetPeriods resets it.
    Public iMaxVisiblePointsChart As Single = 10

    ''' <summary>
    ''' Opens the history window (main window's menu): a new window with its table and chart set up, its period and
    ''' chart-type lists filled (first item chosen) and every measure ticked. An open one is brought to the front.
    ''' </summary>
    Public Sub ShowHistorialData()

        If FormHistorialDataClass IsNot Nothing AndAlso Not FormHistorialDataClass.IsDisposed AndAlso FormHistorialDataClass.Visible Then
            FormHistorialDataClass.Activate()
            Exit Sub
        End If

        FormHistorialDataClass = New FormHistorialData
        SetTableProperties()
        SetChartProperties()

        With FormHistorialDataClass
            ' Periods in the order SetPeriods reads them: hours, days, weeks, months.
            For iText As Integer = 32 To 35
                .cmbPeriod.Items.Add(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, iText).Value)
            Next
            For i As Integer = 0 To scharts.GetUpperBound(0)
                .cmbChartType.Items.Add(scharts(i, 0))
            Next
            .cmbPeriod.SelectedIndex = 1
            .cmbChartType.SelectedIndex = 0
            .chkAll.Checked = True
            .Show()
        End With

    End Sub

    ''' <summary>
    ''' Asks for a file: iMode 1 a file to write (save dialog), otherwise one to read (open dialog); iFilter the kind
    ''' (0 text files); sFileName the name offered. Returns its path, or "" when the user cancels.
    ''' </summary>
    Public Function GetSelectedNameFile(ByVal iMode As Integer, ByVal iFilter As Integer, ByVal sFileName As String) As String

        Dim sFilters() As String = {"Text files (*.txt)|*.txt|All files (*.*)|*.*"}
        Dim dlgFile As FileDialog

        If iMode = 1 Then
            dlgFile = New SaveFileDialog
        Else
            dlgFile = New OpenFileDialog
        End If
        Using dlgFile
            dlgFile.Filter = sFilters(iFilter)
            dlgFile.FileName = sFileName
            If dlgFile.ShowDialog() = DialogResult.OK Then
                Return dlgFile.FileName
            End If
        End Using
        Return ""

    End Function

    ''' <summary>
    ''' Writes the history table to sFile as text: its title line, then the column headers and each row, the cells
    ''' separated by tabs.
    ''' </summary>
    Public Sub SaveDataGridHistorialIntoTextFile(ByVal sFile As String)

        Dim sText As New System.Text.StringBuilder
        Dim sCells As New List(Of String)

        With FormHistorialDataClass.HistorialTable
            sText.Append(FormHistorialDataClass.lblPeriodTableTitle.Text & vbCrLf)
            For Each column As DataGridViewColumn In .Columns
                sCells.Add(column.HeaderText)
            Next
            sText.Append(String.Join(vbTab, sCells) & vbCrLf)
            For Each row As DataGridViewRow In .Rows
                sCells.Clear()
                For Each cell As DataGridViewCell In row.Cells
                    sCells.Add(CStr(cell.Value))
                Next
                sText.Append(String.Join(vbTab, sCells) & vbCrLf)
            Next
        End With

        IO.File.WriteAllText(sFile, sText.ToString())

    End Sub

End Module

''' <summary>
''' Text column of the history grids (AddDataGridColumns). Its copies get their own header cell: Mono's
''' DataGridViewColumn.Clone shares it, which gave every column the header text of the last one.
''' </summary>
Public Class HistorialTextBoxColumn
    Inherits DataGridViewTextBoxColumn

    Public Overrides Function Clone() As Object
        Dim column As HistorialTextBoxColumn = CType(MyBase.Clone(), HistorialTextBoxColumn)
        column.HeaderCell = CType(HeaderCell.Clone(), DataGridViewColumnHeaderCell)
        Return column
    End Function

End Class
