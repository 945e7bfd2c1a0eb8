Imports System.IO
Imports System.Threading.Thread
Imports C1.C1Excel
Imports C1.Win.C1Ribbon
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb
Imports System.Object
Imports C1.C1Pdf
Imports C1.Win.C1Command
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports alglib
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Ribbon
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Holds the form's MdiClient once frmMain_Load finds it. WithEvents lets cli_Paint and
    ''' cli_Resize handle its events once it is assigned, and no such event is handled while it is
    ''' still Nothing.
    ''' </summary>
    Private WithEvents cli As MdiClient

    ''' <summary>
    ''' Runs once when the form loads. It finds the MDI client, takes the logo image, applies the
    ''' saved visual style, copies the saved chart preferences into _Shared, and binds the property
    ''' grid. MyBitmap has to be set before the client paints, because cli_Paint reads its Width and
    ''' Height.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ItsThere = File.Exists(myLicenseFile)
        If ItsThere = True Then
        End If
        ' MsgBox is modal, so Load waits here until the message is dismissed, and all the setup
        ' below runs after that.
        MsgBox("This is a fully functional application")

        ' The MdiClient is the control that hosts the child tool forms, and the logo is painted on
        ' it. It is found by its type name, and cli stays Nothing if no such control is present.
        For Each sub_control As Control In Me.Controls
            ' The test is on the exact type name, so a class derived from MdiClient would not
            ' match. If more than one control matched, the last one found would be kept.
            If sub_control.[GetType]().Name = "MdiClient" Then
                cli = DirectCast(sub_control, MdiClient)
            End If
        Next
        ' Only the logo image is kept from this form; the form itself is never shown.
        Dim bmp As New frmLOGO
        MyBitmap = bmp.pictLOGO.Image

        ' Perform your initializations here
        myVisualStyle = My.Settings.VisualStyle
        ' SetVisualStyle changes nothing for a name it does not recognise. An empty or unknown
        ' saved style leaves the ribbon style, the global DotNetBar style and every toggle as they
        ' were.
        SetVisualStyle(_Shared.myVisualStyle)
        ' Copies each saved preference into its matching _Shared field so that tool forms opened
        ' later start from these values. The names on both sides are not always the same, so check
        ' the pair when adding a setting.
        _Shared.Transparent = My.Settings.Transparent
        ' BackColor is read into ChartBackColor and ChartBackColor into ChartChartBackColor. These
        ' are the same pairs that setChartBorderBackColor and setChartBackColor write, so a colour
        ' saved by either setter returns to the same field here.
        _Shared.ChartBackColor = My.Settings.BackColor
        _Shared.ChartChartBackColor = My.Settings.ChartBackColor
        ' BackGradientEndColor is the setting that setChartBorderForeColor writes.
        ' ChartBackGradientEndColor is the one that setChartGradForeColor writes.
        _Shared.ChartBackGradientEndColor = My.Settings.BackGradientEndColor
        _Shared.ChartChartBackGradientEndColor = My.Settings.ChartBackGradientEndColor
        ' BackGradientType pairs with setChartBorderBackStyle, and ChartBackGradientType pairs
        ' with setChartBackStyle.
        _Shared.ChartBackGradientType = My.Settings.BackGradientType
        _Shared.ChartChartBackGradientType = My.Settings.ChartBackGradientType
        _Shared.ChartLabelColor = My.Settings.LabelColor
        _Shared.ChartAxisLabelColor = My.Settings.AxisLabelColor
        _Shared.ChartAxisXLineColor = My.Settings.XAxisColor
        _Shared.ChartAxisYLineColor = My.Settings.YAxisColor
        _Shared.ChartAxisXMajorGridLineColor = My.Settings.XGridColor
        _Shared.ChartAxisYMajorGridLineColor = My.Settings.YGridColor
        ' The four line styles here and the four widths below are read back from the settings that
        ' the axis and grid style and width setters write. Those setters rounded their Single
        ' input with CInt before saving.
        _Shared.ChartAxisXLineStyle = My.Settings.XAxisStyle
        _Shared.ChartAxisYLineStyle = My.Settings.YAxisStyle
        _Shared.ChartAxisXMajorGridLineStyle = My.Settings.XGridStyle
        _Shared.ChartAxisYMajorGridLineStyle = My.Settings.YGridStyle
        _Shared.ChartAxisXLineWidth = My.Settings.XAxisWidth
        _Shared.ChartAxisYLineWidth = My.Settings.YAxisWidth
        _Shared.ChartAxisXMajorGridLineWidth = My.Settings.XGridWidth
        _Shared.ChartAxisYMajorGridLineWidth = My.Settings.YGridWidth
        ' The border colour, style and width come from the settings that setChartBorderColor,
        ' setChartBorderStyle and setChartBorderWidth save. The two shadow offsets come from
        ' setChartShadow and setSeriesShadow.
        _Shared.ChartBorderColor = My.Settings.BorderColor
        _Shared.ChartBorderStyle = My.Settings.BorderStyle
        _Shared.ChartBorderWidth = My.Settings.BorderWidth
        _Shared.ChartShadowOffset = My.Settings.ShadowOffset
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        ' Each font is kept as two settings, a name and a size, which are the two values
        ' setAxisFont and setLegendFont take from a Font.
        _Shared.AxisFont = My.Settings.AxisFont
        _Shared.AxisFontSize = My.Settings.AxisFontSize
        _Shared.LegendFont = My.Settings.LegendFont
        _Shared.LegendFontSize = My.Settings.LegendFontSize
        ' These four strings are the values the legend setters below store unchanged, both here
        ' and in the settings.
        _Shared.LegendType = My.Settings.LegendType
        _Shared.LegendDock = My.Settings.LegendDock
        _Shared.LegendAlign = My.Settings.LegendAlign
        _Shared.LegendPlace = My.Settings.LegendPlace
        ' AxisUnits is the whole number that setAxisDPs saves after rounding.
        _Shared.AxisUnits = My.Settings.AxisUnits
        _Shared.MarkerSize = My.Settings.MarkerSize
        ' From here on, each plotted quantity has a marker setting and a colour setting. They are
        ' copied into a SelectMarker field and a SelectColor field with the same suffix, so a new
        ' series needs both pairs added.
        _Shared.SelectMarkerkro = My.Settings.Markerkro
        _Shared.SelectMarkerkrw = My.Settings.Markerkrw
        _Shared.SelectMarkerfw = My.Settings.Markerfw
        _Shared.SelectMarkerWelgeSL = My.Settings.MarkerWelgeSL
        _Shared.SelectMarkerDiffuseY1 = My.Settings.MarkerDiffuseY1
        _Shared.SelectMarkerDiffuseY2 = My.Settings.MarkerDiffuseY2
        _Shared.SelectMarkerSegY1 = My.Settings.MarkerSegY1
        _Shared.SelectMarkerSegY2 = My.Settings.MarkerSegY2
        _Shared.SelectColorkro = My.Settings.Colorkro
        _Shared.SelectColorkrw = My.Settings.Colorkrw
        _Shared.SelectColorfw = My.Settings.Colorfw
        _Shared.SelectColorWelgeSL = My.Settings.ColorWelgeSL
        _Shared.SelectColorDiffuseY1 = My.Settings.ColorDiffuseY1
        _Shared.SelectColorDiffuseY2 = My.Settings.ColorDiffuseY2
        _Shared.SelectColorSegY1 = My.Settings.ColorSegY1
        _Shared.SelectColorSegY2 = My.Settings.ColorSegY2
        _Shared.SelectColorLayer = My.Settings.ColorLayer
        _Shared.SelectColorPoly = My.Settings.ColorPoly
        _Shared.SelectColorCapacity = My.Settings.ColorCapacity
        _Shared.SelectColorHRate = My.Settings.ColorHRate
        _Shared.SelectColorOilRate = My.Settings.ColorOilRate
        _Shared.SelectColorWaterRate = My.Settings.ColorWaterRate
        _Shared.SelectColorLiquidRate = My.Settings.ColorLiquidRate
        _Shared.SelectColorWatInjRate = My.Settings.ColorWatInjRate
        _Shared.SelectColorOilCum = My.Settings.ColorOilCum
        _Shared.SelectColorWaterCum = My.Settings.ColorWaterCum
        _Shared.SelectColorLiquidCum = My.Settings.ColorLiquidCum
        _Shared.SelectColorWatInjCum = My.Settings.ColorWatInjCum
        _Shared.SelectMarkerLayer = My.Settings.MarkerLayer
        _Shared.SelectMarkerPoly = My.Settings.MarkerPoly
        _Shared.SelectMarkerCapacity = My.Settings.MarkerCapacity
        _Shared.SelectMarkerHRate = My.Settings.MarkerHRate
        _Shared.SelectMarkerOilRate = My.Settings.MarkerOilRate
        _Shared.SelectMarkerWaterRate = My.Settings.MarkerWaterRate
        _Shared.SelectMarkerLiquidRate = My.Settings.MarkerLiquidRate
        _Shared.SelectMarkerWatInjRate = My.Settings.MarkerWatInjRate
        _Shared.SelectMarkerOilCum = My.Settings.MarkerOilCum
        _Shared.SelectMarkerWaterCum = My.Settings.MarkerWaterCum
        _Shared.SelectMarkerLiquidCum = My.Settings.MarkerLiquidCum
        _Shared.SelectMarkerWatInjCum = My.Settings.MarkerWatInjCum
        _Shared.SelectColorHOilRate = My.Settings.ColorHOilRate
        _Shared.SelectColorHLiquidRate = My.Settings.ColorHLiquidRate
        _Shared.SelectColorHWatercut = My.Settings.ColorHWatercut
        _Shared.SelectColorPOilRate = My.Settings.ColorPOilRate
        _Shared.SelectColorPLiquidRate = My.Settings.ColorPLiquidRate
        _Shared.SelectColorPWatercut = My.Settings.ColorPWatercut
        _Shared.SelectMarkerHOilRate = My.Settings.MarkerHOilRate
        ' The setting is spelled MarkerHliquidRate, with a lower-case l. Visual Basic identifiers
        ' are not case-sensitive, so this still reads the same setting as any reference spelled
        ' MarkerHLiquidRate.
        _Shared.SelectMarkerHLiquidRate = My.Settings.MarkerHliquidRate
        _Shared.SelectMarkerHWatercut = My.Settings.MarkerHWatercut
        _Shared.SelectMarkerPOilRate = My.Settings.MarkerPOilRate
        _Shared.SelectMarkerPLiquidRate = My.Settings.MarkerPLiquidRate
        _Shared.SelectMarkerPWatercut = My.Settings.MarkerPWatercut
        _Shared.SelectMarkerPoro = My.Settings.MarkerPoro
        _Shared.SelectMarkerPerm = My.Settings.MarkerPerm
        _Shared.SelectMarkerLorenz = My.Settings.MarkerLorenz
        _Shared.SelectMarkerLorenzSL = My.Settings.MarkerLorenzSL
        _Shared.SelectMarkerDykstra = My.Settings.MarkerDykstra
        _Shared.SelectColorPoro = My.Settings.ColorPoro
        _Shared.SelectColorPerm = My.Settings.ColorPerm
        _Shared.SelectColorLorenz = My.Settings.ColorLorenz
        _Shared.SelectColorLorenzSL = My.Settings.ColorLorenzSL
        _Shared.SelectColorDykstra = My.Settings.ColorDykstra
        _Shared.SelectMarkerSC = My.Settings.MarkerSC
        _Shared.SelectMarkerBJ = My.Settings.MarkerBJ
        _Shared.SelectMarkerAct = My.Settings.MarkerAct
        _Shared.SelectColorSC = My.Settings.ColorSC
        _Shared.SelectColorBJ = My.Settings.ColorBJ
        _Shared.SelectColorAct = My.Settings.ColorAct
        _Shared.SelectMarkerWatercut = My.Settings.MarkerWatercut
        _Shared.SelectMarkerWOR = My.Settings.MarkerWOR
        _Shared.SelectColorWatercut = My.Settings.ColorWatercut
        _Shared.SelectColorWOR = My.Settings.ColorWOR
        _Shared.SelectResultBoxColor = My.Settings.ResultBoxColor
        ' ReportFont and ReportFontSize are the name and size pair that setReportFont saves.
        _Shared.ReportFont = My.Settings.ReportFont
        _Shared.ReportFontSize = My.Settings.ReportFontSize

        ' The property grid edits an AppSettings instance made here, not My.Settings directly.
        Dim AppSets As New AppSettings
        ' AppSets is a local variable, so after Load ends the grid's SelectedObject is the only
        ' reference this code keeps to it.
        chtPropertyGrid.SelectedObject = AppSets

    End Sub

    ''' <summary>
    ''' Raised by a child tool form. The count only stays correct if every child raises
    ''' DocumentCountDecrease once for each DocumentCountIncrease.
    ''' </summary>
    Private Sub DocumentCountIncrease(ByVal sender As Object, ByVal e As EventArgs)
        ' Only these two handlers in this file change OpenDocuments. Every tool button below
        ' attaches both of them to the child it opens.
        OpenDocuments = OpenDocuments + 1

    End Sub

    Private Sub DocumentCountDecrease(ByVal sender As Object, ByVal e As EventArgs)
        ' The count is lowered on every event and is not clamped, so it returns to zero only when
        ' the decreases match the increases.
        OpenDocuments = OpenDocuments - 1

    End Sub

    Private Sub cli_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles cli.Paint
        ' This handler draws the logo only on every other Paint event. After a draw the counter is
        ' 1, so the next Paint lowers it to 0 and invalidates the whole client. The Paint after
        ' that then draws the logo over a fully repainted background instead of a partly clipped
        ' one.
        If LogoPaintsToSkip = 0 Then
            ' e.Graphics belongs to this single Paint event, so it is used here and not stored.
            Dim canvasG As Graphics = e.Graphics
            ' Draws the logo 20 pixels in from the bottom-right corner of the MDI client. For
            ' example, a 200x100 logo in an 800x600 client lands at (580, 480).
            canvasG.DrawImage(MyBitmap, New RectangleF(cli.Size.Width - MyBitmap.Width - 20, cli.Size.Height - MyBitmap.Height - 20, MyBitmap.Width, MyBitmap.Height))
            LogoPaintsToSkip = 1
        Else
            LogoPaintsToSkip = LogoPaintsToSkip - 1
            ' Invalidate only queues a repaint. The queued Paint finds the counter at 0 and draws,
            ' which sets the counter back to 1, so each outside repaint costs two Paint events and
            ' then stops.
            cli.Invalidate()
        End If

    End Sub

    ''' <summary>
    ''' Refresh paints at once, which runs cli_Paint. If the counter is 1 at that moment, that Paint
    ''' skips and invalidates, and the logo is drawn on the next Paint.
    ''' </summary>
    Private Sub cli_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles cli.Resize

        ' Refresh invalidates the whole client and repaints it at once, so the logo is redrawn at
        ' the new bottom-right corner after a resize.
        cli.Refresh()
    End Sub

    ''' <summary>
    ''' This is the pattern shared by every tool button in this file. It makes a new instance on
    ''' each click, so two clicks open two independent copies of the tool.
    ''' </summary>
    Private Sub navbtnVerticalConing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnVerticalConing.Click
        ' Every tool button follows the same order. Create the child, attach the count handlers,
        ' set MdiParent, then show and focus it. The handlers are attached before Show so that a
        ' count event raised while the child loads is not missed.
        Dim ChildForm As New frmWConing
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ' MdiParent is set before Show so that the child opens inside the MDI client and not as a
        ' separate top-level window.
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ' Focus comes after Show because a form that is not yet visible cannot take focus.
        ChildForm.Focus()
    End Sub

    Private Sub navbtnHorizontalConing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnHorizontalConing.Click
        ' frmHConing is opened the same way as frmWConing and is counted through the same two
        ' handlers.
        Dim ChildForm As New frmHConing
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnHomogen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnHomogen.Click
        ' The wait cursor spans both the construction and the first Show of this tool, and is
        ' reset once Show returns.
        Me.Cursor = Cursors.WaitCursor
        Dim ChildForm As New frmHomoFracFlow
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub navbtnfwWOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnfwWOR.Click
        Dim ChildForm As New frmFwWOR
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnRFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnRFs.Click
        Dim ChildForm As New frmRFs
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub
    ''' <summary>
    ''' Like the other tools, frmMobility is shown without the wait cursor.
    ''' </summary>
    Private Sub navbtnMobility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnMobility.Click
        Dim ChildForm As New frmMobility
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    ''' <summary>
    ''' This handler is Public, unlike the other tool handlers, so code outside this class can call
    ''' it directly to open a frmArealSweep child.
    ''' </summary>
    Public Sub navbtnArealSweep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnArealSweep.Click
        Dim ChildForm As New frmArealSweep
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    ''' <summary>
    ''' The handler name is spelled Dysktra and the form is frmDykstraLor, so search for both
    ''' spellings when tracing or renaming this tool.
    ''' </summary>
    Private Sub navbtnDysktraLorenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnDysktraLorenz.Click
        Dim ChildForm As New frmDykstraLor
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnWDRFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnWDRFs.Click
        ' frmRF is a different form from the frmRFs that navbtnRFs_Click opens.
        Dim ChildForm As New frmRF
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnRevWelge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnRevWelge.Click
        ' This is one of five tool buttons in this file, along with Homogen, Layered, LayerAssist
        ' and LogWORDecline, that show the wait cursor while the child is built and shown.
        Me.Cursor = Cursors.WaitCursor
        Dim ChildForm As New frmRevWelge
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub navbtnEfficiency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnEfficiency.Click
        Dim ChildForm As New frmDispEfficiency
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()

    End Sub

    Private Sub navbtnLayered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnLayered.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ChildForm As New frmLayeredFracFlow
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub navbtnHeterogeneity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnHeterogeneity.Click
        Dim ChildForm As New frmHeterogeneity
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    ''' <summary>
    ''' The units button opens frmConvert as an ordinary MDI child, and it is counted by the same
    ''' handlers as the calculation tools.
    ''' </summary>
    Private Sub navbtnUnits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnUnits.Click
        Dim ChildForm As New frmConvert
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnVertSweep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnVertSweep.Click
        Dim ChildForm As New frmVertSweep
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnDPRecoveryPred_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnDPRecoveryPred.Click
        Dim ChildForm As New frmDPRecPreds
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnSgt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnSgt.Click
        ' The Sgt button opens frmDeltaSor, so the button name and the form name do not match.
        Dim ChildForm As New frmDeltaSor
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnCGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnCGM.Click
        Dim ChildForm As New frmCGMPreds
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()

    End Sub

    Private Sub navbtnFitCorey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnFitCorey.Click
        Dim ChildForm As New frmFitCorey
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()

    End Sub

    Private Sub navbtnCraigLayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnCraigLayers.Click
        Dim ChildForm As New frmCraigLayers
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    Private Sub navbtnLayerAssist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnLayerAssist.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ChildForm As New frmLayerAssist
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub navbtnLogWORDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navbtnLogWORDecline.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ChildForm As New frmLogWOR
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        Dim frmAbout As New frmAbout
        ' ShowDialog(Me) makes this form the owner, so the About box stays above it and blocks
        ' input to it until it is closed.
        frmAbout.ShowDialog(Me)
        ' ShowDialog does not dispose the form when it closes, so it is disposed here.
        frmAbout.Dispose()
    End Sub
    Private Sub F1HelpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1HelpButton.Click
        ' The help executable is expected next to the application. Its presence is checked first
        ' so that a missing file shows a message instead of a failed help call. This reuses the
        ' ItsThere field.
        ItsThere = File.Exists(Application.StartupPath & "\Waterdrivehelp.exe")
        If ItsThere = True Then
            Help.ShowHelp(Me, Application.StartupPath & "\Waterdrivehelp.exe")
        Else
            MessageBox.Show("Error loading help file Waterdrivehelp.exe", "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub
    Public Sub setReportFont(ByVal fnt As Font)
        ' If fnt is Nothing, fnt.Name throws before anything is assigned. The error is shown and
        ' neither the field nor the setting changes.
        Try
            ' Only the family name and the Size value, in the font's own unit, are kept. Style
            ' flags such as bold or italic are not stored.
            ReportFont = fnt.Name
            ReportFontSize = fnt.Size
            ' This changes My.Settings in memory only; it reaches disk when the settings are
            ' saved.
            My.Settings.ReportFont = ReportFont
            My.Settings.ReportFontSize = ReportFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' This handles Nothing the same way as setReportFont: an exception on fnt.Name leaves the
    ''' legend font fields and settings as they were.
    ''' </summary>
    Public Sub setLegendFont(ByVal fnt As Font)
        Try
            LegendFont = fnt.Name
            LegendFontSize = fnt.Size
            My.Settings.LegendFont = LegendFont
            My.Settings.LegendFontSize = LegendFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub
    Public Sub setLegendType(ByVal selected As String)
        ' The shared value changes with the saved setting, so charts drawn afterwards use it. The
        ' same applies to the dock, alignment and place setters below.
        _Shared.LegendType = selected
        ' The axis and grid setters read their value back from _Shared. These legend setters store
        ' the caller's string directly, so both copies hold exactly what was passed.
        My.Settings.LegendType = selected
    End Sub
    Public Sub setLegendPosition(ByVal selected As String)
        _Shared.LegendDock = selected
        My.Settings.LegendDock = selected
    End Sub
    Public Sub setLegendAlignment(ByVal selected As String)
        _Shared.LegendAlign = selected
        My.Settings.LegendAlign = selected
    End Sub
    Public Sub setLegendPlace(ByVal selected As String)
        _Shared.LegendPlace = selected
        My.Settings.LegendPlace = selected
    End Sub
    ''' <summary>
    ''' The name and size saved here are what frmMain_Load copies into _Shared.AxisFont and
    ''' _Shared.AxisFontSize on the next start.
    ''' </summary>
    Public Sub setAxisFont(ByVal fnt As Font)
        Try
            AxisFont = fnt.Name
            AxisFontSize = fnt.Size
            My.Settings.AxisFont = AxisFont
            My.Settings.AxisFontSize = AxisFontSize
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' CInt throws OverflowException for a Single outside the Integer range, and nothing in this
    ''' method catches it.
    ''' </summary>
    Public Sub setAxisDPs(ByVal selected As Single)
        ' CInt rounds to the nearest even integer on a tie: 2.5 becomes 2, 3.5 becomes 4, and 2.6
        ' becomes 3.
        AxisUnits = CInt(selected)
        ' The value is stored first in AxisUnits and then copied from _Shared.AxisUnits into the
        ' setting.
        My.Settings.AxisUnits = _Shared.AxisUnits
    End Sub
    Public Sub setAxisLabelColor(ByVal SelectedColor As System.Drawing.Color)
        ' The shared color is updated as well as the setting, so charts drawn afterwards use it
        ' without a reload.
        ChartAxisLabelColor = SelectedColor
        ' The setting is read from ChartAxisLabelColor after the assignment, which is the same
        ' read-back order the chart setters use.
        My.Settings.AxisLabelColor = ChartAxisLabelColor
    End Sub
End Class
