' Handlers and public setters for the main form's ribbon: the About and help buttons, MDI window
' layout, exit, the visual theme, and a long run of chart and report appearance options. Each
' appearance setter follows the same two steps: copy the chosen value into a shared variable, then
' mirror it into the matching My.Settings entry, so other code reads the current value and the
' choice can outlive the session. None of the setters redraws a chart or report. The theme is
' applied in two places, the C1 ribbon and the DotNetBar StyleManager. The string kept in
' myVisualStyle ties the theme handler to SetVisualStyle.
Imports REToolkit.SharedModule
Imports C1.Win.C1Ribbon
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ' ********************************************************************************************
    'About button clicked

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click

        ' The dialog is shown modally with this form as owner, so the main window stays blocked
        ' until the About box closes.
        Dim aboutBox As New frmAbout


        aboutBox.ShowDialog(Me)

        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here to free its resources once the user dismisses it.
        aboutBox.Dispose()
    End Sub

    ' ********************************************************************************************
    'F1 button clicked

    Private Sub F1HelpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1HelpButton.Click


        ' The result goes into the shared ItsThere variable rather than a local, so it overwrites
        ' whatever value other code left there. The path is built from the executable's startup
        ' folder, so the help program must sit beside the application.
        ItsThere = FileExists(Application.StartupPath & "\" & _
                             "REToolkit_Help.exe")

        ' Checking first means a missing help program gives a clear message instead of a failure
        ' from Help.ShowHelp.
        If ItsThere Then
            ' Help.ShowHelp is handed the same path that was just checked, with this form as the
            ' parent.
            Help.ShowHelp(Me, Application.StartupPath & _
              "\REToolkit_Help.exe")
        Else
            ' Only the missing-file case reaches this message; an error raised inside ShowHelp is
            ' not caught here.
            MessageBox.Show("Error loading help file REToolkit_Help.exe", _
              "Load Error", MessageBoxButtons.OK, _
              MessageBoxIcon.Error)
        End If
    End Sub

    ' ********************************************************************************************
    'set selected report fonts 
    Public Sub setReportFont(ByVal fnt As Font)

        ' If fnt is Nothing, reading fnt.Name throws before anything is assigned, so the message
        ' is shown and the earlier report font stays in place.
        Try
            ' Only the family name and size are kept; bold, italic and other style flags are
            ' dropped. For example, a 12-point bold Arial stores "Arial" and 12.
            ReportFont = fnt.Name
            ReportFontSize = fnt.Size
            'save user settings
            My.Settings.ReportFont = ReportFont
            ' Values assigned to My.Settings are held in memory; they reach disk only when the
            ' settings are saved, by an explicit Save or the application's save-on-exit option.
            My.Settings.ReportFontSize = ReportFontSize
        Catch ex As Exception
            ' If the settings assignment fails, the shared variables above have already changed,
            ' so the in-memory font and the stored setting can disagree.
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub

    ' ********************************************************************************************
    'set axis font options
    Public Sub setAxisFont(ByVal fnt As Font)

        ' Same pattern as setReportFont: a null font is caught before any value changes, and only
        ' the name and size are recorded.
        Try
            AxisFont = fnt.Name
            AxisFontSize = fnt.Size
            'save user settings
            My.Settings.AxisFont = AxisFont
            ' The setting names match the shared variable names here, unlike several chart setters
            ' below whose setting keys are shorter.
            My.Settings.AxisFontSize = AxisFontSize
        Catch ex As Exception
            ' The caption is the form's title, so the message shows under the main window's name.
            MessageBox.Show(ex.Message, Me.Text)
        End Try
 
    End Sub

    ' ********************************************************************************************
    'set axis label color
    Public Sub setAxisLabelColor(ByVal SelectedColor As System.Drawing.Color)

        ' No check is made on the color, so Color.Empty or a transparent color is stored as given.
        ChartAxisLabelColor = SelectedColor
        'save user settings
        My.Settings.AxisLabelColor = ChartAxisLabelColor
       
    End Sub

    ' ********************************************************************************************
    'set axis X line color
    Public Sub setXAxisColor(ByVal SelectedColor As System.Drawing.Color)

        ' The setting key XAxisColor differs from the variable name ChartAxisXLineColor; a rename
        ' of either must keep both in step.
        ChartAxisXLineColor = SelectedColor
        'save user settings
        My.Settings.XAxisColor = ChartAxisXLineColor

    End Sub

    ' ********************************************************************************************
    'set axis X major gridline color
    Public Sub setXAxisGridColor(ByVal SelectedColor As System.Drawing.Color)

        ' Stored under the shorter key XGridColor.
        ChartAxisXMajorGridLineColor = SelectedColor
        'save user settings
        My.Settings.XGridColor = ChartAxisXMajorGridLineColor

    End Sub

    ' ********************************************************************************************
    'set axis Y line color
    Public Sub setYAxisColor(ByVal SelectedColor As System.Drawing.Color)

        ' The Y-axis setters mirror the X-axis ones, each writing its own variable and setting
        ' key.
        ChartAxisYLineColor = SelectedColor
        'save user settings
        My.Settings.YAxisColor = ChartAxisYLineColor

    End Sub

    ' ********************************************************************************************
    'set axis Y major gridline color
    Public Sub setYAxisGridColor(ByVal SelectedColor As System.Drawing.Color)

        ' Stored under YGridColor, paired with the X-grid color above.
        ChartAxisYMajorGridLineColor = SelectedColor
        'save user settings
        My.Settings.YGridColor = ChartAxisYMajorGridLineColor

    End Sub

    ' ********************************************************************************************
    'set axis X line style
    Public Sub setXAxisStyle(ByVal selected As Single)

        ' The style arrives as a Single, and no range check is made here, so any value the caller
        ' passes is stored.
        ChartAxisXLineStyle = selected
        'save user settings
        My.Settings.XAxisStyle = ChartAxisXLineStyle

    End Sub

    ' ********************************************************************************************
    'set axis  X line width
    Public Sub setXAxisWidth(ByVal selected As Single)

        ' The width is passed through unchanged; zero or negative values are not rejected here.
        ChartAxisXLineWidth = selected
        'save user settings
        My.Settings.XAxisWidth = ChartAxisXLineWidth

    End Sub

    ' ********************************************************************************************
    'set X major gridline style
    Public Sub setXGridStyle(ByVal selected As Single)

        ' Same unchecked pass-through as the axis style, for the X major grid lines.
        ChartAxisXMajorGridLineStyle = selected
        'save user settings
        My.Settings.XGridStyle = ChartAxisXMajorGridLineStyle

    End Sub

    ' ********************************************************************************************
    'set  X major gridline width
    Public Sub setXGridWidth(ByVal selected As Single)

        ' Stored under XGridWidth.
        ChartAxisXMajorGridLineWidth = selected
        'save user settings
        My.Settings.XGridWidth = ChartAxisXMajorGridLineWidth

    End Sub

    ' ********************************************************************************************
    'set axis Y line style
    Public Sub setYAxisStyle(ByVal selected As Single)

        ' Y-axis line style, same handling as setXAxisStyle.
        ChartAxisYLineStyle = selected
        'save user settings
        My.Settings.YAxisStyle = ChartAxisYLineStyle

    End Sub

    ' ********************************************************************************************
    'set axis  Y line width
    Public Sub setYAxisWidth(ByVal selected As Single)

        ' Y-axis line width, same handling as setXAxisWidth.
        ChartAxisYLineWidth = selected
        'save user settings
        My.Settings.YAxisWidth = ChartAxisYLineWidth

    End Sub

    ' ********************************************************************************************
    'set Y major gridline style
    Public Sub setYGridStyle(ByVal selected As Single)

        ' Y major grid line style, stored under YGridStyle.
        ChartAxisYMajorGridLineStyle = selected
        'save user settings
        My.Settings.YGridStyle = ChartAxisYMajorGridLineStyle

    End Sub

    ' ********************************************************************************************
    'set Y major gridline width
    Public Sub setYGridWidth(ByVal selected As Single)

        ' Y major grid line width, stored under YGridWidth.
        ChartAxisYMajorGridLineWidth = selected
        'save user settings
        My.Settings.YGridWidth = ChartAxisYMajorGridLineWidth

    End Sub

    ' ********************************************************************************************
    ' ********************************************************************************************
    '*********************************************************************************************
    ' ********************************************************************************************
    '*********************************************************************************************
    ' ********************************************************************************************
    '*********************************************************************************************
    ' ********************************************************************************************
    Public Sub setChartTransparent(ByVal selected As Boolean)
        ' set transparency flag
        Transparent = selected
        'save user settings
        My.Settings.Transparent = Transparent
    End Sub

    ' ********************************************************************************************
    'set chart back color
    Public Sub setChartBackColor(ByVal SelectedColor As System.Drawing.Color)

        ' This writes ChartChartBackColor and the ChartBackColor setting key.
        ' setChartBorderBackColor below writes a different variable, ChartBackColor, under the
        ' BackColor key, so the similar names refer to two separate colors.
        ChartChartBackColor = SelectedColor
        'save user settings
        My.Settings.ChartBackColor = ChartChartBackColor

    End Sub

    ' ********************************************************************************************
    'set chart gradient forecolor
    Public Sub setChartGradForeColor(ByVal SelectedColor As System.Drawing.Color)

        ' Gradient end color for the ChartChart group, kept apart from ChartBackGradientEndColor,
        ' which setChartBorderForeColor sets.
        ChartChartBackGradientEndColor = SelectedColor
        'save user settings
        My.Settings.ChartBackGradientEndColor = ChartChartBackGradientEndColor

    End Sub

    ' ********************************************************************************************
    'set chart backgradient type
    Public Sub setChartBackStyle(ByVal selected As Single)

        ' Takes a Single, while the matching border-group setter, setChartBorderBackStyle, takes
        ' an Integer.
        ChartChartBackGradientType = selected
        'save user settings
        My.Settings.ChartBackGradientType = ChartChartBackGradientType

    End Sub

    ' ********************************************************************************************
    ' ********************************************************************************************
    '*********************************************************************************************
    ' ********************************************************************************************
    '*********************************************************************************************
    ' ********************************************************************************************
    '*********************************************************************************************
    ' ********************************************************************************************
    'set chart border color
    Public Sub setChartBorderColor(ByVal SelectedColor As System.Drawing.Color)

        ' Starts the second group of chart settings, whose variables lack the doubled "ChartChart"
        ' prefix.
        ChartBorderColor = SelectedColor
        'save user settings
        My.Settings.BorderColor = ChartBorderColor

    End Sub

    ' ********************************************************************************************
    'set chart gradient forecolor
    Public Sub setChartBorderForeColor(ByVal SelectedColor As System.Drawing.Color)

        ' Despite the method name, this sets the gradient end color of the second group,
        ' ChartBackGradientEndColor, stored under BackGradientEndColor.
        ChartBackGradientEndColor = SelectedColor
        'save user settings
        My.Settings.BackGradientEndColor = ChartBackGradientEndColor

    End Sub

    ' ********************************************************************************************
    'set chart border width
    Public Sub setChartBorderWidth(ByVal selected As Integer)
        ' An Integer, stored as given with no bounds check.
        ChartBorderWidth = selected
        'save user settings
        My.Settings.BorderWidth = ChartBorderWidth
    End Sub

    ' ********************************************************************************************
    'set chart shadow offset
    Public Sub setChartShadow(ByVal selected As Integer)
        ' The shadow offset is stored unchecked, so zero or negative values pass through.
        ChartShadowOffset = selected
        'save user settings
        My.Settings.ShadowOffset = ChartShadowOffset
    End Sub

    ' ********************************************************************************************
    'set chart back color
    Public Sub setChartBorderBackColor(ByVal SelectedColor As System.Drawing.Color)

        ' This writes ChartBackColor under the BackColor key; compare setChartBackColor, which
        ' writes ChartChartBackColor.
        ChartBackColor = SelectedColor
        'save user settings
        My.Settings.BackColor = ChartBackColor

    End Sub

    ' ********************************************************************************************
    'set chart border style
    Public Sub setChartBorderStyle(ByVal selected As Integer)
        ' An Integer border style, stored under BorderStyle without validation.
        ChartBorderStyle = selected
        'save user settings
        My.Settings.BorderStyle = ChartBorderStyle
    End Sub

    ' ********************************************************************************************
    'set chart backgradient type
    Public Sub setChartBorderBackStyle(ByVal selected As Integer)
        ' Gradient type for the second group, stored under BackGradientType.
        ChartBackGradientType = selected
        'save user settings
        My.Settings.BackGradientType = ChartBackGradientType
    End Sub

    ' ********************************************************************************************
    Private Sub btnTileHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTileHorizontal.Click
        ' LayoutMdi arranges MDI children only.
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    ' ********************************************************************************************
    Private Sub btnTileVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTileVertical.Click
        ' Places the child windows side by side in columns across the MDI client area.
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ' ********************************************************************************************
    Private Sub btnCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCascade.Click
        ' Stacks the child windows with offset title bars so each stays reachable.
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    ' ********************************************************************************************
    'Exit button clicked

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' Close raises the FormClosing and FormClosed events, so any closing handlers on this form
        ' run and can cancel the exit.
        Me.Close()
    End Sub

    ' ********************************************************************************************
    'Set Visual Style by name

    Public Sub SetVisualStyle(ByVal myStyle As String)

        ' The comparisons are exact string matches, so any other value, including an empty string,
        ' leaves the theme and buttons unchanged.
        If myStyle = "Office2007Blue" Then
            ' Each branch sets the ribbon style, the DotNetBar global style and the matching
            ' ribbon button, so the three stay consistent.
            c1Ribbon1.VisualStyle = VisualStyle.Office2007Blue
            ' StyleManager.Style is global to DotNetBar, so it restyles every DotNetBar control in
            ' the application, not just this form.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
            ' This method does not write My.Settings itself; only the PressedButtonChanged handler
            ' below saves the style.
            blue2007Button.Pressed = True
        ElseIf myStyle = "Office2007Silver" Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2007Silver
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
            silver2007Button.Pressed = True
        ElseIf myStyle = "Office2007Black" Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2007Black
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
            ' Same three steps for the 2007 black theme.
            black2007Button.Pressed = True
        ElseIf myStyle = "Office2010Blue" Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2010Blue
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            blue2010Button.Pressed = True
        ElseIf myStyle = "Office2010Silver" Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2010Silver
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            ' Same three steps for the 2010 silver theme.
            silver2010Button.Pressed = True
        ElseIf myStyle = "Office2010Black" Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2010Black
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
            black2010Button.Pressed = True
        ElseIf myStyle = "Windows7" Then
            c1Ribbon1.VisualStyle = VisualStyle.Windows7
            ' The ribbon's Windows7 style is paired with DotNetBar's Windows7Blue; the names
            ' differ between the two libraries.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
            windows7Button.Pressed = True
        End If
    End Sub

    ' ********************************************************************************************
    'set visual Style
    Private Sub visualStyle_PressedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles blue2007Button.PressedButtonChanged, silver2007Button.PressedButtonChanged, black2007Button.PressedButtonChanged, blue2010Button.PressedButtonChanged, silver2010Button.PressedButtonChanged, black2010Button.PressedButtonChanged, windows7Button.PressedButtonChanged

        ' Set visual Style

        If (blue2007Button.Pressed = True) Then
            ' The buttons are tested in a fixed order and the first pressed one wins; if none
            ' reports Pressed, nothing is changed or saved.
            c1Ribbon1.VisualStyle = VisualStyle.Office2007Blue
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
            'save to user settings
            myVisualStyle = "Office2007Blue"
            ' The saved string must match one of the names SetVisualStyle compares against, so
            ' keep the two lists in step when adding a theme.
            My.Settings.VisualStyle = myVisualStyle
        ElseIf (silver2007Button.Pressed = True) Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2007Silver
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
            myVisualStyle = "Office2007Silver"
            My.Settings.VisualStyle = myVisualStyle
        ElseIf (black2007Button.Pressed = True) Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2007Black
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
            ' For example, after black2007Button is pressed, the two earlier tests fail and this
            ' branch stores "Office2007Black".
            myVisualStyle = "Office2007Black"
            My.Settings.VisualStyle = myVisualStyle
        ElseIf (blue2010Button.Pressed = True) Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2010Blue
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            myVisualStyle = "Office2010Blue"
            ' Each branch repeats the theme assignment from SetVisualStyle and adds the save step.
            My.Settings.VisualStyle = myVisualStyle
        ElseIf (silver2010Button.Pressed = True) Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2010Silver
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            myVisualStyle = "Office2010Silver"
            My.Settings.VisualStyle = myVisualStyle
        ElseIf (black2010Button.Pressed = True) Then
            c1Ribbon1.VisualStyle = VisualStyle.Office2010Black
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
            myVisualStyle = "Office2010Black"
            ' Saved as "Office2010Black", the name SetVisualStyle looks for.
            My.Settings.VisualStyle = myVisualStyle
        ElseIf (windows7Button.Pressed = True) Then
            c1Ribbon1.VisualStyle = VisualStyle.Windows7
            ' As in SetVisualStyle, the ribbon's Windows7 style pairs with DotNetBar's
            ' Windows7Blue.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
            myVisualStyle = "Windows7"
            ' Saved as "Windows7", not "Windows7Blue", because SetVisualStyle compares against the
            ' ribbon's name.
            My.Settings.VisualStyle = myVisualStyle
        End If

    End Sub

  
End Class
