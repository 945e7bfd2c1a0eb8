' Stand-in for the Chart control of System.Windows.Forms.DataVisualization.Charting, with its event
' arguments and hit-test result. Mono 6.8 ships that assembly as an empty shell (BeginInit,
' ChartAreas.Add, Series.Add, Points.AddXY, SaveImage and HitTest throw NotImplementedException),
' so no form holding a chart could open; the parts reference this library instead. Written from
' the parts' designers and code, with only the members they call: the chart holds its areas,
' series, legends and titles, draws them (ChartRenderer.vb), saves them as an image, maps pixels to
' points and values, shows tool tips, moves its cursors and zooms by mouse selection.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private _initializing As Boolean
        Private ReadOnly _tip As New Global.System.Windows.Forms.ToolTip()
        Private _tipText As String = ""
        ' What the last drawing placed where, for HitTest and the mouse.
        Friend LastLayout As ChartRenderer.RenderResult
        ' A mouse selection in progress.
        Private _dragArea As ChartArea
        Private _dragStart As Point
        Private _dragging As Boolean

        Public Sub New()
            ' The chart draws into its own bitmap and copies it to the screen, so it asks for no
            ' double buffer: Mono's double buffer throws from its finalizer when a chart is never
            ' disposed before the program ends.
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            ChartAreas = New ChartAreaCollection(Me)
            Series = New SeriesCollection(Me)
            Legends = New LegendCollection(Me)
            Titles = New TitleCollection(Me)
            BorderSkin = New BorderSkin()
            MyBase.BackColor = Color.White
            Size = New Size(300, 300)
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Legends As LegendCollection
        Public ReadOnly Property Titles As TitleCollection
        Public Property BorderSkin As BorderSkin

        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property BackHatchStyle As ChartHatchStyle = ChartHatchStyle.None
        Public Property BorderlineColor As Color = Color.White
        Public Property BorderlineWidth As Integer = 1
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.NotSet

        ''' <summary>The same as BorderlineColor.</summary>
        Public Property BorderColor As Color
            Get
                Return BorderlineColor
            End Get
            Set(value As Color)
                BorderlineColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The same as BorderlineWidth.</summary>
        Public Property BorderWidth As Integer
            Get
                Return BorderlineWidth
            End Get
            Set(value As Integer)
                BorderlineWidth = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The same as BorderlineDashStyle.</summary>
        Public Property BorderDashStyle As ChartDashStyle
            Get
                Return BorderlineDashStyle
            End Get
            Set(value As ChartDashStyle)
                BorderlineDashStyle = value
                Invalidate()
            End Set
        End Property
        Public Property Palette As ChartColorPalette = ChartColorPalette.BrightPastel
        Public Property PaletteCustomColors As Color() = New Color() {}
        Public Property AntiAliasing As AntiAliasingStyles = AntiAliasingStyles.All
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality = TextAntiAliasingQuality.High
        Public Property IsSoftShadows As Boolean = True

        Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)
        Public Event CursorPositionChanging As EventHandler(Of CursorEventArgs)
        Public Event CursorPositionChanged As EventHandler(Of CursorEventArgs)
        Public Event SelectionRangeChanging As EventHandler(Of CursorEventArgs)
        Public Event SelectionRangeChanged As EventHandler(Of CursorEventArgs)
        Public Event AxisScrollBarClicked As EventHandler(Of ScrollBarEventArgs)
        Public Event AxisViewChanging As EventHandler(Of ViewEventArgs)
        Public Event AxisViewChanged As EventHandler(Of ViewEventArgs)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Invalidate()
        End Sub

        ''' <summary>Forgets the scales worked out from earlier data, so the next drawing works them out again.</summary>
        Public Sub ResetAutoValues()
            For Each a As ChartArea In ChartAreas
                For Each ax As Axis In a.Axes
                    ax.ScaleMinimum = 0 : ax.ScaleMaximum = 100 : ax.ScaleInterval = 10
                Next
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If _initializing OrElse Width <= 0 OrElse Height <= 0 Then Return
            Using bmp As Bitmap = RenderBitmap()
                e.Graphics.DrawImageUnscaled(bmp, 0, 0)
            End Using
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            ' The renderer paints the whole background.
        End Sub

        ''' <summary>Draws the chart on a new bitmap of the control's size.</summary>
        Private Function RenderBitmap() As Bitmap
            Dim bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(bmp)
                LastLayout = ChartRenderer.Render(Me, g, New Rectangle(0, 0, bmp.Width, bmp.Height))
            End Using
            Return bmp
        End Function

        Private Shared Function ToImageFormat(format As ChartImageFormat) As ImageFormat
            Select Case format
                Case ChartImageFormat.Jpeg : Return ImageFormat.Jpeg
                Case ChartImageFormat.Bmp : Return ImageFormat.Bmp
                Case ChartImageFormat.Tiff : Return ImageFormat.Tiff
                Case ChartImageFormat.Gif : Return ImageFormat.Gif
                Case Else
                    ' Png, and the metafile formats, which Mono's GDI+ cannot write: a PNG is the nearest.
                    Return ImageFormat.Png
            End Select
        End Function

        ''' <summary>Writes the chart to a file in the given format.</summary>
        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using bmp As Bitmap = RenderBitmap()
                bmp.Save(imageFileName, ToImageFormat(format))
            End Using
        End Sub

        ''' <summary>Writes the chart to a stream in the given format.</summary>
        Public Sub SaveImage(imageStream As Stream, format As ChartImageFormat)
            Using bmp As Bitmap = RenderBitmap()
                bmp.Save(imageStream, ToImageFormat(format))
            End Using
        End Sub

        Public Sub SaveImage(imageFileName As String, format As ImageFormat)
            Using bmp As Bitmap = RenderBitmap()
                bmp.Save(imageFileName, format)
            End Using
        End Sub

        Public Sub SaveImage(imageStream As Stream, format As ImageFormat)
            Using bmp As Bitmap = RenderBitmap()
                bmp.Save(imageStream, format)
            End Using
        End Sub

        ''' <summary>Works the scales and layout out again by drawing off-screen.</summary>
        Friend Sub Recalculate()
            RenderBitmap().Dispose()
        End Sub

        ''' <summary>The layout of the last drawing, drawing once off-screen if the chart has not been drawn yet.</summary>
        Private Function CurrentLayout() As ChartRenderer.RenderResult
            If LastLayout Is Nothing Then Recalculate()
            Return LastLayout
        End Function

        ''' <summary>What lies at pixel (x, y): a data point, a zoom-reset button, the plotting area or nothing.</summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            Return CurrentLayout().HitTest(x, y)
        End Function

        Public Function HitTest(x As Integer, y As Integer, ignoreTransparent As Boolean) As HitTestResult
            ' The ignoreTransparent argument is ignored in this stub, so the result is always that
            ' of the two-argument HitTest; in the .NET chart, this argument decides whether
            ' transparent elements are skipped when looking for what lies at the pixel.
            Return HitTest(x, y)
        End Function

        ''' <summary>
        ''' This stub returns a match only when the topmost element at the pixel is of the requested
        ''' type, and an empty result otherwise. The .NET chart instead checks only elements of the
        ''' requested type, so it can find one that lies under another element.
        ''' </summary>
        Public Function HitTest(x As Integer, y As Integer, requestedElement As ChartElementType) As HitTestResult
            Dim r As HitTestResult = HitTest(x, y)
            If r.ChartElementType = requestedElement Then Return r
            Return New HitTestResult()
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim r As HitTestResult = HitTest(e.X, e.Y)
            If r.ChartElementType = ChartElementType.ScrollBarZoomReset AndAlso r.Axis IsNot Nothing Then
                Dim args As New ScrollBarEventArgs(r.Axis, e.X, e.Y, ScrollBarButtonType.ZoomReset)
                RaiseEvent AxisScrollBarClicked(Me, args)
                If Not args.IsHandled Then
                    r.Axis.ScaleView.ZoomReset()
                    RaiseEvent AxisViewChanged(Me, New ViewEventArgs(r.Axis, r.Axis.ScaleView.Position, r.Axis.ScaleView.Size))
                End If
            ElseIf e.Button = MouseButtons.Left AndAlso r.ChartArea IsNot Nothing AndAlso r.ChartElementType <> ChartElementType.Nothing Then
                Dim a As ChartArea = r.ChartArea
                If a.CursorX.IsUserEnabled OrElse a.CursorY.IsUserEnabled OrElse a.CursorX.IsUserSelectionEnabled OrElse a.CursorY.IsUserSelectionEnabled Then
                    _dragArea = a
                    _dragStart = e.Location
                    _dragging = False
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If _dragArea IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
                If Math.Abs(e.X - _dragStart.X) > 2 OrElse Math.Abs(e.Y - _dragStart.Y) > 2 Then _dragging = True
                If _dragging Then
                    For Each c As Cursor In {_dragArea.CursorX, _dragArea.CursorY}
                        If c.IsUserSelectionEnabled Then
                            c.SelectionStart = ValueAt(c, _dragStart)
                            c.SelectionEnd = ValueAt(c, e.Location)
                            RaiseEvent SelectionRangeChanging(Me, New CursorEventArgs(_dragArea, c.Axis, c.SelectionStart, c.SelectionEnd))
                        End If
                    Next
                End If
            Else
                UpdateToolTip(e.X, e.Y)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If _dragArea IsNot Nothing Then
                Dim a As ChartArea = _dragArea
                _dragArea = Nothing
                For Each c As Cursor In {a.CursorX, a.CursorY}
                    If _dragging AndAlso c.IsUserSelectionEnabled Then
                        Dim s As Double = ValueAt(c, _dragStart), f As Double = ValueAt(c, e.Location)
                        c.SelectionStart = Double.NaN
                        c.SelectionEnd = Double.NaN
                        RaiseEvent SelectionRangeChanged(Me, New CursorEventArgs(a, c.Axis, s, f))
                        If c.Axis.ScaleView.Zoomable AndAlso s <> f Then
                            Dim ax As Axis = c.Axis
                            Dim lo As Double = Math.Min(s, f), hi As Double = Math.Max(s, f)
                            Dim vargs As New ViewEventArgs(ax, lo, hi - lo)
                            RaiseEvent AxisViewChanging(Me, vargs)
                            ax.ScaleView.Zoom(lo, hi)
                            ZoomAligned(a, ax, lo, hi)
                            RaiseEvent AxisViewChanged(Me, vargs)
                        End If
                    ElseIf Not _dragging AndAlso c.IsUserEnabled Then
                        Dim args As New CursorEventArgs(a, c.Axis, ValueAt(c, e.Location))
                        RaiseEvent CursorPositionChanging(Me, args)
                        c.Position = args.NewPosition
                        RaiseEvent CursorPositionChanged(Me, args)
                    End If
                Next
                _dragging = False
            End If
            MyBase.OnMouseUp(e)
        End Sub

        ''' <summary>Zooms the same axis of the areas aligned with this one (AxesView), along their shared direction.</summary>
        Private Sub ZoomAligned(a As ChartArea, ax As Axis, lo As Double, hi As Double)
            For Each o As ChartArea In ChartAreas
                If o Is a Then Continue For
                Dim decl As ChartArea = Nothing
                If ChartRenderer.AlignTarget(Me, o) Is a Then decl = o
                If ChartRenderer.AlignTarget(Me, a) Is o Then decl = a
                If decl Is Nothing OrElse (decl.AlignmentStyle And AreaAlignmentStyles.AxesView) = 0 Then Continue For
                Dim sideBySide As Boolean = (decl.AlignmentOrientation And AreaAlignmentOrientations.Horizontal) <> 0
                Dim stacked As Boolean = (decl.AlignmentOrientation And AreaAlignmentOrientations.Vertical) <> 0
                If (ax.IsVertical AndAlso sideBySide) OrElse (Not ax.IsVertical AndAlso stacked) Then
                    o.Axes(CInt(ax.AxisName)).ScaleView.Zoom(lo, hi)
                End If
            Next
        End Sub

        ''' <summary>The value under a pixel on a cursor's axis, rounded to the cursor's interval.</summary>
        Private Function ValueAt(c As Cursor, p As Point) As Double
            Dim ax As Axis = c.Axis
            Return c.Snap(ax.PixelPositionToValue(If(ax.IsVertical, p.Y, p.X)))
        End Function

        Private Sub UpdateToolTip(x As Integer, y As Integer)
            Dim r As HitTestResult = HitTest(x, y)
            Dim text As String = ""
            If r.ChartElementType = ChartElementType.DataPoint AndAlso r.Series IsNot Nothing AndAlso r.PointIndex >= 0 AndAlso r.PointIndex < r.Series.Points.Count Then
                text = r.Series.Points(r.PointIndex).ToolTip
            End If
            Dim args As New ToolTipEventArgs(x, y, text, r)
            RaiseEvent GetToolTipText(Me, args)
            text = If(args.Text, "")
            If text <> _tipText Then
                _tipText = text
                If text.Length = 0 Then _tip.Hide(Me) Else _tip.Show(text, Me, x + 12, y + 12)
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _tipText = ""
            _tip.Hide(Me)
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>What HitTest found at a pixel.</summary>
    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType = ChartElementType.Nothing
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
        Public Property ChartArea As ChartArea
        Public Property Axis As Axis
        Public Property [Object] As Object
        Public Property SubObject As Object
    End Class

    Public Class ToolTipEventArgs
        Inherits EventArgs

        Public Sub New(x As Integer, y As Integer, text As String, result As HitTestResult)
            Me.X = x
            Me.Y = y
            Me.Text = text
            Me.HitTestResult = result
        End Sub

        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public Property Text As String
        Public ReadOnly Property HitTestResult As HitTestResult
    End Class

    Public Class CursorEventArgs
        Inherits EventArgs

        Public Sub New(chartArea As ChartArea, axis As Axis, newPosition As Double)
            Me.ChartArea = chartArea
            Me.Axis = axis
            Me.NewPosition = newPosition
            NewSelectionStart = Double.NaN
            NewSelectionEnd = Double.NaN
        End Sub

        Public Sub New(chartArea As ChartArea, axis As Axis, newSelectionStart As Double, newSelectionEnd As Double)
            Me.ChartArea = chartArea
            Me.Axis = axis
            NewPosition = Double.NaN
            Me.NewSelectionStart = newSelectionStart
            Me.NewSelectionEnd = newSelectionEnd
        End Sub

        Public ReadOnly Property ChartArea As ChartArea
        Public ReadOnly Property Axis As Axis
        Public Property NewPosition As Double
        Public Property NewSelectionStart As Double
        Public Property NewSelectionEnd As Double
    End Class

    Public Class ScrollBarEventArgs
        Inherits EventArgs

        Public Sub New(axis As Axis, x As Integer, y As Integer, buttonType As ScrollBarButtonType)
            Me.Axis = axis
            Me.ChartArea = axis.Area
            MousePositionX = x
            MousePositionY = y
            Me.ButtonType = buttonType
        End Sub

        Public ReadOnly Property Axis As Axis
        Public ReadOnly Property ChartArea As ChartArea
        Public ReadOnly Property ButtonType As ScrollBarButtonType
        Public ReadOnly Property MousePositionX As Integer
        Public ReadOnly Property MousePositionY As Integer
        Public Property IsHandled As Boolean
    End Class

    Public Class ViewEventArgs
        Inherits EventArgs

        Public Sub New(axis As Axis, newPosition As Double, newSize As Double)
            Me.Axis = axis
            Me.ChartArea = axis.Area
            Me.NewPosition = newPosition
            Me.NewSize = newSize
        End Sub

        Public ReadOnly Property Axis As Axis
        Public ReadOnly Property ChartArea As ChartArea
        Public Property NewPosition As Double
        Public Property NewSize As Double
    End Class

End Namespace
