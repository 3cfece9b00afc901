' STAND-IN (not the program): the chart elements of the small replacement of System.Windows.Forms.DataVisualization
' described in Chart.vb. Only the types and members that the history window, ModuleVisualization and DataGridPrinter
' use are here; they hold what the program sets, and Chart paints from them.

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
        Spline = 4
        Column = 10
    End Enum

    Public Enum ChartDashStyle
        Dot = 4
        Solid = 5
    End Enum

    Public Enum BorderSkinStyle
        None = 0
        Emboss = 1
    End Enum

    Public Enum GradientStyle
        None = 0
    End Enum

    Public Enum ScrollBarButtonStyles
        None = 0
    End Enum

    ''' <summary>Base of the elements: a change that shows on the chart repaints the chart that holds it.</summary>
    Public MustInherit Class ChartElement
        Friend oParent As Object

        Friend Sub Invalidate()
            If TypeOf oParent Is Chart Then
                DirectCast(oParent, Chart).Invalidate()
            ElseIf TypeOf oParent Is ChartElement Then
                DirectCast(oParent, ChartElement).Invalidate()
            End If
        End Sub
    End Class

    ''' <summary>Elements in order, addressed by index; adding, removing or clearing repaints the chart.</summary>
    Public MustInherit Class ChartElementCollection(Of T As ChartElement)
        Inherits Collection(Of T)
        Friend oParent As Object

        Friend Sub New(ByVal parent As Object)
            oParent = parent
        End Sub

        Friend Sub Changed()
            If TypeOf oParent Is Chart Then
                DirectCast(oParent, Chart).Invalidate()
            ElseIf TypeOf oParent Is ChartElement Then
                DirectCast(oParent, ChartElement).Invalidate()
            End If
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            item.oParent = oParent
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            item.oParent = oParent
            MyBase.SetItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartElementCollection(Of ChartArea)
        Friend Sub New(ByVal parent As Object)
            MyBase.New(parent)
        End Sub
        ''' <summary>
        ''' A name already in use is accepted here, and the same holds for series and legends; the
        ''' library's named collections throw ArgumentException for a duplicate name.
        ''' </summary>
        Public Overloads Function Add(ByVal name As String) As ChartArea
            Dim area As New ChartArea()
            area.Name = name
            Add(area)
            Return area
        End Function
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)
        Friend Sub New(ByVal parent As Object)
            MyBase.New(parent)
        End Sub
        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series()
            s.Name = name
            Add(s)
            Return s
        End Function
    End Class

    Public Class TitleCollection
        Inherits ChartElementCollection(Of Title)
        Friend Sub New(ByVal parent As Object)
            MyBase.New(parent)
        End Sub
        Public Overloads Function Add(ByVal text As String) As Title
            Dim t As New Title()
            t.Text = text
            Add(t)
            Return t
        End Function
    End Class

    Public Class LegendCollection
        Inherits ChartElementCollection(Of Legend)
        Friend Sub New(ByVal parent As Object)
            MyBase.New(parent)
        End Sub
        Public Overloads Function Add(ByVal name As String) As Legend
            Dim l As New Legend()
            l.Name = name
            Add(l)
            Return l
        End Function
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)
        Friend Sub New(ByVal parent As Object)
            MyBase.New(parent)
        End Sub

        ''' <summary>Adds a point of value yValue (X = its 1-based place); returns its index.</summary>
        Public Function AddY(ByVal yValue As Double) As Integer
            Dim p As New DataPoint()
            ' Each point gets its 1-based place as X here, so the third point added has XValue 3;
            ' the library's AddY leaves XValue at 0.
            p.XValue = Count + 1
            p.YValues(0) = yValue
            Add(p)
            Return Count - 1
        End Function

        ''' <summary>The point with the largest Y value (the first of equals); Nothing when there are none.</summary>
        Public Function FindMaxByValue() As DataPoint
            Dim best As DataPoint = Nothing
            For Each p As DataPoint In Me
                If best Is Nothing OrElse p.YValues(0) > best.YValues(0) Then best = p
            Next
            Return best
        End Function
    End Class

    Public Class CustomLabelsCollection
        Inherits ChartElementCollection(Of CustomLabel)
        Friend Sub New(ByVal parent As Object)
            MyBase.New(parent)
        End Sub
        Public Overloads Function Add(ByVal fromPosition As Double, ByVal toPosition As Double, ByVal text As String) As CustomLabel
            Dim l As New CustomLabel()
            l.FromPosition = fromPosition
            l.ToPosition = toPosition
            l.Text = text
            Add(l)
            Return l
        End Function
    End Class

    Public Class CustomLabel
        Inherits ChartElement
        Public Property FromPosition As Double
        Public Property ToPosition As Double
        Public Property Text As String = ""
    End Class

    Public Class DataPoint
        Inherits ChartElement
        Public Property XValue As Double
        Public Property YValues As Double() = New Double() {0}
        Public Property ToolTip As String = ""

        Public Sub SetValueXY(ByVal xValue As Double, ByVal yValue As Double)
            Me.XValue = xValue
            YValues(0) = yValue
            Invalidate()
        End Sub
    End Class

    Public Class Series
        Inherits ChartElement
        Private eChartType As SeriesChartType = SeriesChartType.Column
        Private cColor As Color = Color.Empty

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property Points As DataPointCollection
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property ShadowColor As Color = Color.Black
        Public Property ShadowOffset As Integer
        Public Property CustomProperties As String = ""

        Public Property ChartType As SeriesChartType
            Get
                Return eChartType
            End Get
            Set(ByVal value As SeriesChartType)
                eChartType = value
                Invalidate()
            End Set
        End Property

        Public Property Color As Color
            Get
                Return cColor
            End Get
            Set(ByVal value As Color)
                cColor = value
                Invalidate()
            End Set
        End Property
    End Class

    Public Class Title
        Inherits ChartElement
        Private sText As String = ""

        Public Property Text As String
            Get
                Return sText
            End Get
            Set(ByVal value As String)
                sText = value
                Invalidate()
            End Set
        End Property
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property BorderWidth As Integer = 1
    End Class

    Public Class Legend
        Inherits ChartElement
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
    End Class

    Public Class BorderSkin
        Public Property BackColor As Color = Color.Gray
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property PageColor As Color = Color.White
        Public Property SkinStyle As BorderSkinStyle = BorderSkinStyle.None
    End Class

    Public Class ChartArea3DStyle
        Inherits ChartElement
        Private bEnable3D As Boolean

        ''' <summary>Bars and lines get a plain depth shadow when set.</summary>
        Public Property Enable3D As Boolean
            Get
                Return bEnable3D
            End Get
            Set(ByVal value As Boolean)
                bEnable3D = value
                Invalidate()
            End Set
        End Property
    End Class

    Public Class Cursor
        Public Property AutoScroll As Boolean
    End Class

    Public Class ChartArea
        Inherits ChartElement

        Public Sub New()
            AxisX = New Axis(Me)
            AxisY = New Axis(Me)
            Area3DStyle = New ChartArea3DStyle()
            Area3DStyle.oParent = Me
        End Sub

        Public Property Name As String = ""
        Public Property BackColor As Color = Color.White
        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
        Public ReadOnly Property Area3DStyle As ChartArea3DStyle
        Public ReadOnly Property CursorX As New Cursor()
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean = True
    End Class

    Public Class AxisScrollBar
        Public Property ButtonStyle As ScrollBarButtonStyles
    End Class

    Public Class LabelStyle
        Inherits ChartElement
        Private iAngle As Integer
        Private cForeColor As Color = Color.Black

        Public Property Font As Font

        ''' <summary>0 draws the labels across, any other angle draws them upright.</summary>
        Public Property Angle As Integer
            Get
                Return iAngle
            End Get
            Set(ByVal value As Integer)
                ' Any angle is accepted here; the library's Angle throws
                ' ArgumentOutOfRangeException for values outside -90 to 90.
                iAngle = value
                Invalidate()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return cForeColor
            End Get
            Set(ByVal value As Color)
                cForeColor = value
                Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The part of the axis in view: Size units from Position (NaN: the whole axis).</summary>
    Public Class AxisScaleView
        Inherits ChartElement
        Private dPosition As Double = Double.NaN
        Private dSize As Double = Double.NaN

        Public Property Position As Double
            Get
                Return dPosition
            End Get
            Set(ByVal value As Double)
                dPosition = value
                Invalidate()
            End Set
        End Property

        Public Property Size As Double
            Get
                Return dSize
            End Get
            Set(ByVal value As Double)
                dSize = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Start of the part in view.</summary>
        Public ReadOnly Property ViewMinimum As Double
            Get
                Dim dStart As Double = 0, dEnd As Double = 0
                DirectCast(oParent, Axis).GetView(dStart, dEnd)
                Return dStart
            End Get
        End Property

        Public Sub ZoomReset()
            dPosition = Double.NaN
            dSize = Double.NaN
            Invalidate()
        End Sub
    End Class

    Public Class Axis
        Inherits ChartElement
        Private dMinimum As Double = Double.NaN
        Private dMaximum As Double = Double.NaN

        Friend Sub New(ByVal area As ChartArea)
            oParent = area
            CustomLabels = New CustomLabelsCollection(Me)
            ScaleView = New AxisScaleView()
            ScaleView.oParent = Me
            LabelStyle = New LabelStyle()
            LabelStyle.oParent = Me
        End Sub

        ''' <summary>Lowest value of the axis (NaN: from the data).</summary>
        Public Property Minimum As Double
            Get
                Return dMinimum
            End Get
            Set(ByVal value As Double)
                dMinimum = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Highest value of the axis (NaN: from the data).</summary>
        Public Property Maximum As Double
            Get
                Return dMaximum
            End Get
            Set(ByVal value As Double)
                dMaximum = value
                Invalidate()
            End Set
        End Property

        Public Property Interval As Double
        Public ReadOnly Property MajorGrid As New Grid()
        Public ReadOnly Property MajorTickMark As New TickMark()
        Public ReadOnly Property ScrollBar As New AxisScrollBar()
        Public ReadOnly Property LabelStyle As LabelStyle
        Public ReadOnly Property CustomLabels As CustomLabelsCollection
        Public ReadOnly Property ScaleView As AxisScaleView

        ''' <summary>Range of the axis: Minimum and Maximum, each from the data (X places or Y values) when NaN.</summary>
        Friend Sub GetRange(ByRef dLow As Double, ByRef dHigh As Double)
            dLow = dMinimum
            dHigh = dMaximum
            If Double.IsNaN(dLow) OrElse Double.IsNaN(dHigh) Then
                Dim bX As Boolean = TypeOf oParent Is ChartArea AndAlso DirectCast(oParent, ChartArea).AxisX Is Me
                Dim dDataLow As Double = Double.MaxValue, dDataHigh As Double = Double.MinValue
                Dim oChart As Chart = FindChart()
                If oChart IsNot Nothing Then
                    For Each s As Series In oChart.Series
                        For Each p As DataPoint In s.Points
                            Dim v As Double = If(bX, p.XValue, p.YValues(0))
                            dDataLow = Math.Min(dDataLow, v)
                            dDataHigh = Math.Max(dDataHigh, v)
                        Next
                    Next
                End If
                If dDataLow > dDataHigh Then dDataLow = 0 : dDataHigh = 1
                ' An unset minimum comes straight from the data here (the lowest X place less 1;
                ' for Y, the lower of 0 and the lowest value); the library's automatic scaling
                ' also rounds the minimum to a whole interval.
                If Double.IsNaN(dLow) Then dLow = If(bX, dDataLow - 1, Math.Min(0, dDataLow))
                ' The highest Y value itself becomes the top of the axis here, e.g. a peak of 53
                ' gives 53, while the library's automatic maximum is rounded up to a whole
                ' interval.
                If Double.IsNaN(dHigh) Then dHigh = If(bX, dDataHigh + 1, dDataHigh)
            End If
            If dHigh <= dLow Then dHigh = dLow + 1
        End Sub

        ''' <summary>Part in view: the ScaleView's Size from its Position, kept inside the range.</summary>
        Friend Sub GetView(ByRef dStart As Double, ByRef dEnd As Double)
            Dim dLow As Double = 0, dHigh As Double = 0
            GetRange(dLow, dHigh)
            dStart = dLow
            dEnd = dHigh
            Dim dSize As Double = ScaleView.Size
            If Double.IsNaN(dSize) OrElse dSize <= 0 OrElse dSize >= dHigh - dLow Then Exit Sub
            If Not Double.IsNaN(ScaleView.Position) Then dStart = Math.Max(dLow, Math.Min(ScaleView.Position, dHigh - dSize))
            dEnd = dStart + dSize
        End Sub

        Private Function FindChart() As Chart
            Dim o As Object = oParent
            While TypeOf o Is ChartElement
                o = DirectCast(o, ChartElement).oParent
            End While
            Return TryCast(o, Chart)
        End Function
    End Class

End Namespace
