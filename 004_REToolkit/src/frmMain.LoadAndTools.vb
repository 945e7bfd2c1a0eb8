' Loads the saved preferences into shared fields and opens each tool from its ribbon button in one
' of two ways. Tools typed as DocumentInterface open as child windows of the main window, after
' their count events are wired to handlers that raise or lower OpenDocuments. Other tools open
' modally and are disposed once their dialog closes. The tools read the shared fields that
' frmMain_Load fills. The screen capture button copies the main window's picture to the clipboard
' and confirms with a message box.
Imports C1.Win.C1Ribbon

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Copies the saved preferences into SharedModule's fields, which the tools and AppSettings
    ''' read, applies the saved visual style, and hands the chart options to the property grid.
    ''' AppSettings builds its fonts from the fields, so they are set before it is made.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The style is stored in myVisualStyle and then applied, so the field holds the style in
        ' use.
        myVisualStyle = My.Settings.VisualStyle
        SetVisualStyle(myVisualStyle)
        AppUnits = My.Settings.AppUnits
        Transparent = My.Settings.Transparent
        ChartBackColor = My.Settings.BackColor
        ChartChartBackColor = My.Settings.ChartBackColor
        ChartBackGradientEndColor = My.Settings.BackGradientEndColor
        ChartChartBackGradientEndColor = My.Settings.ChartBackGradientEndColor
        ChartBackGradientType = My.Settings.BackGradientType
        ChartChartBackGradientType = My.Settings.ChartBackGradientType
        ChartLabelColor = My.Settings.LabelColor
        ChartAxisLabelColor = My.Settings.AxisLabelColor
        ChartAxisXLineColor = My.Settings.XAxisColor
        ChartAxisYLineColor = My.Settings.YAxisColor
        ChartAxisXMajorGridLineColor = My.Settings.XGridColor
        ChartAxisYMajorGridLineColor = My.Settings.YGridColor
        ChartAxisXLineStyle = My.Settings.XAxisStyle
        ChartAxisYLineStyle = My.Settings.YAxisStyle
        ChartAxisXMajorGridLineStyle = My.Settings.XGridStyle
        ChartAxisYMajorGridLineStyle = My.Settings.YGridStyle
        ChartAxisXLineWidth = My.Settings.XAxisWidth
        ChartAxisYLineWidth = My.Settings.YAxisWidth
        ChartAxisXMajorGridLineWidth = My.Settings.XGridWidth
        ChartAxisYMajorGridLineWidth = My.Settings.YGridWidth
        ChartBorderColor = My.Settings.BorderColor
        ChartBorderStyle = My.Settings.BorderStyle
        ChartBorderWidth = My.Settings.BorderWidth
        ChartShadowOffset = My.Settings.ShadowOffset
        AxisFont = My.Settings.AxisFont
        AxisFontSize = My.Settings.AxisFontSize
        SelectResultBoxColor = My.Settings.ResultBoxColor
        ReportFont = My.Settings.ReportFont
        ReportFontSize = My.Settings.ReportFontSize

        ' A new AppSettings is made on each load, and the property grid shows and edits that
        ' object.
        chtPropertyGrid.SelectedObject = New AppSettings
    End Sub

    ''' <summary>
    ''' Each raise adds one to OpenDocuments, whatever the sender or arguments;
    ''' DocumentCountDecrease below undoes one raise.
    ''' </summary>
    Private Sub DocumentCountIncrease(ByVal sender As Object, ByVal e As EventArgs)
        OpenDocuments = OpenDocuments + 1
    End Sub

    Private Sub DocumentCountDecrease(ByVal sender As Object, ByVal e As EventArgs)
        OpenDocuments = OpenDocuments - 1
    End Sub

    ''' <summary>Shows a tool inside the main window.</summary>
    Private Sub ShowChild(ByVal ChildForm As Form)
        ' MdiParent is set before Show, so the tool opens inside the main window's client area
        ' instead of as a separate top-level window.
        ChildForm.MdiParent = Me
        ChildForm.Show()
        ChildForm.Focus()
    End Sub

    ''' <summary>Shows a tool that reports to the open-document count.</summary>
    Private Sub ShowDocument(ByVal ChildForm As DocumentInterface)
        ' The handlers are attached before the form is shown, so an event raised from its Load,
        ' which Show triggers, still reaches them.
        AddHandler ChildForm.DocumentCountIncrease, AddressOf DocumentCountIncrease
        AddHandler ChildForm.DocumentCountDecrease, AddressOf DocumentCountDecrease
        ShowChild(CType(ChildForm, Form))
    End Sub

    ''' <summary>Shows a tool as a dialog, which its OK, Cancel or Close button closes, as 003 shows it.</summary>
    Private Sub ShowTool(ByVal ToolForm As Form)
        ' ShowDialog blocks until the tool closes. A form closed that way is hidden, not disposed,
        ' so it is disposed here once the user is done with it.
        ToolForm.ShowDialog(Me)
        ToolForm.Dispose()
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        ShowDocument(New frmConvert)
    End Sub

    Private Sub btnPVTCorrelate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPVTCorrelate.Click
        ' The wait cursor covers building the PVT form and showing it. Show returns once the child
        ' is up, and the cursor then goes back to the default.
        Me.Cursor = Cursors.WaitCursor
        ShowDocument(New frmPVT)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnfwWOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfwWOR.Click
        ShowDocument(New frmFwWOR)
    End Sub

    Private Sub btnRFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFs.Click
        ShowDocument(New frmRFs)
    End Sub

    Private Sub btnMobility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMobility.Click
        ShowDocument(New frmMobility)
    End Sub

    Private Sub btnArealSweep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArealSweep.Click
        ShowDocument(New frmArealSweep)
    End Sub

    Private Sub btnAreaRadius_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaRadius.Click
        ShowTool(New frmAreaRadius)
    End Sub

    Private Sub btnWDRFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWDRFs.Click
        ShowTool(New frmRF)
    End Sub

    Private Sub btnDeclineExponents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeclineExponents.Click
        ShowTool(New frmBackCalcDecline)
    End Sub

    Private Sub btnOilWellPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOilWellPI.Click
        ' frmWellPI sets DialogResult to OK only after a successful calculation, so its OK closes
        ' this dialog only when J has been written.
        ShowTool(New frmWellPI)
    End Sub

    ''' <summary>Copies the picture of the main window to the clipboard.</summary>
    Private Sub btnScreenCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreenCapture.Click
        ' The window handle is passed to GrabWindow as a 32-bit integer. True keeps the picture on
        ' the clipboard after the program exits.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
