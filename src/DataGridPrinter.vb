''' <summary>
''' Prints a grid (the history table: its headers on each page, then its rows, as many pages as they need) or a chart
''' (on one page) through its PrintDocument, under the title chosen in FormPrint.
''' </summary>
Public Class DataGridPrinter

    ''' <summary>
    ''' Only one of oGrid and oChart is set, by whichever constructor was used; the other stays
    ''' Nothing, and PrintPage tests oChart to choose between the two layouts.
    ''' </summary>
    Private ReadOnly oGrid As DataGridView
    Private ReadOnly oChart As DataVisualization.Charting.Chart
    ''' <summary>
    ''' Index of the next grid row to print. It carries over from one PrintPage call to the next, so
    ''' each page continues where the last one stopped.
    ''' </summary>
    Private iRow As Integer
    Private WithEvents oDocument As New Printing.PrintDocument

    Public Sub New(ByVal grid As DataGridView)
        oGrid = grid
    End Sub

    Public Sub New(ByVal chart As DataVisualization.Charting.Chart)
        oChart = chart
    End Sub

    Public ReadOnly Property PrintDocument As Printing.PrintDocument
        Get
            Return oDocument
        End Get
    End Property

    Private Sub oDocument_BeginPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles oDocument.BeginPrint
        ' The same document can be printed more than once, for example a preview and then a print,
        ' so each run starts again at row 0.
        iRow = 0
    End Sub

    Private Sub oDocument_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles oDocument.PrintPage

        Dim rect As Rectangle = e.MarginBounds
        Dim iTop As Integer = rect.Top

        ' The title is measured with wrapping at the margin width, so a title of several lines
        ' pushes everything below it down by its full height plus 10.
        If FormPrint.bTitle And FormPrint.Title <> "" Then
            Using fTitle As New Font("Arial", 10, FontStyle.Bold)
                Dim sz As SizeF = e.Graphics.MeasureString(FormPrint.Title, fTitle, rect.Width)
                e.Graphics.DrawString(FormPrint.Title, fTitle, Brushes.Black, New RectangleF(rect.Left, iTop, rect.Width, sz.Height))
                iTop += CInt(sz.Height) + 10
            End Using
        End If

        If oChart IsNot Nothing Then
            ' The chart keeps its proportions inside the rest of the page.
            Dim dScale As Double = Math.Min(rect.Width / oChart.Width, (rect.Bottom - iTop) / oChart.Height)
            ' For example, an 800 by 600 area and a 400 by 500 chart give Min(2, 1.2) = 1.2, so
            ' the chart is drawn at 480 by 600.
            oChart.Printing.PrintPaint(e.Graphics, New Rectangle(rect.Left, iTop, CInt(oChart.Width * dScale), CInt(oChart.Height * dScale)))
            e.HasMorePages = False
            Exit Sub
        End If

        ' Column widths follow the grid's, shrunk together when the page is narrower.
        Dim iTotal As Integer = 0
        For Each column As DataGridViewColumn In oGrid.Columns
            iTotal += column.Width
        Next
        ' For example, columns totalling 1000 on an 800-wide page give 0.8, so a 100-wide column
        ' prints 80 wide. Narrower grids keep their widths.
        Dim dScaleX As Double = If(iTotal > rect.Width, rect.Width / iTotal, 1)
        Dim fCell As Font = oGrid.Font
        Dim iHeight As Integer = fCell.Height + 6

        Using sf As New StringFormat()
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            sf.Trimming = StringTrimming.EllipsisCharacter

            ' Headers are twice the row height and are drawn on every page before its rows.
            Dim iHeader As Integer = iHeight * 2
            Dim iLeft As Integer = rect.Left
            For Each column As DataGridViewColumn In oGrid.Columns
                Dim cellRect As New Rectangle(iLeft, iTop, CInt(column.Width * dScaleX), iHeader)
                e.Graphics.FillRectangle(Brushes.WhiteSmoke, cellRect)
                e.Graphics.DrawRectangle(Pens.Black, cellRect)
                e.Graphics.DrawString(column.HeaderText, fCell, Brushes.Black, cellRect, sf)
                iLeft += cellRect.Width
            Next
            iTop += iHeader

            ' A row is drawn only if its whole height fits above the bottom margin. Otherwise it
            ' is left for the next page.
            While iRow < oGrid.Rows.Count AndAlso iTop + iHeight <= rect.Bottom
                iLeft = rect.Left
                For Each column As DataGridViewColumn In oGrid.Columns
                    Dim cellRect As New Rectangle(iLeft, iTop, CInt(column.Width * dScaleX), iHeight)
                    e.Graphics.DrawRectangle(Pens.Black, cellRect)
                    e.Graphics.DrawString(CStr(oGrid(column.Index, iRow).Value), fCell, Brushes.Black, cellRect, sf)
                    iLeft += cellRect.Width
                Next
                iTop += iHeight
                iRow += 1
            End While
        End Using

        ' While rows remain, another page is requested, and PrintPage resumes from iRow.
        e.HasMorePages = iRow < oGrid.Rows.Count

    End Sub

End Class
