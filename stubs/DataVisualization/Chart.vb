' STAND-IN (not the program): a small replacement of the framework's System.Windows.Forms.DataVisualization, whose
' Mono build is not implemented (ChartAreas.Add throws NotImplementedException). Same namespace, and only the types
' and members that the history window (FormHistorialData*, ModuleVisualization) and DataGridPrinter use: the Chart
' control holds its chart areas, series, points, axes, titles and legends, and paints them plainly: title on top,
' legend on the right, one area with its axes, grid, custom labels, and each series as bars (Column) or lines
' (Line, Spline), over the part of the X axis in view (ScaleView).

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            ChartAreas = New ChartAreaCollection(Me)
            Series = New SeriesCollection(Me)
            Titles = New TitleCollection(Me)
            Legends = New LegendCollection(Me)
            Printing = New PrintingManager(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Titles As TitleCollection
        Public ReadOnly Property Legends As LegendCollection
        Public ReadOnly Property BorderSkin As New BorderSkin()
        Public ReadOnly Property Printing As PrintingManager
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.Solid

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            PaintChart(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>Paints the whole chart into rect of g (the screen, or a printed page).</summary>
        Friend Sub PaintChart(ByVal g As Graphics, ByVal rect As Rectangle)
            Dim oFont As Font = Me.Font
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, rect)
            End Using
            ' Every skin style other than None gives the same plain 5-pixel frame in
            ' BorderSkin.BackColor here. The library instead draws each style (Emboss, FrameThin1
            ' and the others) with its own look.
            If BorderSkin.SkinStyle <> BorderSkinStyle.None Then
                Using p As New Pen(BorderSkin.BackColor, 5)
                    g.DrawRectangle(p, rect.X + 2, rect.Y + 2, rect.Width - 5, rect.Height - 5)
                End Using
                rect.Inflate(-6, -6)
            End If
            If Not BorderlineColor.IsEmpty Then
                Using p As New Pen(BorderlineColor)
                    g.DrawRectangle(p, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
                End Using
            End If
            rect.Inflate(-4, -4)

            ' Title on top.
            If Titles.Count > 0 AndAlso Titles(0).Text <> "" Then
                ' Only the first title is painted here, while the library paints every title in
                ' the collection.
                Dim t As Title = Titles(0)
                Dim tFont As Font = If(t.Font, oFont)
                Dim sz As SizeF = g.MeasureString(t.Text, tFont, rect.Width)
                Dim tRect As New Rectangle(rect.X + CInt((rect.Width - sz.Width) / 2) - 4, rect.Y, CInt(sz.Width) + 8, CInt(sz.Height) + 4)
                If Not t.BackColor.IsEmpty Then
                    Using b As New SolidBrush(t.BackColor)
                        g.FillRectangle(b, tRect)
                    End Using
                End If
                If t.BorderWidth > 0 AndAlso Not t.BorderColor.IsEmpty Then
                    Using p As New Pen(t.BorderColor, t.BorderWidth)
                        g.DrawRectangle(p, tRect)
                    End Using
                End If
                Using b As New SolidBrush(t.ForeColor), sf As New StringFormat()
                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Center
                    g.DrawString(t.Text, tFont, b, tRect, sf)
                End Using
                rect = New Rectangle(rect.X, tRect.Bottom + 4, rect.Width, rect.Bottom - tRect.Bottom - 4)
            End If

            ' Legend on the right: a colour box and the name of each series.
            If Legends.Count > 0 AndAlso Series.Count > 0 Then
                ' Only Legends(0) is used, and it always lists every series. In the library each
                ' legend is painted, and a series can pick its legend or stay out of it.
                Dim iWidth As Integer = 0
                For Each s As Series In Series
                    iWidth = Math.Max(iWidth, CInt(g.MeasureString(s.Name, oFont).Width))
                Next
                Dim iLine As Integer = oFont.Height + 2
                Dim lRect As New Rectangle(rect.Right - iWidth - 24, rect.Y, iWidth + 24, iLine * Series.Count + 6)
                If Not Legends(0).BackColor.IsEmpty AndAlso Legends(0).BackColor.A > 0 Then
                    Using b As New SolidBrush(Legends(0).BackColor)
                        g.FillRectangle(b, lRect)
                    End Using
                End If
                For i As Integer = 0 To Series.Count - 1
                    Dim y As Integer = lRect.Y + 3 + i * iLine
                    Using b As New SolidBrush(SeriesColor(Series(i)))
                        g.FillRectangle(b, lRect.X + 4, y + 2, 12, iLine - 6)
                    End Using
                    Using b As New SolidBrush(ForeColor)
                        g.DrawString(Series(i).Name, oFont, b, lRect.X + 20, y)
                    End Using
                Next
                rect.Width -= lRect.Width + 6
            End If

            ' Only the first chart area is painted, while the library lays out and paints every
            ' area in the collection.
            If ChartAreas.Count > 0 Then PaintArea(g, rect, ChartAreas(0), oFont)
        End Sub

        Private Function SeriesColor(ByVal s As Series) As Color
            ' Every series without a colour gets the same SteelBlue here, unlike the library,
            ' which gives each such series its own colour from the chart's palette.
            Return If(s.Color.IsEmpty, Color.SteelBlue, s.Color)
        End Function

        Private Sub PaintArea(ByVal g As Graphics, ByVal rect As Rectangle, ByVal area As ChartArea, ByVal oFont As Font)
            Dim xStart As Double = 0, xEnd As Double = 0, yLow As Double = 0, yHigh As Double = 0
            area.AxisX.GetView(xStart, xEnd)
            area.AxisY.GetRange(yLow, yHigh)
            Dim lFont As Font = If(area.AxisX.LabelStyle.Font, oFont)
            Dim bUpright As Boolean = area.AxisX.LabelStyle.Angle <> 0

            ' Room for the X labels below (their longest text when upright, their lines across) and the Y values left.
            Dim iBelow As Integer = lFont.Height + 6
            For Each l As CustomLabel In area.AxisX.CustomLabels
                Dim sz As SizeF = g.MeasureString(l.Text, lFont)
                iBelow = Math.Max(iBelow, CInt(If(bUpright, sz.Width, sz.Height)) + 6)
            Next
            Dim iLeft As Integer = CInt(g.MeasureString(CStr(Math.Round(yHigh)), oFont).Width) + 8
            Dim plot As New Rectangle(rect.X + iLeft, rect.Y + 4, rect.Width - iLeft - 4, rect.Height - iBelow - 8)
            If plot.Width < 10 OrElse plot.Height < 10 Then Exit Sub

            Using b As New SolidBrush(area.BackColor)
                g.FillRectangle(b, plot)
            End Using

            Dim fx As Func(Of Double, Single) = Function(x) CSng(plot.X + (x - xStart) / (xEnd - xStart) * plot.Width)
            Dim fy As Func(Of Double, Single) = Function(y) CSng(plot.Bottom - (y - yLow) / (yHigh - yLow) * plot.Height)

            ' Y grid and values: five steps.
            Using p As New Pen(area.AxisY.MajorGrid.LineColor), b As New SolidBrush(ForeColor), sf As New StringFormat()
                p.DashStyle = If(area.AxisY.MajorGrid.LineDashStyle = ChartDashStyle.Dot, DashStyle.Dot, DashStyle.Solid)
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Center
                ' The Y grid always has five even steps here, while the library places grid lines
                ' at the axis Interval or at an interval it works out itself.
                For i As Integer = 0 To 5
                    Dim v As Double = yLow + (yHigh - yLow) * i / 5
                    Dim y As Single = fy(v)
                    If i > 0 Then g.DrawLine(p, plot.X, y, plot.Right, y)
                    g.DrawString(CStr(Math.Round(v, 1)), oFont, b, New RectangleF(rect.X, y - oFont.Height, iLeft - 4, oFont.Height * 2), sf)
                Next
            End Using

            ' X grid at each interval, and the custom labels under their span.
            Dim dInterval As Double = If(area.AxisX.Interval > 0, area.AxisX.Interval, 1)
            Using p As New Pen(area.AxisX.MajorGrid.LineColor)
                p.DashStyle = If(area.AxisX.MajorGrid.LineDashStyle = ChartDashStyle.Dot, DashStyle.Dot, DashStyle.Solid)
                Dim x As Double = Math.Ceiling(xStart / dInterval) * dInterval
                While x <= xEnd AndAlso dInterval > 0
                    g.DrawLine(p, fx(x), plot.Y, fx(x), plot.Bottom + If(area.AxisX.MajorTickMark.Enabled, 4, 0))
                    x += dInterval
                End While
            End Using
            ' Only custom labels are drawn, so an X axis without them shows no labels here. The
            ' library then shows its own value labels.
            If area.AxisX.LabelStyle.ForeColor.A > 0 Then
                Using b As New SolidBrush(area.AxisX.LabelStyle.ForeColor), sf As New StringFormat()
                    sf.Alignment = StringAlignment.Center
                    If bUpright Then sf.FormatFlags = StringFormatFlags.DirectionVertical
                    For Each l As CustomLabel In area.AxisX.CustomLabels
                        Dim xMid As Double = (l.FromPosition + l.ToPosition) / 2
                        If xMid < xStart OrElse xMid > xEnd Then Continue For
                        Dim w As Single = Math.Max(fx(l.ToPosition) - fx(l.FromPosition), lFont.Height * 1.5F)
                        If bUpright Then
                            Dim sz As SizeF = g.MeasureString(l.Text, lFont, New SizeF(1000, 1000), sf)
                            g.DrawString(l.Text, lFont, b, fx(xMid) - sz.Width / 2, plot.Bottom + 5, sf)
                        Else
                            g.DrawString(l.Text, lFont, b, New RectangleF(fx(xMid) - w / 2, plot.Bottom + 5, w, iBelow), sf)
                        End If
                    Next
                End Using
            End If

            ' Series, clipped to the area: bars side by side in each unit, or lines through the points.
            Dim state As GraphicsState = g.Save()
            g.SetClip(plot)
            Dim iColumns As Integer = 0
            For Each s As Series In Series
                If s.ChartType = SeriesChartType.Column Then iColumns += 1
            Next
            Dim fUnit As Single = CSng(plot.Width / (xEnd - xStart))
            Dim iDepth As Integer = If(area.Area3DStyle.Enable3D, 4, 0)
            Dim iColumn As Integer = 0
            For Each s As Series In Series
                Dim c As Color = SeriesColor(s)
                If s.ChartType = SeriesChartType.Column Then
                    Dim fWidth As Single = fUnit * 0.8F / iColumns
                    For Each pt As DataPoint In s.Points
                        Dim x As Single = fx(pt.XValue) - fUnit * 0.4F + iColumn * fWidth
                        Dim y As Single = fy(Math.Max(pt.YValues(0), yLow))
                        Dim bar As New RectangleF(x, y, Math.Max(fWidth, 1), fy(yLow) - y)
                        ' 3D is only a darker copy of each bar shifted by 4 pixels here, unlike
                        ' the library, which renders real 3D with the rotation and perspective of
                        ' Area3DStyle.
                        If iDepth > 0 Then
                            Using b As New SolidBrush(ControlPaint.Dark(c))
                                g.FillRectangle(b, bar.X + iDepth, bar.Y - iDepth, bar.Width, bar.Height)
                            End Using
                        End If
                        Using b As New SolidBrush(c)
                            g.FillRectangle(b, bar)
                        End Using
                        If Not s.BorderColor.IsEmpty AndAlso s.BorderWidth > 0 Then
                            Using p As New Pen(s.BorderColor, s.BorderWidth)
                                g.DrawRectangle(p, bar.X, bar.Y, bar.Width, bar.Height)
                            End Using
                        End If
                    Next
                    iColumn += 1
                ElseIf s.Points.Count > 1 Then
                    Dim pts(s.Points.Count - 1) As PointF
                    For i As Integer = 0 To s.Points.Count - 1
                        pts(i) = New PointF(fx(s.Points(i).XValue), fy(s.Points(i).YValues(0)))
                    Next
                    Dim iShadow As Integer = Math.Max(s.ShadowOffset, iDepth)
                    If iShadow > 0 Then
                        Dim shadow(pts.Length - 1) As PointF
                        For i As Integer = 0 To pts.Length - 1
                            shadow(i) = New PointF(pts(i).X + iShadow, pts(i).Y + iShadow)
                        Next
                        Using p As New Pen(s.ShadowColor, Math.Max(s.BorderWidth, 1))
                            DrawSeriesLine(g, p, shadow, s.ChartType)
                        End Using
                    End If
                    Using p As New Pen(c, Math.Max(s.BorderWidth, 1))
                        DrawSeriesLine(g, p, pts, s.ChartType)
                    End Using
                End If
            Next
            g.Restore(state)

            ' Axis lines.
            g.DrawLine(Pens.Black, plot.X, plot.Y, plot.X, plot.Bottom)
            g.DrawLine(Pens.Black, plot.X, plot.Bottom, plot.Right, plot.Bottom)
        End Sub

        Private Sub DrawSeriesLine(ByVal g As Graphics, ByVal p As Pen, ByVal pts As PointF(), ByVal eType As SeriesChartType)
            If eType = SeriesChartType.Spline Then
                g.DrawCurve(p, pts, 0.5F)
            Else
                g.DrawLines(p, pts)
            End If
        End Sub

    End Class

    ''' <summary>Printing of the chart: PrintPaint paints it into a rectangle of a page.</summary>
    Public Class PrintingManager
        Private ReadOnly oChart As Chart

        Friend Sub New(ByVal chart As Chart)
            oChart = chart
        End Sub

        Public Sub PrintPaint(ByVal graphics As Graphics, ByVal position As Rectangle)
            oChart.PaintChart(graphics, position)
        End Sub
    End Class

End Namespace
