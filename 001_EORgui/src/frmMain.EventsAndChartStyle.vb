' Handles the main window's startup and its ribbon and menu events. At load it restores the visual
' style and every saved chart, legend, font and series preference from My.Settings into the
' _Shared fields, then gives the property grid an AppSettings object. Each public set* method
' takes one new choice, stores it in a _Shared field and copies that same value to the matching
' My.Settings entry, which is the pair frmMain_Load reads on the next start. The other handlers
' open each model form as an MDI child, arrange the children, show About and help, copy a window
' image to the clipboard, and close the program.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Copies each saved preference into the _Shared field that the model forms read when they
        ' set up their charts. Each pair is the one the set* methods below write.
        myVisualStyle = My.Settings.VisualStyle
        ' SetVisualStyle changes the style only for the three names it knows. A stored value that
        ' is none of "Black", "Silver" or "Blue" leaves the current style in place, while
        ' myVisualStyle still keeps the raw string.
        SetVisualStyle(myVisualStyle)
        _Shared.Transparent = My.Settings.Transparent
        _Shared.ChartBackColor = My.Settings.BackColor
        _Shared.ChartChartBackColor = My.Settings.ChartBackColor
        _Shared.ChartBackGradientEndColor = My.Settings.BackGradientEndColor
        _Shared.ChartChartBackGradientEndColor = My.Settings.ChartBackGradientEndColor
        ' Gradient and dash styles are stored in My.Settings as integers and cast back to their
        ' enum types here. The setters below do the reverse with CInt, so a saved value comes back
        ' unchanged.
        _Shared.ChartBackGradientType = CType(My.Settings.BackGradientType, GradientStyle)
        _Shared.ChartChartBackGradientType = CType(My.Settings.ChartBackGradientType, GradientStyle)
        _Shared.ChartLabelColor = My.Settings.LabelColor
        _Shared.ChartAxisLabelColor = My.Settings.AxisLabelColor
        _Shared.ChartAxisXLineColor = My.Settings.XAxisColor
        _Shared.ChartAxisYLineColor = My.Settings.YAxisColor
        _Shared.ChartAxisXMajorGridLineColor = My.Settings.XGridColor
        _Shared.ChartAxisYMajorGridLineColor = My.Settings.YGridColor
        _Shared.ChartAxisXLineStyle = CType(My.Settings.XAxisStyle, ChartDashStyle)
        _Shared.ChartAxisYLineStyle = CType(My.Settings.YAxisStyle, ChartDashStyle)
        _Shared.ChartAxisXMajorGridLineStyle = CType(My.Settings.XGridStyle, ChartDashStyle)
        _Shared.ChartAxisYMajorGridLineStyle = CType(My.Settings.YGridStyle, ChartDashStyle)
        _Shared.ChartAxisXLineWidth = My.Settings.XAxisWidth
        _Shared.ChartAxisYLineWidth = My.Settings.YAxisWidth
        _Shared.ChartAxisXMajorGridLineWidth = My.Settings.XGridWidth
        _Shared.ChartAxisYMajorGridLineWidth = My.Settings.YGridWidth
        _Shared.ChartBorderColor = My.Settings.BorderColor
        _Shared.ChartBorderStyle = CType(My.Settings.BorderStyle, ChartDashStyle)
        _Shared.ChartBorderWidth = My.Settings.BorderWidth
        _Shared.ChartShadowOffset = My.Settings.ShadowOffset
        ' Fonts are kept as a name plus a size, not as a Font object. setAxisFont and
        ' setLegendFont split a chosen Font the same way.
        _Shared.AxisFont = My.Settings.AxisFont
        _Shared.AxisFontSize = My.Settings.AxisFontSize
        _Shared.AxisUnits = My.Settings.AxisUnits
        _Shared.LegendFont = My.Settings.LegendFont
        _Shared.LegendFontSize = My.Settings.LegendFontSize
        _Shared.LegendType = My.Settings.LegendType
        _Shared.LegendDock = My.Settings.LegendDock
        _Shared.LegendAlign = My.Settings.LegendAlign
        _Shared.LegendPlace = My.Settings.LegendPlace
        _Shared.ReportFont = My.Settings.ReportFont
        _Shared.ReportFontSize = My.Settings.ReportFontSize
        _Shared.SelectColorOilRate = My.Settings.ColorOilRate
        _Shared.SelectColorWaterRate = My.Settings.ColorWaterRate
        _Shared.SelectColorLiquidRate = My.Settings.ColorLiquidRate
        _Shared.SelectColorWatInjRate = My.Settings.ColorWatInjRate
        _Shared.SelectColorCum = My.Settings.ColorCum
        _Shared.SelectColorCO2Rate = My.Settings.ColorCO2Rate
        _Shared.SelectColorCO2InjRate = My.Settings.ColorCO2InjRate
        _Shared.SelectColorSurfactantRate = My.Settings.ColorSurfactantRate
        _Shared.SelectColorPolymerRate = My.Settings.ColorPolymerRate
        _Shared.SelectColorSteamRate = My.Settings.ColorSteamRate
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        _Shared.SeriesBackGradientType = CType(My.Settings.SeriesBackGradientType, GradientStyle)
        _Shared.SeriesEndColor = My.Settings.SeriesEndColor
        _Shared.SeriesBorderColor = My.Settings.SeriesBorderColor

        ' This is assigned last, after every _Shared field holds its saved value. The grid then
        ' shows the properties of a new AppSettings object.
        chtPropertyGrid.SelectedObject = New AppSettings

    End Sub

    ''' <summary>
    ''' Opens a model form as an MDI child of this window.
    ''' </summary>
    Private Sub ShowChild(ByVal ChildForm As Form)
        ' MdiParent must be set before Show so that the form opens inside this window rather than
        ' as a separate top-level window. Focus then brings it in front of the other children.
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub btnQuickScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickScreen.Click
        ' Each click builds a new instance, so pressing the same button twice opens two
        ' independent windows of that model.
        ShowChild(New frmQuickScreen)
    End Sub

    Private Sub mnuC02Execute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuC02Execute.Click
        ShowChild(New frmCO2Flood)
    End Sub

    Private Sub mnuPolymerExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPolymerExecute.Click
        ShowChild(New frmPolymer)
    End Sub

    Private Sub mnuChemicalExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChemicalExecute.Click
        ShowChild(New frmChemicalFlood)
    End Sub

    Private Sub mnuInsituExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsituExecute.Click
        ShowChild(New frmCombustion)
    End Sub

    Private Sub mnuSteamExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSteamExecute.Click
        ShowChild(New frmSteamFlood)
    End Sub

    Private Sub mnuInfillExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInfillExecute.Click
        ShowChild(New frmInfill)
    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click, mnuHelpAbout.Click

        Dim frmAbout As New frmAbout
        frmAbout.ShowDialog(Me)
        ' Forms shown with ShowDialog are not disposed when they close, so the dialog is released
        ' here once ShowDialog returns.
        frmAbout.Dispose()

    End Sub

    ''' <summary>
    ''' One help file, beside the program, serves F1 and every "Help" item of the side bar.
    ''' </summary>
    Private Sub F1HelpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1HelpButton.Click, btnScreenHelp.Click, _
        mnuC02Help.Click, mnuPolymerHelp.Click, mnuChemicalHelp.Click, mnuInsituHelp.Click, mnuSteamHelp.Click, mnuInfillHelp.Click

        ' The path is built from the program's own folder, not the current directory. ItsThere is
        ' a field kept outside this method and is overwritten on every call.
        ItsThere = FileExists(Application.StartupPath & "\EORguiHelp.chm")

        If ItsThere = True Then
            Help.ShowHelp(Me, Application.StartupPath & "\EORguiHelp.chm")
        Else
            ' Shown when no help file sits beside the program; no help window opens in that case.
            MessageBox.Show("Error loading help file EORguiHelp.chm", "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' The legend setters keep the AppSettings choice in _Shared, which the model forms read when
    ''' they set up their charts, and in My.Settings for the next run.
    ''' </summary>
    Public Sub setLegendFont(ByVal fnt As Font)

        Try
            ' If fnt is Nothing, this first line throws, so neither _Shared nor My.Settings
            ' changes. The error text is then shown under the window's caption instead of reaching
            ' the caller.
            _Shared.LegendFont = fnt.Name
            _Shared.LegendFontSize = fnt.Size
            My.Settings.LegendFont = _Shared.LegendFont
            My.Settings.LegendFontSize = _Shared.LegendFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Legend type, dock, alignment and place are stored as the strings passed in, with no check
    ''' here on what those strings contain.
    ''' </summary>
    Public Sub setLegendType(ByVal selected As String)

        _Shared.LegendType = selected
        My.Settings.LegendType = _Shared.LegendType

    End Sub
    Public Sub setLegendPosition(ByVal selected As String)

        _Shared.LegendDock = selected
        My.Settings.LegendDock = _Shared.LegendDock

    End Sub
    Public Sub setLegendAlignment(ByVal selected As String)

        _Shared.LegendAlign = selected
        My.Settings.LegendAlign = _Shared.LegendAlign

    End Sub
    Public Sub setLegendPlace(ByVal selected As String)

        _Shared.LegendPlace = selected
        My.Settings.LegendPlace = _Shared.LegendPlace

    End Sub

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
    Public Sub setAxisDPs(ByVal selected As Single)

        ' CInt rounds the Single to the nearest integer, with halves going to the even neighbour.
        ' For example, 2.4 gives 2, 2.5 gives 2 and 3.5 gives 4.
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
    Public Sub setXAxisStyle(ByVal selected As Single)

        ' The Single is first rounded by CInt and then cast to ChartDashStyle. CType does not
        ' compare the number with the enum's named values, so 1.6 becomes whatever style has the
        ' value 2.
        _Shared.ChartAxisXLineStyle = CType(CInt(selected), ChartDashStyle)
        ' The style is stored back as an integer, which is the form frmMain_Load casts from.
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

        ' This writes the ChartChartBackColor / ChartBackColor pair. setChartBorderBackColor
        ' writes the other pair (ChartBackColor / BackColor), so the two setters are not
        ' interchangeable.
        _Shared.ChartChartBackColor = SelectedColor
        My.Settings.ChartBackColor = _Shared.ChartChartBackColor

    End Sub
    Public Sub setChartGradForeColor(ByVal SelectedColor As Color)

        ' This sets the end colour of the same gradient whose type setChartBackStyle chooses.
        ' setChartBorderForeColor sets the end colour of the other gradient.
        _Shared.ChartChartBackGradientEndColor = SelectedColor
        My.Settings.ChartBackGradientEndColor = _Shared.ChartChartBackGradientEndColor

    End Sub
    Public Sub setChartBackStyle(ByVal selected As Single)

        _Shared.ChartChartBackGradientType = CType(CInt(selected), GradientStyle)
        My.Settings.ChartBackGradientType = CInt(_Shared.ChartChartBackGradientType)

    End Sub
    Public Sub setChartBorderColor(ByVal SelectedColor As Color)

        _Shared.ChartBorderColor = SelectedColor
        My.Settings.BorderColor = _Shared.ChartBorderColor

    End Sub
    Public Sub setChartBorderForeColor(ByVal SelectedColor As Color)

        ' Despite the Border name, this writes the ChartBackGradientEndColor /
        ' BackGradientEndColor pair, which is the one frmMain_Load fills from
        ' BackGradientEndColor.
        _Shared.ChartBackGradientEndColor = SelectedColor
        My.Settings.BackGradientEndColor = _Shared.ChartBackGradientEndColor

    End Sub
    Public Sub setChartBorderWidth(ByVal selected As Integer)

        ' The value arrives as an Integer, so it is stored exactly as given, including zero or a
        ' negative number.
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

        ' The value arrives as an Integer, so unlike the Single setters above there is no rounding
        ' step before the cast.
        _Shared.ChartBorderStyle = CType(selected, ChartDashStyle)
        My.Settings.BorderStyle = CInt(_Shared.ChartBorderStyle)

    End Sub
    Public Sub setChartBorderBackStyle(ByVal selected As Integer)

        _Shared.ChartBackGradientType = CType(selected, GradientStyle)
        My.Settings.BackGradientType = CInt(_Shared.ChartBackGradientType)

    End Sub

#Region "File Handlers"

    Private Sub btnTileHorizontal_Click(sender As System.Object, e As System.EventArgs) Handles btnTileHorizontal.Click, mnuTileHorizontal.Click

        ' LayoutMdi arranges only this window's MDI children. With no model form open, it has no
        ' visible effect.
        LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub btnTileVertical_Click(sender As System.Object, e As System.EventArgs) Handles btnTileVertical.Click, mnuTileVertical.Click

        LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub btnCascade_Click(sender As System.Object, e As System.EventArgs) Handles btnCascade.Click, mnuCascade.Click

        LayoutMdi(MdiLayout.Cascade)

    End Sub

    Private Sub ExitButton_Click(sender As System.Object, e As System.EventArgs) Handles ExitButton.Click, mnuExit.Click

        ' Closing the MDI parent first raises the closing events of each open child, so any child
        ' that cancels its own close also stops this one.
        Close()

    End Sub

#End Region

    Public Sub SetVisualStyle(ByVal myStyle As String)

        ' Each branch needs an exact string match. Any other value falls through all three
        ' branches, and the StyleManager style stays as it was. The style is set on StyleManager,
        ' not on this form alone.
        If myStyle = "Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
        ElseIf myStyle = "Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
        ElseIf myStyle = "Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
        End If

    End Sub


    Private Sub btnScreenCapture_Click(sender As System.Object, e As System.EventArgs) Handles btnScreenCapture.Click

        ' The Using block disposes the captured image after it has been placed on the clipboard.
        ' Passing True asks Windows to keep the clipboard data after the program exits.
        Using capturedImage As Image = ScreenCapture.GrabWindow(Me.Handle.ToInt32)
            System.Windows.Forms.Clipboard.SetDataObject(capturedImage, True)
        End Using
        ' This line is reached only if neither the capture nor the clipboard call threw.
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", "EORgui", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
