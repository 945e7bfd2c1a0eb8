Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Reading fnt.Name fails first when fnt is Nothing, so the catch shows the message and neither
    ''' _Shared nor the settings change. Size is in the font's own Unit.
    ''' </summary>
    Public Sub setAxisFont(ByVal fnt As Font)

        Try
            _Shared.AxisFont = fnt.Name
            _Shared.AxisFontSize = fnt.Size
            My.Settings.AxisFont = _Shared.AxisFont
            My.Settings.AxisFontSize = _Shared.AxisFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' CInt rounds halves to the nearest even number, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Sub setAxisDPs(ByVal selected As Single)

        ' Each setter writes _Shared first and then copies the _Shared value into My.Settings, so
        ' the two always hold the same converted value.
        _Shared.AxisUnits = CInt(selected)
        My.Settings.AxisUnits = _Shared.AxisUnits

    End Sub
    Public Sub setAxisLabelColor(ByVal SelectedColor As Color)

        _Shared.ChartAxisLabelColor = SelectedColor
        My.Settings.AxisLabelColor = _Shared.ChartAxisLabelColor

    End Sub
    Public Sub setXAxisColor(ByVal SelectedColor As Color)

        _Shared.ChartAxisXLineColor = SelectedColor
        My.Settings.XAxisColor = _Shared.ChartAxisXLineColor

    End Sub
    Public Sub setXAxisGridColor(ByVal SelectedColor As Color)

        _Shared.ChartAxisXMajorGridLineColor = SelectedColor
        My.Settings.XGridColor = _Shared.ChartAxisXMajorGridLineColor

    End Sub
    Public Sub setYAxisColor(ByVal SelectedColor As Color)

        _Shared.ChartAxisYLineColor = SelectedColor
        My.Settings.YAxisColor = _Shared.ChartAxisYLineColor

    End Sub
    Public Sub setYAxisGridColor(ByVal SelectedColor As Color)

        _Shared.ChartAxisYMajorGridLineColor = SelectedColor
        My.Settings.YGridColor = _Shared.ChartAxisYMajorGridLineColor

    End Sub
    ''' <summary>
    ''' Style setters store the enum as its Integer value in settings, so later reads must cast it
    ''' back to ChartDashStyle.
    ''' </summary>
    Public Sub setXAxisStyle(ByVal selected As Single)

        _Shared.ChartAxisXLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.XAxisStyle = CInt(_Shared.ChartAxisXLineStyle)

    End Sub
    Public Sub setXAxisWidth(ByVal selected As Single)

        _Shared.ChartAxisXLineWidth = CInt(selected)
        My.Settings.XAxisWidth = _Shared.ChartAxisXLineWidth

    End Sub
    Public Sub setXGridStyle(ByVal selected As Single)

        _Shared.ChartAxisXMajorGridLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.XGridStyle = CInt(_Shared.ChartAxisXMajorGridLineStyle)

    End Sub
    Public Sub setXGridWidth(ByVal selected As Single)

        _Shared.ChartAxisXMajorGridLineWidth = CInt(selected)
        My.Settings.XGridWidth = _Shared.ChartAxisXMajorGridLineWidth

    End Sub
    Public Sub setYAxisStyle(ByVal selected As Single)

        _Shared.ChartAxisYLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.YAxisStyle = CInt(_Shared.ChartAxisYLineStyle)

    End Sub
    Public Sub setYAxisWidth(ByVal selected As Single)

        _Shared.ChartAxisYLineWidth = CInt(selected)
        My.Settings.YAxisWidth = _Shared.ChartAxisYLineWidth

    End Sub
    Public Sub setYGridStyle(ByVal selected As Single)

        _Shared.ChartAxisYMajorGridLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.YGridStyle = CInt(_Shared.ChartAxisYMajorGridLineStyle)

    End Sub
    Public Sub setYGridWidth(ByVal selected As Single)

        _Shared.ChartAxisYMajorGridLineWidth = CInt(selected)
        My.Settings.YGridWidth = _Shared.ChartAxisYMajorGridLineWidth

    End Sub
    Public Sub setChartTransparent(ByVal selected As Boolean)

        _Shared.Transparent = selected
        My.Settings.Transparent = _Shared.Transparent

    End Sub
    Public Sub setChartBackColor(ByVal SelectedColor As Color)

        _Shared.ChartChartBackColor = SelectedColor
        My.Settings.ChartBackColor = _Shared.ChartChartBackColor

    End Sub
    Public Sub setChartGradForeColor(ByVal SelectedColor As Color)

        _Shared.ChartChartBackGradientEndColor = SelectedColor
        My.Settings.ChartBackGradientEndColor = _Shared.ChartChartBackGradientEndColor

    End Sub
    ''' <summary>
    ''' Same enum-as-Integer storage as the dash styles, here for GradientStyle.
    ''' </summary>
    Public Sub setChartBackStyle(ByVal selected As Single)

        _Shared.ChartChartBackGradientType = CType(CInt(selected), GradientStyle)
        My.Settings.ChartBackGradientType = CInt(_Shared.ChartChartBackGradientType)

    End Sub
    Public Sub setChartBorderColor(ByVal SelectedColor As Color)

        _Shared.ChartBorderColor = SelectedColor
        My.Settings.BorderColor = _Shared.ChartBorderColor

    End Sub
    ''' <summary>
    ''' The border setters write the ChartBack* properties without the doubled "Chart" prefix. The
    ''' ChartChart* properties are written only by the chart background setters above.
    ''' </summary>
    Public Sub setChartBorderForeColor(ByVal SelectedColor As Color)

        _Shared.ChartBackGradientEndColor = SelectedColor
        My.Settings.BackGradientEndColor = _Shared.ChartBackGradientEndColor

    End Sub
    Public Sub setChartBorderWidth(ByVal selected As Integer)

        _Shared.ChartBorderWidth = selected
        My.Settings.BorderWidth = _Shared.ChartBorderWidth

    End Sub
    Public Sub setChartShadow(ByVal selected As Integer)

        _Shared.ChartShadowOffset = selected
        My.Settings.ShadowOffset = _Shared.ChartShadowOffset

    End Sub
    Public Sub setChartBorderBackColor(ByVal SelectedColor As Color)

        _Shared.ChartBackColor = SelectedColor
        My.Settings.BackColor = _Shared.ChartBackColor

    End Sub
    Public Sub setChartBorderStyle(ByVal selected As Integer)

        _Shared.ChartBorderStyle = CType(selected, ChartDashStyle)
        My.Settings.BorderStyle = CInt(_Shared.ChartBorderStyle)

    End Sub
    Public Sub setChartBorderBackStyle(ByVal selected As Integer)

        _Shared.ChartBackGradientType = CType(selected, GradientStyle)
        My.Settings.BackGradientType = CInt(_Shared.ChartBackGradientType)

    End Sub

#Region "File Handlers"

    ''' <summary>
    ''' LayoutMdi arranges only this form's MDI child windows.
    ''' </summary>
    Private Sub btnTileHorizontal_Click(sender As System.Object, e As System.EventArgs)

        LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub btnTileVertical_Click(sender As System.Object, e As System.EventArgs)

        LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub btnCascade_Click(sender As System.Object, e As System.EventArgs)

        LayoutMdi(MdiLayout.Cascade)

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so a handler there can still cancel the exit.
    ''' </summary>
    Private Sub ExitButton_Click(sender As System.Object, e As System.EventArgs) Handles ExitButton.Click

        Close()

    End Sub

#End Region

    ''' <summary>
    ''' StyleManager.Style is set on the type, so the theme applies to every DotNetBar form. Any
    ''' other string, including Nothing, leaves the current style unchanged.
    ''' </summary>
    Public Sub SetVisualStyle(ByVal myStyle As String)

        If myStyle = "Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
        ElseIf myStyle = "Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
        ElseIf myStyle = "Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
        End If

    End Sub


    Private Sub btnScreenCapture_Click(sender As System.Object, e As System.EventArgs) Handles btnScreenCapture.Click

        ' Passing True keeps the captured image on the clipboard after the application exits.
        System.Windows.Forms.Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", "EORgui", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
