' Stand-in for the chart model of System.Windows.Forms.DataVisualization.Charting: chart areas with
' their axes, cursors and scale views, series with their data points, legends and titles, and the
' named collections that hold them. Mono 6.8 ships that assembly as an empty shell whose members
' throw NotImplementedException, so the parts reference this library instead. Written from the
' parts' designers and code: only the members they call. The model is drawn by ChartRenderer.vb.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>An element of a chart that has a name and belongs to one chart.</summary>
    Public MustInherit Class ChartNamedElement
        Private _name As String = ""
        Friend Owner As Chart

        Public Overridable Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>Repaints the chart that holds this element.</summary>
        Friend Overridable Sub Invalidate()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>A list of chart elements that can also be reached by name.</summary>
    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)

        Friend Owner As Chart
        Private ReadOnly _prefix As String

        Friend Sub New(owner As Chart, prefix As String)
            Me.Owner = owner
            _prefix = prefix
        End Sub

        Default Public Overloads Property Item(name As String) As T
            Get
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Throw New ArgumentException("A chart element with the name '" & name & "' could not be found in the '" & GetType(T).Name & "' collection.")
                Return Me(i)
            End Get
            Set(value As T)
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Add(value) Else Me(i) = value
            End Set
        End Property

        Public Overloads Function IndexOf(name As String) As Integer
            For i As Integer = 0 To Count - 1
                If String.Equals(Me(i).Name, name, StringComparison.Ordinal) Then Return i
            Next
            Return -1
        End Function

        Public Function FindByName(name As String) As T
            Dim i As Integer = IndexOf(name)
            Return If(i < 0, Nothing, Me(i))
        End Function

        ''' <summary>Adds a new element with the given name and returns it.</summary>
        Public Overloads Function Add(name As String) As T
            Dim item As New T()
            item.Name = name
            Add(item)
            Return item
        End Function

        ''' <summary>A name not yet used in the collection (prefix plus a number).</summary>
        Public Function NextUniqueName() As String
            Dim n As Integer = 1
            While IndexOf(_prefix & n) >= 0
                n += 1
            End While
            Return _prefix & n
        End Function

        ''' <summary>
        ''' A name already used in the collection is accepted here and gives two elements of that
        ''' name, of which the name lookups find only the first; the library's collection throws an
        ''' ArgumentException when an element with the same name already exists.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If item IsNot Nothing AndAlso String.IsNullOrEmpty(item.Name) Then item.Name = NextUniqueName()
            MyBase.InsertItem(index, item)
            Attach(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Attach(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Private Sub Attach(item As T)
            If item IsNot Nothing Then item.Owner = Owner
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
        Friend Sub New(owner As Chart)
            MyBase.New(owner, "ChartArea")
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Friend Sub New(owner As Chart)
            MyBase.New(owner, "Series")
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
        Friend Sub New(owner As Chart)
            MyBase.New(owner, "Legend")
        End Sub
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
        Friend Sub New(owner As Chart)
            MyBase.New(owner, "Title")
        End Sub

        Public Overloads Function Add(text As String, docking As Docking, font As Font, color As Color) As Title
            Dim t As New Title(text, docking, font, color)
            Add(t)
            Return t
        End Function
    End Class

    ''' <summary>Position of an element in percent of its container; Auto lets the chart place it.</summary>
    Public Class ElementPosition
        Private _auto As Boolean = True
        Private _x, _y, _width, _height As Single
        Friend Owner As ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(x As Single, y As Single, width As Single, height As Single)
            _auto = False
            _x = x : _y = y : _width = width : _height = height
        End Sub

        Public Property Auto As Boolean
            Get
                Return _auto
            End Get
            Set(value As Boolean)
                _auto = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' X, Y, Width and Height take any value in this stub, so a size below 0 or above 100
        ''' percent passes straight into ToRectangle; the library's ElementPosition throws an
        ''' ArgumentOutOfRangeException for values outside 0 to 100.
        ''' </summary>
        Public Property X As Single
            Get
                Return _x
            End Get
            Set(value As Single)
                _x = value : _auto = False : Changed()
            End Set
        End Property

        Public Property Y As Single
            Get
                Return _y
            End Get
            Set(value As Single)
                _y = value : _auto = False : Changed()
            End Set
        End Property

        Public Property Width As Single
            Get
                Return _width
            End Get
            Set(value As Single)
                _width = value : _auto = False : Changed()
            End Set
        End Property

        Public Property Height As Single
            Get
                Return _height
            End Get
            Set(value As Single)
                _height = value : _auto = False : Changed()
            End Set
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        ''' <summary>The rectangle this position gives inside the container, in pixels.</summary>
        Friend Function ToRectangle(container As RectangleF) As RectangleF
            Return New RectangleF(container.X + container.Width * _x / 100.0F, container.Y + container.Height * _y / 100.0F,
                                  container.Width * _width / 100.0F, container.Height * _height / 100.0F)
        End Function
    End Class

    ''' <summary>3-D settings of a chart area: accepted and kept; the chart draws in 2-D.</summary>
    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer = 30
        Public Property Rotation As Integer = 30
        Public Property Perspective As Integer
        Public Property IsRightAngleAxes As Boolean = True
        Public Property IsClustered As Boolean
        Public Property LightStyle As Integer
        Public Property PointDepth As Integer = 100
        Public Property PointGapDepth As Integer = 100
        Public Property WallWidth As Integer = 7
    End Class

    ''' <summary>The plotting area: four axes, two cursors and the series drawn in it.</summary>
    Public Class ChartArea
        Inherits ChartNamedElement

        Private ReadOnly _axes() As Axis
        Private _backColor As Color = Color.Empty

        Public Sub New()
            _axes = {New Axis(Me, AxisName.X), New Axis(Me, AxisName.Y), New Axis(Me, AxisName.X2), New Axis(Me, AxisName.Y2)}
            CursorX = New Cursor(Me, AxisName.X)
            CursorY = New Cursor(Me, AxisName.Y)
            Position = New ElementPosition() With {.Owner = Me}
            InnerPlotPosition = New ElementPosition() With {.Owner = Me}
            Area3DStyle = New ChartArea3DStyle()
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Public Property AxisX As Axis
            Get
                Return _axes(0)
            End Get
            Set(value As Axis)
                _axes(0) = Adopt(value, AxisName.X)
            End Set
        End Property

        Public Property AxisY As Axis
            Get
                Return _axes(1)
            End Get
            Set(value As Axis)
                _axes(1) = Adopt(value, AxisName.Y)
            End Set
        End Property

        Public Property AxisX2 As Axis
            Get
                Return _axes(2)
            End Get
            Set(value As Axis)
                _axes(2) = Adopt(value, AxisName.X2)
            End Set
        End Property

        Public Property AxisY2 As Axis
            Get
                Return _axes(3)
            End Get
            Set(value As Axis)
                _axes(3) = Adopt(value, AxisName.Y2)
            End Set
        End Property

        Private Function Adopt(value As Axis, which As AxisName) As Axis
            value.Area = Me
            value.AxisName = which
            Invalidate()
            Return value
        End Function

        ''' <summary>The four axes: X, Y, X2, Y2.</summary>
        Public Property Axes As Axis()
            Get
                Return CType(_axes.Clone(), Axis())
            End Get
            Set(value As Axis())
                For i As Integer = 0 To Math.Min(3, value.Length - 1)
                    _axes(i) = Adopt(value(i), CType(i, AxisName))
                Next
            End Set
        End Property

        Public Property CursorX As Cursor
        Public Property CursorY As Cursor
        Public Property Position As ElementPosition
        Public Property InnerPlotPosition As ElementPosition
        Public Property Area3DStyle As ChartArea3DStyle
        Public Property Visible As Boolean = True

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Invalidate()
            End Set
        End Property

        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property BackHatchStyle As ChartHatchStyle = ChartHatchStyle.None
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property ShadowOffset As Integer
        Public Property ShadowColor As Color = Color.FromArgb(128, 0, 0, 0)
        Public Property AlignmentOrientation As AreaAlignmentOrientations = AreaAlignmentOrientations.Vertical
        Public Property AlignmentStyle As AreaAlignmentStyles = AreaAlignmentStyles.All
        Public Property AlignWithChartArea As String = "NotSet"
        Public Property IsSameFontSizeForAllAxes As Boolean

        ''' <summary>Recomputes the automatic axis scales from the series now in the chart.</summary>
        Public Sub RecalculateAxesScale()
            If Owner IsNot Nothing Then Owner.Recalculate()
        End Sub
    End Class

    ''' <summary>Grid lines of an axis.</summary>
    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.NotSet
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType = DateTimeIntervalType.NotSet
    End Class

    ''' <summary>Tick marks of an axis.</summary>
    Public Class TickMark
        Inherits Grid
        Public Property Size As Single = 1
    End Class

    ''' <summary>How the labels of an axis are written.</summary>
    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property Format As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property ForeColor As Color = Color.Black
        Public Property Angle As Integer
        Public Property IsStaggered As Boolean
        Public Property IsEndLabelVisible As Boolean = True
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.NotSet
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType = DateTimeIntervalType.NotSet
    End Class

    ''' <summary>The scroll bar an axis shows while zoomed: colours kept; the chart draws a zoom-reset button.</summary>
    Public Class AxisScrollBar
        Public Property Enabled As Boolean = True
        Public Property IsPositionedInside As Boolean = True
        Public Property LineColor As Color = Color.Black
        Public Property ButtonColor As Color = Color.LightGray
        Public Property BackColor As Color = Color.WhiteSmoke
        Public Property Size As Double = 14
    End Class

    ''' <summary>The visible part of an axis: the whole scale, or a zoomed range.</summary>
    Public Class AxisScaleView
        Private ReadOnly _axis As Axis
        Private ReadOnly _history As New Stack(Of Double())
        Private _position As Double = Double.NaN
        Private _size As Double = Double.NaN

        Friend Sub New(axis As Axis)
            _axis = axis
        End Sub

        Public Property Zoomable As Boolean = True
        Public Property SmallScrollSize As Double = Double.NaN
        Public Property SmallScrollMinSize As Double = 1

        Public Property Position As Double
            Get
                Return _position
            End Get
            Set(value As Double)
                _position = value
                _axis.Invalidate()
            End Set
        End Property

        Public Property Size As Double
            Get
                Return _size
            End Get
            Set(value As Double)
                _size = value
                _axis.Invalidate()
            End Set
        End Property

        Public ReadOnly Property IsZoomed As Boolean
            Get
                Return Not Double.IsNaN(_position) AndAlso Not Double.IsNaN(_size) AndAlso _size > 0
            End Get
        End Property

        ''' <summary>Lowest value in view.</summary>
        Public ReadOnly Property ViewMinimum As Double
            Get
                If IsZoomed Then Return _position
                Return _axis.ScaleMinimum
            End Get
        End Property

        ''' <summary>Highest value in view.</summary>
        Public ReadOnly Property ViewMaximum As Double
            Get
                If IsZoomed Then Return _position + _size
                Return _axis.ScaleMaximum
            End Get
        End Property

        ''' <summary>Shows the range from viewStart to viewEnd, keeping the earlier view for ZoomReset.</summary>
        Public Sub Zoom(viewStart As Double, viewEnd As Double)
            If viewEnd < viewStart Then
                Dim t As Double = viewStart : viewStart = viewEnd : viewEnd = t
            End If
            _history.Push(New Double() {_position, _size})
            _position = viewStart
            _size = viewEnd - viewStart
            _axis.Invalidate()
        End Sub

        Public Sub Scroll(newPosition As Double)
            If IsZoomed Then
                _position = newPosition
                _axis.Invalidate()
            End If
        End Sub

        ''' <summary>Goes back one zoom step.</summary>
        Public Sub ZoomReset()
            ZoomReset(1)
        End Sub

        ''' <summary>Goes back the given number of zoom steps; 0 goes back to the whole scale.</summary>
        Public Sub ZoomReset(numberOfViews As Integer)
            If numberOfViews <= 0 Then numberOfViews = Integer.MaxValue
            Dim last() As Double = Nothing
            While numberOfViews > 0 AndAlso _history.Count > 0
                last = _history.Pop()
                numberOfViews -= 1
            End While
            If last Is Nothing Then
                _position = Double.NaN : _size = Double.NaN
            Else
                _position = last(0) : _size = last(1)
            End If
            _axis.Invalidate()
        End Sub
    End Class

    ''' <summary>A cursor line and selection range on one axis of a chart area.</summary>
    Public Class Cursor
        Private ReadOnly _area As ChartArea
        Private ReadOnly _axisName As AxisName
        Private _position As Double = Double.NaN
        Private _selectionStart As Double = Double.NaN
        Private _selectionEnd As Double = Double.NaN

        Friend Sub New(area As ChartArea, axisName As AxisName)
            _area = area
            _axisName = axisName
        End Sub

        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property Interval As Double = 1
        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.Auto
        Public Property IntervalOffset As Double
        Public Property AutoScroll As Boolean = True
        Public Property AxisType As AxisType = AxisType.Primary
        Public Property LineColor As Color = Color.Red
        Public Property LineWidth As Integer = 1
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property SelectionColor As Color = Color.LightGray

        Public Property Position As Double
            Get
                Return _position
            End Get
            Set(value As Double)
                _position = value
                _area.Invalidate()
            End Set
        End Property

        Public Property SelectionStart As Double
            Get
                Return _selectionStart
            End Get
            Set(value As Double)
                _selectionStart = value
                _area.Invalidate()
            End Set
        End Property

        Public Property SelectionEnd As Double
            Get
                Return _selectionEnd
            End Get
            Set(value As Double)
                _selectionEnd = value
                _area.Invalidate()
            End Set
        End Property

        ''' <summary>The axis this cursor moves along.</summary>
        Friend ReadOnly Property Axis As Axis
            Get
                If _axisName = AxisName.X Then Return If(AxisType = AxisType.Secondary, _area.AxisX2, _area.AxisX)
                Return If(AxisType = AxisType.Secondary, _area.AxisY2, _area.AxisY)
            End Get
        End Property

        ''' <summary>Rounds a value to the cursor's interval.</summary>
        Friend Function Snap(value As Double) As Double
            If Interval > 0 AndAlso Not Axis.IsLogarithmic Then Return Math.Round(value / Interval) * Interval
            Return value
        End Function
    End Class

    ''' <summary>One axis of a chart area: its scale (set or automatic), labels, grid and title.</summary>
    Public Class Axis
        Friend Area As ChartArea
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN
        Private _interval As Double
        Private _isLogarithmic As Boolean
        Private _isStartedFromZero As Boolean?
        Private _title As String = ""
        Private _enabled As AxisEnabled = AxisEnabled.Auto

        ' The scale and the pixel span the renderer worked out at the last drawing.
        Friend ScaleMinimum As Double = 0
        Friend ScaleMaximum As Double = 100
        Friend ScaleInterval As Double = 10
        Friend PixelStart As Single
        Friend PixelEnd As Single = 100
        Friend IsShown As Boolean
        Friend IsDateScale As Boolean
        Friend DateStepMonths As Integer

        Public Sub New()
            LabelStyle = New LabelStyle()
            MajorGrid = New Grid()
            MinorGrid = New Grid() With {.Enabled = False}
            MajorTickMark = New TickMark()
            MinorTickMark = New TickMark() With {.Enabled = False}
            ScaleView = New AxisScaleView(Me)
            ScrollBar = New AxisScrollBar()
        End Sub

        Friend Sub New(area As ChartArea, name As AxisName)
            Me.New()
            Me.Area = area
            Me.AxisName = name
        End Sub

        Public Property AxisName As AxisName

        ''' <summary>The axis' name as the chart gives it: "X axis", "Y axis", "Secondary X axis", "Secondary Y axis".</summary>
        Public ReadOnly Property Name As String
            Get
                Select Case AxisName
                    Case AxisName.X : Return "X axis"
                    Case AxisName.Y : Return "Y axis"
                    Case AxisName.X2 : Return "Secondary X axis"
                    Case Else : Return "Secondary Y axis"
                End Select
            End Get
        End Property

        Friend ReadOnly Property IsVertical As Boolean
            Get
                Return AxisName = AxisName.Y OrElse AxisName = AxisName.Y2
            End Get
        End Property

        Friend Sub Invalidate()
            If Area IsNot Nothing Then Area.Invalidate()
        End Sub

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property TitleForeColor As Color = Color.Black
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center

        ''' <summary>Lowest value of the scale; NaN lets the chart choose it from the data.</summary>
        Public Property Minimum As Double
            Get
                Return If(Double.IsNaN(_minimum), ScaleMinimum, _minimum)
            End Get
            Set(value As Double)
                _minimum = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Highest value of the scale; NaN lets the chart choose it from the data.</summary>
        Public Property Maximum As Double
            Get
                Return If(Double.IsNaN(_maximum), ScaleMaximum, _maximum)
            End Get
            Set(value As Double)
                _maximum = value
                Invalidate()
            End Set
        End Property

        Friend ReadOnly Property MinimumSet As Double
            Get
                Return _minimum
            End Get
        End Property

        Friend ReadOnly Property MaximumSet As Double
            Get
                Return _maximum
            End Get
        End Property

        ''' <summary>Distance between labels and grid lines; 0 lets the chart choose it.</summary>
        Public Property Interval As Double
            Get
                Return _interval
            End Get
            Set(value As Double)
                _interval = value
                Invalidate()
            End Set
        End Property

        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.Auto
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType = DateTimeIntervalType.Auto
        Public Property IntervalAutoMode As IntervalAutoMode = IntervalAutoMode.FixedCount

        Public Property IsLogarithmic As Boolean
            Get
                Return _isLogarithmic
            End Get
            Set(value As Boolean)
                _isLogarithmic = value
                Invalidate()
            End Set
        End Property

        Public Property LogarithmBase As Double = 10

        ''' <summary>Whether an automatic scale reaches zero; by default the value axes do and the X axes don't.</summary>
        Public Property IsStartedFromZero As Boolean
            Get
                If _isStartedFromZero.HasValue Then Return _isStartedFromZero.Value
                Return IsVertical
            End Get
            Set(value As Boolean)
                _isStartedFromZero = value
                Invalidate()
            End Set
        End Property

        Public Property IsReversed As Boolean
        Public Property IsMarginVisible As Boolean = True
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles = LabelAutoFitStyles.DecreaseFont Or LabelAutoFitStyles.IncreaseFont Or LabelAutoFitStyles.WordWrap

        ''' <summary>Asks that the automatic scale end on whole intervals.</summary>
        Public Sub RoundAxisValues()
            IsRounded = True
            Invalidate()
        End Sub

        Friend IsRounded As Boolean

        Public Property Enabled As AxisEnabled
            Get
                Return _enabled
            End Get
            Set(value As AxisEnabled)
                _enabled = value
                Invalidate()
            End Set
        End Property

        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property Crossing As Double = Double.NaN
        Public Property IsInterlaced As Boolean
        Public Property InterlacedColor As Color = Color.Empty

        Public Property LabelStyle As LabelStyle
        Public Property MajorGrid As Grid
        Public Property MinorGrid As Grid
        Public Property MajorTickMark As TickMark
        Public Property MinorTickMark As TickMark
        Public Property ScaleView As AxisScaleView
        Public Property ScrollBar As AxisScrollBar

        ''' <summary>The axis value at a pixel (x for horizontal axes, y for vertical ones) of the last drawing.</summary>
        Public Function PixelPositionToValue(position As Double) As Double
            Dim span As Double = PixelEnd - PixelStart
            If span = 0 Then Return ScaleMinimum
            Dim lo As Double = ScaleTransform(ViewLow), hi As Double = ScaleTransform(ViewHigh)
            Dim t As Double = lo + (position - PixelStart) / span * (hi - lo)
            Return If(IsLogarithmic, Math.Pow(LogarithmBase, t), t)
        End Function

        ''' <summary>The pixel at which a value lies on this axis in the last drawing.</summary>
        Public Function ValueToPixelPosition(axisValue As Double) As Double
            Dim lo As Double = ScaleTransform(ViewLow), hi As Double = ScaleTransform(ViewHigh)
            If hi = lo Then Return PixelStart
            Return PixelStart + (ScaleTransform(axisValue) - lo) / (hi - lo) * (PixelEnd - PixelStart)
        End Function

        ''' <summary>The value that the axis' position (0 to 100 percent of its length) stands for.</summary>
        Public Function PositionToValue(position As Double) As Double
            Return PixelPositionToValue(PixelStart + (PixelEnd - PixelStart) * position / 100.0)
        End Function

        Public Function ValueToPosition(axisValue As Double) As Double
            Dim span As Double = PixelEnd - PixelStart
            If span = 0 Then Return 0
            Return (ValueToPixelPosition(axisValue) - PixelStart) / span * 100.0
        End Function

        Friend ReadOnly Property ViewLow As Double
            Get
                Return ScaleView.ViewMinimum
            End Get
        End Property

        Friend ReadOnly Property ViewHigh As Double
            Get
                Return ScaleView.ViewMaximum
            End Get
        End Property

        ''' <summary>The value in scale units: its logarithm on a logarithmic axis.</summary>
        Friend Function ScaleTransform(v As Double) As Double
            If Not IsLogarithmic Then Return v
            If v <= 0 Then Return Math.Log(Double.Epsilon, LogarithmBase)
            Return Math.Log(v, LogarithmBase)
        End Function
    End Class

    ''' <summary>Visual properties shared by a series and its points; a point uses the series' value of any it does not set.</summary>
    Public Class DataPointCustomProperties
        Inherits ChartNamedElement

        Private ReadOnly _values As New Dictionary(Of String, Object)
        Private ReadOnly _custom As New Dictionary(Of String, String)
        Friend Parent As DataPointCustomProperties

        Friend Function IsSet(key As String) As Boolean
            Return _values.ContainsKey(key)
        End Function

        ''' <summary>The value set here, else the parent's, else the default.</summary>
        Friend Function GetValue(Of V)(key As String, defaultValue As V) As V
            Dim o As Object = Nothing
            If _values.TryGetValue(key, o) Then Return CType(o, V)
            If Parent IsNot Nothing Then Return Parent.GetValue(key, defaultValue)
            Return defaultValue
        End Function

        Friend Sub SetValue(key As String, value As Object)
            _values(key) = value
            Invalidate()
        End Sub

        Friend Overrides Sub Invalidate()
            If Owner IsNot Nothing Then
                Owner.Invalidate()
            ElseIf Parent IsNot Nothing Then
                Parent.Invalidate()
            End If
        End Sub

        Public Property Color As Color
            Get
                Return GetValue("Color", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("Color", value)
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return GetValue("BorderWidth", 1)
            End Get
            Set(value As Integer)
                SetValue("BorderWidth", value)
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return GetValue("BorderColor", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("BorderColor", value)
            End Set
        End Property

        Public Property BorderDashStyle As ChartDashStyle
            Get
                Return GetValue("BorderDashStyle", ChartDashStyle.Solid)
            End Get
            Set(value As ChartDashStyle)
                SetValue("BorderDashStyle", value)
            End Set
        End Property

        Public Property MarkerStyle As MarkerStyle
            Get
                Return GetValue("MarkerStyle", MarkerStyle.None)
            End Get
            Set(value As MarkerStyle)
                SetValue("MarkerStyle", value)
            End Set
        End Property

        Public Property MarkerSize As Integer
            Get
                Return GetValue("MarkerSize", 5)
            End Get
            Set(value As Integer)
                SetValue("MarkerSize", value)
            End Set
        End Property

        Public Property MarkerColor As Color
            Get
                Return GetValue("MarkerColor", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("MarkerColor", value)
            End Set
        End Property

        Public Property MarkerBorderColor As Color
            Get
                Return GetValue("MarkerBorderColor", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("MarkerBorderColor", value)
            End Set
        End Property

        Public Property MarkerBorderWidth As Integer
            Get
                Return GetValue("MarkerBorderWidth", 1)
            End Get
            Set(value As Integer)
                SetValue("MarkerBorderWidth", value)
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return GetValue("ToolTip", "")
            End Get
            Set(value As String)
                SetValue("ToolTip", value)
            End Set
        End Property

        Public Property Label As String
            Get
                Return GetValue("Label", "")
            End Get
            Set(value As String)
                SetValue("Label", value)
            End Set
        End Property

        Public Property LabelFormat As String
            Get
                Return GetValue("LabelFormat", "")
            End Get
            Set(value As String)
                SetValue("LabelFormat", value)
            End Set
        End Property

        Public Property LabelForeColor As Color
            Get
                Return GetValue("LabelForeColor", Color.Black)
            End Get
            Set(value As Color)
                SetValue("LabelForeColor", value)
            End Set
        End Property

        Public Property LabelAngle As Integer
            Get
                Return GetValue("LabelAngle", 0)
            End Get
            Set(value As Integer)
                SetValue("LabelAngle", value)
            End Set
        End Property

        Public Property LabelToolTip As String
            Get
                Return GetValue("LabelToolTip", "")
            End Get
            Set(value As String)
                SetValue("LabelToolTip", value)
            End Set
        End Property

        Public Property IsValueShownAsLabel As Boolean
            Get
                Return GetValue("IsValueShownAsLabel", False)
            End Get
            Set(value As Boolean)
                SetValue("IsValueShownAsLabel", value)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return GetValue(Of Font)("Font", DefaultFont)
            End Get
            Set(value As Font)
                SetValue("Font", value)
            End Set
        End Property

        Friend Shared ReadOnly DefaultFont As New Font("Microsoft Sans Serif", 8.0F)

        Public Property BackSecondaryColor As Color
            Get
                Return GetValue("BackSecondaryColor", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("BackSecondaryColor", value)
            End Set
        End Property

        Public Property BackGradientStyle As GradientStyle
            Get
                Return GetValue("BackGradientStyle", GradientStyle.None)
            End Get
            Set(value As GradientStyle)
                SetValue("BackGradientStyle", value)
            End Set
        End Property

        Public Property BackHatchStyle As ChartHatchStyle
            Get
                Return GetValue("BackHatchStyle", ChartHatchStyle.None)
            End Get
            Set(value As ChartHatchStyle)
                SetValue("BackHatchStyle", value)
            End Set
        End Property

        Public Property AxisLabel As String
            Get
                Return GetValue("AxisLabel", "")
            End Get
            Set(value As String)
                SetValue("AxisLabel", value)
            End Set
        End Property

        Public Property LegendText As String
            Get
                Return GetValue("LegendText", "")
            End Get
            Set(value As String)
                SetValue("LegendText", value)
            End Set
        End Property

        Public Property LegendToolTip As String
            Get
                Return GetValue("LegendToolTip", "")
            End Get
            Set(value As String)
                SetValue("LegendToolTip", value)
            End Set
        End Property

        Public Property IsVisibleInLegend As Boolean
            Get
                Return GetValue("IsVisibleInLegend", True)
            End Get
            Set(value As Boolean)
                SetValue("IsVisibleInLegend", value)
            End Set
        End Property

        ''' <summary>Custom properties given as "Name=Value, Name=Value".</summary>
        Public Property CustomProperties As String
            Get
                Return String.Join(", ", _custom.Select(Function(kv) kv.Key & "=" & kv.Value))
            End Get
            Set(value As String)
                _custom.Clear()
                For Each part As String In If(value, "").Split(","c)
                    Dim eq As Integer = part.IndexOf("="c)
                    If eq > 0 Then _custom(part.Substring(0, eq).Trim()) = part.Substring(eq + 1).Trim()
                Next
                Invalidate()
            End Set
        End Property

        ''' <summary>A custom property by name ("" when not set).</summary>
        Default Public Property Item(name As String) As String
            Get
                Dim v As String = Nothing
                If _custom.TryGetValue(name, v) Then Return v
                If Parent IsNot Nothing Then Return Parent(name)
                Return ""
            End Get
            Set(value As String)
                _custom(name) = value
                Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>Settings of a series' smart labels: kept.</summary>
    Public Class SmartLabelStyle
        Public Property Enabled As Boolean = True
        Public Property AllowOutsidePlotArea As Integer
        Public Property IsMarkerOverlappingAllowed As Boolean
        Public Property IsOverlappedHidden As Boolean = True
    End Class

    ''' <summary>A data series: its points, how they are drawn and on which axes.</summary>
    Public Class Series
        Inherits DataPointCustomProperties

        Private _chartType As SeriesChartType = SeriesChartType.Column
        Private _enabled As Boolean = True

        Public Sub New()
            Points = New DataPointCollection(Me)
            EmptyPointStyle = New DataPointCustomProperties()
            SmartLabelStyle = New SmartLabelStyle()
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Public Sub New(name As String, yValues As Integer)
            Me.New(name)
            YValuesPerPoint = yValues
        End Sub

        Public ReadOnly Property Points As DataPointCollection
        Public Property EmptyPointStyle As DataPointCustomProperties
        Public Property SmartLabelStyle As SmartLabelStyle
        Public Property YValuesPerPoint As Integer = 1

        Public Property ChartType As SeriesChartType
            Get
                Return _chartType
            End Get
            Set(value As SeriesChartType)
                _chartType = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Name of the chart area the series is drawn in ("" for the first).</summary>
        Public Property ChartArea As String = ""
        ''' <summary>Name of the legend that lists the series ("" for the first).</summary>
        Public Property Legend As String = ""

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Invalidate()
            End Set
        End Property

        Public Property XValueType As ChartValueType = ChartValueType.Auto
        Public Property YValueType As ChartValueType = ChartValueType.Auto
        Public Property XAxisType As AxisType = AxisType.Primary
        Public Property YAxisType As AxisType = AxisType.Primary
        Public Property IsXValueIndexed As Boolean
        Public Property ShadowOffset As Integer
        Public Property ShadowColor As Color = Color.FromArgb(128, 0, 0, 0)
        Public Property Palette As ChartColorPalette = ChartColorPalette.None

        ''' <summary>The colour the chart gave the series when its Color is not set.</summary>
        Friend AutoColor As Color = Color.Empty
    End Class

    ''' <summary>One point of a series: an X value and one or more Y values.</summary>
    Public Class DataPoint
        Inherits DataPointCustomProperties

        Private _xValue As Double
        Private _yValues As Double() = {0.0}

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            _xValue = xValue
            _yValues = {yValue}
        End Sub

        Public Sub New(xValue As Double, yValues As Double())
            _xValue = xValue
            _yValues = yValues
        End Sub

        Public Property XValue As Double
            Get
                Return _xValue
            End Get
            Set(value As Double)
                _xValue = value
                Invalidate()
            End Set
        End Property

        Public Property YValues As Double()
            Get
                Return _yValues
            End Get
            Set(value As Double())
                _yValues = value
                Invalidate()
            End Set
        End Property

        ''' <summary>An empty point is kept in the series but not drawn.</summary>
        Public Property IsEmpty As Boolean

        Public Sub SetValueXY(xValue As Object, ParamArray yValue As Object())
            Dim label As String = Nothing
            _xValue = DataPointCollection.ToDouble(xValue, label)
            If label IsNot Nothing Then AxisLabel = label
            SetValueY(yValue)
        End Sub

        Public Sub SetValueY(ParamArray yValue As Object())
            Dim ys(Math.Max(0, yValue.Length - 1)) As Double
            Dim empty As Boolean = yValue.Length = 0
            For i As Integer = 0 To yValue.Length - 1
                If yValue(i) Is Nothing OrElse TypeOf yValue(i) Is DBNull Then
                    empty = True
                Else
                    ys(i) = DataPointCollection.ToDouble(yValue(i), Nothing)
                End If
            Next
            _yValues = ys
            IsEmpty = empty
            Invalidate()
        End Sub
    End Class

    ''' <summary>The points of a series.</summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly _series As Series

        Friend Sub New(series As Series)
            _series = series
        End Sub

        ''' <summary>A value as a number: dates as OLE automation dates, numeric text parsed, other text as Nothing with the text in label.</summary>
        Friend Shared Function ToDouble(value As Object, ByRef label As String) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            If TypeOf value Is Date Then Return CDate(value).ToOADate()
            If TypeOf value Is String Then
                Dim d As Double
                If Double.TryParse(CStr(value), Globalization.NumberStyles.Float Or Globalization.NumberStyles.AllowThousands, Globalization.CultureInfo.CurrentCulture, d) Then Return d
                label = CStr(value)
                Return 0
            End If
            Return Convert.ToDouble(value, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Adds a point with the given X and Y values; returns its index.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim p As New DataPoint()
            Dim label As String = Nothing
            Dim x As Double = ToDouble(xValue, label)
            If label IsNot Nothing Then
                ' A text X value is placed at the point's position, one apart, and written on the axis.
                x = Count + 1
                p.AxisLabel = label
            End If
            p.XValue = x
            p.SetValueY(yValue)
            ' A series given dates, with no value type set, takes dates as its type.
            If TypeOf xValue Is Date AndAlso _series.XValueType = ChartValueType.Auto Then _series.XValueType = ChartValueType.DateTime
            If yValue.Length > 0 AndAlso TypeOf yValue(0) Is Date AndAlso _series.YValueType = ChartValueType.Auto Then _series.YValueType = ChartValueType.DateTime
            Add(p)
            Return Count - 1
        End Function

        ''' <summary>Adds a point at the next index with the given Y values; returns its index.</summary>
        Public Function AddY(ParamArray yValue As Object()) As Integer
            Dim p As New DataPoint()
            p.XValue = 0
            p.SetValueY(yValue)
            Add(p)
            Return Count - 1
        End Function

        Public Overloads Function Add(ParamArray y As Double()) As DataPoint
            Dim p As New DataPoint(0, If(y.Length = 0, New Double() {0}, y))
            Add(p)
            Return p
        End Function

        Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues As IEnumerable())
            Clear()
            Dim xs As List(Of Object) = xValue.Cast(Of Object)().ToList()
            Dim ys As List(Of Object()) = yValues.Select(Function(e) e.Cast(Of Object)().ToArray()).ToList()
            For i As Integer = 0 To xs.Count - 1
                AddXY(xs(i), ys.Select(Function(a) If(i < a.Length, a(i), Nothing)).ToArray())
            Next
        End Sub

        Public Sub DataBindY(ParamArray yValue As IEnumerable())
            Clear()
            Dim ys As List(Of Object()) = yValue.Select(Function(e) e.Cast(Of Object)().ToArray()).ToList()
            Dim n As Integer = If(ys.Count = 0, 0, ys.Max(Function(a) a.Length))
            For i As Integer = 0 To n - 1
                AddY(ys.Select(Function(a) If(i < a.Length, a(i), Nothing)).ToArray())
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            item.Parent = _series
            item.Owner = _series.Owner
            MyBase.InsertItem(index, item)
            _series.Invalidate()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As DataPoint)
            item.Parent = _series
            item.Owner = _series.Owner
            MyBase.SetItem(index, item)
            _series.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _series.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _series.Invalidate()
        End Sub
    End Class

    ''' <summary>A legend: lists the series that name it (or every series when it is the first).</summary>
    Public Class Legend
        Inherits ChartNamedElement

        Public Sub New()
            Position = New ElementPosition() With {.Owner = Me}
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Public Property Enabled As Boolean = True
        Public Property Docking As Docking = Docking.Right
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property LegendStyle As LegendStyle = LegendStyle.Table
        Public Property TableStyle As Integer
        Public Property InsideChartArea As String = ""
        Public Property DockedToChartArea As String = "NotSet"
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property Position As ElementPosition
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property BackHatchStyle As ChartHatchStyle = ChartHatchStyle.None
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property ShadowOffset As Integer
        Public Property ShadowColor As Color = Color.FromArgb(128, 0, 0, 0)
        Public Property IsTextAutoFit As Boolean = True
        Public Property IsEquallySpacedItems As Boolean
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8.0F, FontStyle.Bold)
        Public Property TitleForeColor As Color = Color.Black
        Public Property MaximumAutoSize As Single = 50
    End Class

    ''' <summary>A title written above (or beside) the chart areas.</summary>
    Public Class Title
        Inherits ChartNamedElement

        Private _text As String = ""

        Public Sub New()
            Position = New ElementPosition() With {.Owner = Me}
        End Sub

        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public Sub New(text As String, docking As Docking)
            Me.New(text)
            Me.Docking = docking
        End Sub

        Public Sub New(text As String, docking As Docking, font As Font, color As Color)
            Me.New(text, docking)
            Me.Font = font
            Me.ForeColor = color
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property ShadowOffset As Integer
        Public Property ShadowColor As Color = Color.FromArgb(128, 0, 0, 0)
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property Docking As Docking = Docking.Top
        Public Property DockedToChartArea As String = "NotSet"
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property ToolTip As String = ""
        Public Property Visible As Boolean = True
        Public Property Position As ElementPosition
    End Class

    ''' <summary>The frame drawn round the whole chart: accepted and kept; the chart draws its plain border.</summary>
    Public Class BorderSkin
        Public Property SkinStyle As BorderSkinStyle = BorderSkinStyle.None
        Public Property BackColor As Color = Color.Gray
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property BackHatchStyle As ChartHatchStyle = ChartHatchStyle.None
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property PageColor As Color = Color.White
    End Class

End Namespace
