' Holds the main form's handlers for chart styling, window arrangement, ribbon theme and screen
' capture. Each set routine stores the chosen value in a field of _Shared first and then copies
' that same field into My.Settings, so the value in use and the saved value stay equal.
' SetVisualStyle keeps the C1 ribbon, the DotNetBar style manager and the matching theme button in
' step. The capture handler turns the form's client area into a bitmap and puts it on the
' clipboard.
Imports DevComponents.DotNetBar
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting
Imports time = System.DateTime


Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Ribbon whose VisualStyle SetVisualStyle changes; WithEvents lets handlers on this form
    ''' subscribe to its events.
    ''' </summary>
    Private WithEvents c1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon

    ''' <summary>
    ''' The _Shared field is written before My.Settings reads it back, so the saved value is
    ''' whatever _Shared now holds.
    ''' </summary>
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
    Public Sub setXAxisStyle(ByVal selected As Single)
        ' CInt rounds the Single to the nearest whole number, with halves going to the even number
        ' (2.5 gives 2, 3.7 gives 4), and the result is cast to ChartDashStyle. Out-of-range
        ' integers are not checked here.
        _Shared.ChartAxisXLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.XAxisStyle = _Shared.ChartAxisXLineStyle
    End Sub
    ''' <summary>
    ''' Widths are rounded by CInt in the same way as the styles, so a fractional width such as 1.4
    ''' is saved as 1.
    ''' </summary>
    Public Sub setXAxisWidth(ByVal selected As Single)
        _Shared.ChartAxisXLineWidth = CInt(selected)
        My.Settings.XAxisWidth = _Shared.ChartAxisXLineWidth
    End Sub
    Public Sub setXGridStyle(ByVal selected As Single)
        _Shared.ChartAxisXMajorGridLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.XGridStyle = _Shared.ChartAxisXMajorGridLineStyle
    End Sub
    Public Sub setXGridWidth(ByVal selected As Single)
        _Shared.ChartAxisXMajorGridLineWidth = CInt(selected)
        My.Settings.XGridWidth = _Shared.ChartAxisXMajorGridLineWidth
    End Sub
    Public Sub setYAxisStyle(ByVal selected As Single)
        _Shared.ChartAxisYLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.YAxisStyle = _Shared.ChartAxisYLineStyle
    End Sub
    Public Sub setYAxisWidth(ByVal selected As Single)
        _Shared.ChartAxisYLineWidth = CInt(selected)
        My.Settings.YAxisWidth = _Shared.ChartAxisYLineWidth
    End Sub
    Public Sub setYGridStyle(ByVal selected As Single)
        _Shared.ChartAxisYMajorGridLineStyle = CType(CInt(selected), ChartDashStyle)
        My.Settings.YGridStyle = _Shared.ChartAxisYMajorGridLineStyle
    End Sub
    Public Sub setYGridWidth(ByVal selected As Single)
        _Shared.ChartAxisYMajorGridLineWidth = CInt(selected)
        My.Settings.YGridWidth = _Shared.ChartAxisYMajorGridLineWidth
    End Sub
    ''' <summary>
    ''' One flag updates both the _Shared value and the saved setting.
    ''' </summary>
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
    ''' The Single becomes a GradientStyle enum member through the same CInt rounding used for the
    ''' dash styles.
    ''' </summary>
    Public Sub setChartBackStyle(ByVal selected As Single)
        _Shared.ChartChartBackGradientType = CType(CInt(selected), GradientStyle)
        My.Settings.ChartBackGradientType = _Shared.ChartChartBackGradientType
    End Sub


    Public Sub setChartBorderColor(ByVal SelectedColor As Color)
        _Shared.ChartBorderColor = SelectedColor
        My.Settings.BorderColor = _Shared.ChartBorderColor
    End Sub
    ''' <summary>
    ''' This writes ChartBackGradientEndColor and BackGradientEndColor, the fields without the
    ''' doubled "Chart" prefix. setChartGradForeColor writes the ChartChart field instead.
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

    Public Sub setSeriesShadow(ByVal selected As Integer)
        _Shared.SeriesShadowOffset = selected
        My.Settings.SeriesShadowOffset = _Shared.SeriesShadowOffset
    End Sub




    ''' <summary>
    ''' Writes ChartBackColor and BackColor, not the ChartChartBackColor field that
    ''' setChartBackColor uses.
    ''' </summary>
    Public Sub setChartBorderBackColor(ByVal SelectedColor As Color)
        _Shared.ChartBackColor = SelectedColor
        My.Settings.BackColor = _Shared.ChartBackColor
    End Sub
    ''' <summary>
    ''' Takes an Integer, so it casts straight to ChartDashStyle with no rounding, unlike the
    ''' Single-based style setters above.
    ''' </summary>
    Public Sub setChartBorderStyle(ByVal selected As Integer)
        _Shared.ChartBorderStyle = CType(selected, ChartDashStyle)
        My.Settings.BorderStyle = _Shared.ChartBorderStyle
    End Sub
    ''' <summary>
    ''' Casts the Integer directly to GradientStyle and saves it under BackGradientType.
    ''' </summary>
    Public Sub setChartBorderBackStyle(ByVal selected As Integer)
        _Shared.ChartBackGradientType = CType(selected, GradientStyle)
        My.Settings.BackGradientType = _Shared.ChartBackGradientType
    End Sub

    ''' <summary>
    ''' LayoutMdi arranges this form's MDI child windows. The three layout buttons differ only in
    ''' the MdiLayout value they pass.
    ''' </summary>
    Private Sub btnTileHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTileHorizontal.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)


    End Sub

    Private Sub btnTileVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTileVertical.Click
        Me.LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub btnCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCascade.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    ''' <summary>
    ''' Closing the main form goes through the normal FormClosing and FormClosed events.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The match is an exact, case-sensitive string comparison. A name outside the seven listed
    ''' leaves the ribbon, the style manager and the buttons as they were.
    ''' </summary>
    Public Sub SetVisualStyle(ByVal myStyle As String)

        ' Each branch sets three things together: the ribbon style, the DotNetBar global style,
        ' and the Pressed state of the button for that theme.
        If myStyle = "Office2007Blue" Then
            Me.c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Blue
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
            blue2007Button.Pressed = True
        ElseIf myStyle = "Office2007Silver" Then
            Me.c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Silver
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
            silver2007Button.Pressed = True

        ElseIf myStyle = "Office2007Black" Then
            Me.c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Black
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
            black2007Button.Pressed = True

        ElseIf myStyle = "Office2010Blue" Then
            Me.c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            blue2010Button.Pressed = True

        ElseIf myStyle = "Office2010Silver" Then
            Me.c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Silver
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            silver2010Button.Pressed = True

        ElseIf myStyle = "Office2010Black" Then
            Me.c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
            ' The DotNetBar style chosen for Office2010Black is VisualStudio2010Blue, not an
            ' Office black style.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.VisualStudio2010Blue
            black2010Button.Pressed = True

        ElseIf myStyle = "Windows7" Then
            Me.c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Windows7
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
            windows7Button.Pressed = True


        End If
    End Sub

    ''' <summary>
    ''' Captures the form and copies the image to the clipboard, then confirms with a message box.
    ''' </summary>
    Private Sub btnScreenCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreenCapture.Click
        Dim bmp As System.Drawing.Bitmap
        ' The area.clientRectangle argument asks for the client rectangle of this form.
        bmp = _Shared.captureForm(Me, _Shared.area.clientRectangle)
        ' Passing True to SetDataObject keeps the data on the system clipboard after the
        ' application exits. Because the clipboard holds the image, bmp can be disposed on the
        ' next line.
        Clipboard.SetDataObject(bmp, True)
        ' Releases the bitmap's GDI resources once the clipboard holds the image.
        bmp.Dispose()
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


End Class
