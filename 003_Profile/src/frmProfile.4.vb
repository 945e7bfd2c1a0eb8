Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Profile data

    'Well schedule

    'Well data

    'Recovery

    'Inject Fluid

    'Fractional Flow table data

    'Gas Injection

    'Frequency

    'Facility

    Private Sub frmProfile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ItsThere = FileExists(myLicenseFile)
        If ItsThere = True Then
        End If

        Dim T As String
        T = "This is a fully functional application"


        MsgBox(T)

        'whether Oilfield or Metric units

        ProfileUnits = My.Settings.ProfileUnits  ' Oilfield (Default) Metric

        With cboUnits
            .Items.Add("Oilfield")
            .Items.Add("Metric")
            ' Any stored value other than "Oilfield" is treated as Metric. OldUnits follows the
            ' item order above: 0 is Oilfield, 1 is Metric.
            If ProfileUnits = "Oilfield" Then
                OldUnits = 0  'oilfield
            Else
                OldUnits = 1 'metric
            End If

            If ProfileUnits = "Oilfield" Then
                .SelectedIndex = 0
            Else
                .SelectedIndex = 1
            End If
        End With

        'whether Monthly, Semi-Annual or Annual
        DecimalPlaces = My.Settings.DecimalPlaces
        ' The decimal count is restored before the grids and result box are set up, so they can
        ' read it.
        nbxDecimals.Value = DecimalPlaces

        ProfileFrequency = My.Settings.ProfileFrequency 'Annual, Semi-Annual (Default), Monthly

        With cboCalcFrequency
            .Items.Add("Monthly")
            .Items.Add("Semi-Annual")
            .Items.Add("Annual")

            ' If the stored frequency matches none of the three names, SelectedIndex is left
            ' unset.
            If ProfileFrequency = "Annual" Then
                .SelectedIndex = 2  'Annual
            ElseIf ProfileFrequency = "Semi-Annual" Then
                .SelectedIndex = 1 'Semi-Annual
            ElseIf ProfileFrequency = "Monthly" Then
                .SelectedIndex = 0 'Monthly
            End If
        End With


        'whether Field Profile or Well Profile
        ProfileType = My.Settings.ProfileType 'Field (Default) Well

        With cboProfileType
            .Items.Add("Field Profile")
            .Items.Add("Well Profile")

            ' Any ProfileType other than "Field" shows the well tab. The two tabs are never
            ' visible at the same time.
            If ProfileType = "Field" Then
                TabField.Visible = True
                TabMain.SelectedTab = TabField
                TabPageWell.Visible = False
                cboProfileType.SelectedIndex = 0   'Field Profile
            Else
                TabField.Visible = False
                TabPageWell.Visible = True
                TabMain.SelectedTab = TabPageWell
                cboProfileType.SelectedIndex = 1   'Well Profile
            End If
        End With

        'whether Oil or Gas field 
        FieldType = My.Settings.FieldType   'Oil (Default) or Gas/Gas Condensate

        With cboFieldtype

            .Items.Add("Oil")
            .Items.Add("Gas/Gas Condensate")

            ' Any FieldType other than "Oil" selects the gas entry, and the main chart below then
            ' starts on raw gas rate instead of oil rate.
            If FieldType = "Oil" Then
                .SelectedIndex = 0
            Else
                .SelectedIndex = 1
            End If
        End With

        'global Qa
        GlobalQaQi = My.Settings.GlobalQaQi

        ' A stored value of zero or less leaves both text boxes at their designer text.
        If GlobalQaQi > 0 Then
            txtAband.Text = GlobalQaQi
            txtFWQa.Text = GlobalQaQi
        End If

        'Area units
        With cboArea

            .Items.Add("mile²")
            .Items.Add("Acres")
            .Items.Add("ft²")
            .Items.Add("km²")
            .Items.Add("Hectares")
            .Items.Add("m²")

            ' The selected indices depend on the item order above: 3 is km², 1 is Acres.
            ' Reordering the items breaks them.
            If ProfileUnits = "Metric" Then
                .SelectedIndex = 3 'km²
            Else
                .SelectedIndex = 1  'Acres
            End If
            OldArea = cboArea.SelectedIndex
        End With

        'Decline Curve Type
        With cboDecType
            .Items.Add("Exponential")
            .Items.Add("Hyperbolic")
            cboDecType.SelectedIndex = 0    'Exponential
        End With

        'fwNp
        With cboFwNp
            .Items.Add("Aggressive")
            .Items.Add("Moderate")
            .Items.Add("Favourable")
            cboFwNp.SelectedIndex = 1    'Moderate
        End With


        'CboMainChart is also used for the toolstripcombobox and Chart Dropdowns
        With cboMainChart
            .Items.Add("Oil Production Rate")
            .Items.Add("Raw Gas Production Rate")
            .Items.Add("Dry Gas Production Rate")
            .Items.Add("Water Production Rate")
            .Items.Add("Liquids Production Rate")
            .Items.Add("Water Injection Rate")
            .Items.Add("Gas Injection Rate")
            .Items.Add("Gas Compression")
            .Items.Add("Gas Sales")

            ' Index 0 is the oil rate and index 1 is the raw gas rate in the list above.
            If FieldType = "Oil" Then '1 (oil)
                cboMainChart.SelectedIndex = 0
            Else
                cboMainChart.SelectedIndex = 1
            End If

        End With

        'Build up Risk
        Init_Buildup()

        'reset the first well profile
        Init_Wells2()

        'Setup field type and metric or oilfield for data grid
        FieldUnits(FieldType, ProfileUnits)


        SetResultColor = My.Settings.ResultBoxColor
        btnColorResultBox.DefaultColor = SetResultColor

        ' The colour comes from settings and is applied to both the picker default and the result
        ' box, so the two start in step.
        Init_ResultBox(SetResultColor)

        ' Only the X cursor accepts mouse selection, so range selection works along the time axis
        ' while Y stays fixed.
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = False
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserEnabled = False

        Init_Chart()

        'Get setting from previous run
        AxisUnits = My.Settings.AxisUnits
        ChartCumulatives = My.Settings.ChartCumulatives
        Y2SeriesNumber = My.Settings.Y2SeriesNumber

        Dim setting As New AppSettings()
        ' The property grid edits this AppSettings instance directly.
        Me.chtPropertyGrid.SelectedObject = setting

        chartMain.Legends("Legend1").BorderColor = Color.Black
        chartMain.Legends("Legend1").BorderWidth = 1
        chartMain.Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

        'retrieve the report settings
        ReportFont = My.Settings.ReportFont

        ReportFontSize = My.Settings.ReportFontSize

        'define the font for the report
        InitializeFontFaceComboBox()

        'set the size for the report font
        UpdateFontGroupBasedOnCurrentTextSelection()

        'set the tooltips for main chart
        Set_Tooltips()

        ' An unrecognised or empty stored style matches no branch. The ribbon then keeps its
        ' designer style and no toggle button is pressed.
        UserVisualStyle = My.Settings.UserVisualStyle

        If UserVisualStyle = "Office2007Blue" Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Blue
            blue2007Button.Pressed = True
        ElseIf UserVisualStyle = "Office2007Silver" Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Silver
            silver2007Button.Pressed = True
        ElseIf UserVisualStyle = "Office2007Black" Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Black
            black2007Button.Pressed = True
        ElseIf UserVisualStyle = "Office2010Blue" Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
            blue2010Button.Pressed = True
        ElseIf UserVisualStyle = "Office2010Silver" Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Silver
            silver2010Button.Pressed = True
        ElseIf UserVisualStyle = "Office2010Black" Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
            black2010Button.Pressed = True
        ElseIf UserVisualStyle = "Windows7" Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Windows7
            windows7Button.Pressed = True
        End If

        chkGasShrinkage.Checked = False
        ' The handler is called directly so its effect is applied even when assigning False
        ' changes nothing and raises no change event.
        Call chkGasShrinkage_CheckedChanged(chkGasShrinkage, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' The buttons are checked in a fixed order and the first pressed one wins. The stored string
    ''' must exactly match a name tested in frmProfile_Load, or the style won't be restored at the
    ''' next start.
    ''' </summary>
    Private Sub visualStyle_PressedButtonChanged(ByVal sender As Object, ByVal e As EventArgs) Handles black2007Button.PressedButtonChanged, blue2007Button.PressedButtonChanged, silver2007Button.PressedButtonChanged, blue2010Button.PressedButtonChanged, silver2010Button.PressedButtonChanged, black2010Button.PressedButtonChanged, windows7Button.PressedButtonChanged
        If blue2007Button.Pressed Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Blue
            ' Both the ribbon and the DotNetBar StyleManager are switched here, so both control
            ' families change together. At startup only the ribbon style is set directly.
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
            UserVisualStyle = "Office2007Blue"
            My.Settings.UserVisualStyle = UserVisualStyle
        ElseIf silver2007Button.Pressed Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Silver
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Silver
            UserVisualStyle = "Office2007Silver"
            My.Settings.UserVisualStyle = UserVisualStyle
        ElseIf black2007Button.Pressed Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2007Black
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Black
            UserVisualStyle = "Office2007Black"
            My.Settings.UserVisualStyle = UserVisualStyle
        ElseIf blue2010Button.Pressed Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
            UserVisualStyle = "Office2010Blue"
            My.Settings.UserVisualStyle = UserVisualStyle
        ElseIf silver2010Button.Pressed Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Silver
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Silver
            UserVisualStyle = "Office2010Silver"
            My.Settings.UserVisualStyle = UserVisualStyle
        ElseIf black2010Button.Pressed Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Black
            UserVisualStyle = "Office2010Black"
            My.Settings.UserVisualStyle = UserVisualStyle
        ElseIf windows7Button.Pressed Then
            c1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Windows7
            ' The Windows7 ribbon style is paired with the Windows7Blue manager style; there is no
            ' plain Windows7 value to match it.
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
            UserVisualStyle = "Windows7"
            My.Settings.UserVisualStyle = UserVisualStyle
        End If
    End Sub

#Region "Recent Documents - initialize"
    ''' <summary>
    ''' Initialize the recent document list.
    ''' </summary>
    Private Sub InitializeRecentDocumentList()
        ' On a first run the stored collection can be Nothing. An empty one is created so
        ' RecentDocumentList always gets a live collection that it can add to and persist.
        If My.MySettings.Default.RecentDocuments Is Nothing Then
            My.MySettings.Default.RecentDocuments = New System.Collections.Specialized.StringCollection()
        End If

        ' The list draws its entries into the application menu's right pane and calls
        ' LoadRecentDocument when one is picked.
        Me.recentDocuments = New RecentDocumentList(c1Ribbon1.ApplicationMenu.RightPaneItems, _
          My.MySettings.Default.RecentDocuments, New RecentDocumentList.LoadDocumentDelegate(AddressOf Me.LoadRecentDocument))
    End Sub
#End Region

#Region "Recent Documents - delegate"
    ''' <summary>
    ''' Load a recent document.
    ''' </summary>
    ''' <param name="file_name"></param>
    Private Sub LoadRecentDocument(ByVal file_name As String)
        ' A missing file is reported and the method returns before FileNew, so the current data
        ' stays untouched.
        If Not System.IO.File.Exists(file_name) Then
            MessageBox.Show("File does not exist: " + file_name)
            Return
        End If

        ' FileNew runs before LoadData so values from the file land on a fully reset form rather
        ' than mixing with the previous setup.
        If PromptToSaveDocument() Then
            Me.FileNew()
            Me.LoadData(file_name)
        End If
    End Sub
#End Region

#Region "Recent Document - File new"
    ''' <summary>
    ''' Create a new document.
    ''' </summary>
    Private Sub CreateNewDocument()
        ' Clearing documentPath makes the next Save open the Save As dialog instead of overwriting
        ' the previous file.
        Me.documentName = "Document"
        Me.documentPath = Nothing
    End Sub
#End Region

#Region "Recent Documents - load document"
    ''' <summary>
    ''' Load a document.
    ''' </summary>
    ''' <param name="filePathName"></param>
    Private Sub LoadDocument(ByVal filePathName As String)
        ' Determine the type of the file based on extension.
        Dim type As RichTextBoxStreamType = RichTextBoxStreamType.PlainText
        If filePathName.EndsWith(".rtf") Then
            type = RichTextBoxStreamType.RichText
        End If

        ' Update the list of recent documents.
        Me.recentDocuments.Update(filePathName)
    End Sub
#End Region

    Private Function PromptToSaveDocument() As Boolean
        ' This always returns True, so every caller goes straight on to reset or load without
        ' asking.
        Return True

    End Function

#Region "File menu"

    Private Sub NewDocumentButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewDocumentButton.Click
        ' Prompt to save current document if it has been modified.
        If PromptToSaveDocument() Then

            Me.FileNew()

        End If

    End Sub

    Private Sub OpenDocumentButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenDocumentButton.Click
        Me.odlgTextFile.Filter = "Profile Setup Data (*.ppd)|*.ppd"
        Me.odlgTextFile.DefaultExt = "PPD"
        Me.odlgTextFile.Title = "Select a file to open"
        Me.odlgTextFile.ShowHelp = False
        Me.odlgTextFile.CheckFileExists = True
        Me.odlgTextFile.CheckPathExists = True
        Me.odlgTextFile.Multiselect = False
        Me.odlgTextFile.RestoreDirectory = True
        Me.odlgTextFile.ValidateNames = False

        If Me.odlgTextFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Prompt to save current document if it has been modified.
            If PromptToSaveDocument() Then
                Me.FileNew()

                ' The recent list is updated before LoadData, so the file is listed whatever
                ' LoadData then does.
                Me.recentDocuments.Update(Me.odlgTextFile.FileName)

                Me.LoadData(Me.odlgTextFile.FileName)
            End If
        End If
        Me.odlgTextFile.Dispose()
    End Sub

    Private Sub SaveDocumentButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveDocumentButton.Click
        Me.SaveDocument()
    End Sub

    Private Sub SaveDocumentAsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveDocumentAsButton.Click
        Me.SaveDocument(True)
    End Sub

    Private Function SaveDocument() As Boolean
        ' A Nothing path means the document has never been saved under a name, so a plain Save
        ' falls through to the Save As dialog.
        Return SaveDocument(Me.documentPath Is Nothing)
    End Function

    Private Function SaveDocument(ByVal showDialog As Boolean) As Boolean
        If showDialog Then
            ' Display the Save As dialog.
            Dim dialog As SaveFileDialog = New SaveFileDialog()
            dialog.Title = "Save Profile File As ..."
            dialog.DefaultExt = "PPD"
            ' documentPath holds only the directory, so it can be reused as the dialog's starting
            ' folder.
            If Not Me.documentPath Is Nothing Then
                dialog.InitialDirectory = Me.documentPath
            End If
            dialog.Filter = "Profile Setup Data (*.ppd)|*.ppd"

            ' On cancel nothing is changed and False is returned. documentName and documentPath
            ' keep their previous values.
            If Not dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Return False
            End If
            Dim info As System.IO.FileInfo = New System.IO.FileInfo(dialog.FileName)
            ' The name keeps its extension, and SaveDocumentAs joins it back onto the directory.
            Me.documentName = info.Name
            Me.documentPath = info.DirectoryName
            dialog.FileName = Me.documentName
        End If
        'Actually save the data
        SaveDocumentAs()
        Return True
    End Function

    Private Sub SaveDocumentAs()
        ' Save the document and update the title.

        Dim filePathName As String
        filePathName = Me.documentPath & "\\" & Me.documentName

        'Sets all the text within every active tab into a single file (*.ppd)
        SaveData(filePathName)

        ' The recent list is updated only after SaveData returns, so a save that throws never adds
        ' the entry.
        Me.recentDocuments.Update(filePathName)
    End Sub
#End Region

    ''' <summary>
    ''' This resets every profile, schedule, recovery, injection, facility and result variable.
    ''' Every sized array is reallocated, so nothing from the previous forecast can leak into a new
    ''' one.
    ''' </summary>
    Private Sub Init_Variables()

        'Section: Profile data


        Plateau_Duration = 0
        Months_Plateau = 0
        Reserve = 0
        Plateau_Qa = 0
        Plateau_Decline = 0
        NPower = 0
        WellQiHalfYrs = 0
        PlatHalfYrs = 0
        DeclHalfYrs = 0
        AcreWell = 0
        ReportPoints = 0
        'Profile group
        Swing = 0
        ' ReDim without Preserve throws away the old contents and gives a fresh array of 201 zeros
        ' (indices 0 to 200), so nothing from the previous forecast survives.
        ReDim BU(200)
        Months_BU = 0
        BUPeriods = 0
        ScrollValBU = 0
        Plateau_Rate = 0
        WellQi = 0
        WellQf = 0
        WellQa = 0
        WellDecl = 0
        WellQiYrs = 0
        WellQiMonths = 0
        Years_Decline = 0
        Months_Decline = 0

        'Section: Well Schedule                    ' Dynamic  - Make sure you update this variable in Reports as well as form reset!

        ReDim monthly_WellNo(2400)                ' Well schedule - Active Wells
        ReDim monthly_WellNoSum(2400)             ' Sum of Well schedule for each month
        ReDim WellQinit(2400)                     ' Dynamic - unknown at this time
        ReDim TotalWells(2400)                    ' Dynamic - unknown at this time
        ReDim InjWells(2400)                      ' Dynamic - unknown at this time
        ReDim WorkWells(2400)                     ' Dynamic - unknown at this time
        ReDim SumTotalWells(2400)                 ' Dynamic - unknown at this time

        ' Each (2400, 2400) Double array holds 2401 × 2401 = 5,764,801 elements, about 46 MB. The
        ' six such arrays in this method take about 277 MB together, and every call allocates them
        ' again.
        ReDim monthly_WellProd(2400, 2400)        ' Well No 1,2,..x,then Sum.Cum.  
        ReDim monthly_WellProdSum(2400, 2400)     ' Sum rate in column 1 (T/D)
        ReDim monthly_CumWellProd(2400, 2400)     ' Well No 1,2,..x,then Sum.Cum.  
        ReDim monthly_CumWellProdSum(2400, 2400)    ' Sum Cum rate in column 1 (T) 

        ' Make sure these are not used anywhere else! =============================================================================================
        ReDim rpt_WellNo(2400)                    ' Monthly Wells in Each Month
        ReDim rpt_SumProdWells(2400)              ' Initial for each month
        ReDim rpt_WellNo2(2400)                   ' Well Number gets added to avoid two decks
        ReDim rpt_SumProdWells2(2400)             ' Initial for each month adjusted to sum in production
        ReDim rpt_SumProdWells3(2400)             ' Initial for each month adding one well
        ReDim rpt_WellProdSum(2400)               ' Well rate of each active well
        ReDim rpt_WellSumProd2(2400)              ' Well rate of each active well adjusted to sum production 
        ReDim rpt_WellProd(2400, 2400)            ' Well No 1,2,..x,then Sum
        ReDim rpt_CumWellProd(2400, 2400)         ' Well No 1,2,..x,then Sum
        ReDim rpt_CumWellProdSum(2400)            ' Well No 1,2,..x,then Sum
        ReDim rpt_WellMonth(2400)                 ' Dates for the major changes in the wells changes during sched.

        WellMonthCount = 0                        ' Number of wells monthly totals in sched.


        'Section: Well data    

        NoWell = 0
        NoSched = 0
        ' All per-well arrays share the same bound of 150 (151 slots), so one index addresses the
        ' same well across all of them. Keep the bounds equal if any one is changed.
        ReDim WellName(150)
        ReDim monthly_WWellQi(150)
        ReDim monthly_WYears(150)
        ' String elements start as Nothing and Boolean elements start as False after ReDim, so
        ' wells not yet entered read as disabled with no decline type.
        ReDim monthly_WDecType(150)
        ReDim monthly_WDecline(150)
        ReDim monthly_Wnfactor(150)
        ReDim monthly_WQa(150)
        ReDim SchedEnable(150)

        'Section: - Recovery

        PRecovery = 0
        SRecovery = 0
        Rsi = 0
        Rsf = 0
        ' SRecoveryType resets to "Simple", not to an empty string, so code that reads it after a
        ' reset always finds a named type.
        SRecoveryType = "Simple"
        Nw = 0
        No = 0
        RecFactor = 0
        Abandonfw = 0
        AbandonWGR = 0
        PredefinedfwType = vbNullString
        WGRActPoints = 0
        AbandNpN = 0
        TopAbandNpN = 0
        BottomAbandNpN = 0
        newEarlyValue = 0
        newLateValue = 0
        oldEarlyValue = 0
        oldLateValue = 0

        'Section: - Inject Fluid
        OilBo = 0
        WatBw = 0
        VoidageReplace = 0
        FieldFixedInjRate = 0
        WellWatInjRate = 0

        'Section: - Fractional Flow table data
        NoNpPoints = 0
        ReDim NpN(150)                                 ' Normalized Cumulative Oil production
        ReDim fw(150)                                  ' Predefined fw VFP Table
        ReDim WGR(150)                                 ' Water-Gas Ratio for Gas Calcs

        'Gas Injection
        WellGasInjRate = 0
        FieldGasInjPercent = 0
        FieldGasInjRate = 0
        GasFuelFlare = 0
        FieldGasLift = 0
        WellGasLift = 0

        'Section: - Frequency
        PWellWOFrequency = 0
        WIWellWOFrequency = 0
        GIWellWOFrequency = 0

        'Section: Facility
        NoFacPoints = 0
        ReDim facYear(150)
        ReDim facDowntime(150)
        ReDim facOilSep(150)
        ReDim facTotLiq(150)
        ReDim facWatProd(150)
        ReDim facWatInj(150)
        ReDim facGasInj(150)
        ReDim facGasComp(150)

        ReDim DowntimeCon(150)
        ReDim OilSepCon(150)
        ReDim TotLiqCon(150)
        ReDim WatProdCon(150)
        ReDim WatInjCon(150)
        ReDim GasInjCon(150)
        ReDim GasCompCon(150)

        'Section: Results  
        TotalMonths = 0
        ' Assigning Nothing to a Date gives its default value, not a null, so StartDate can't be
        ' tested for "unset" with Is Nothing.
        StartDate = Nothing           'as Date
        NoWellSched = 0               ' No of wells in the schedule

        ' The result arrays use the same 150 bound as the well data, so one index addresses the
        ' same entry in both.
        ReDim calcDate(150)
        ReDim calcNoWells(150)
        ReDim calcWellName(150)

        'Report parameters
        FieldName = vbNullString
        DeclineType = vbNullString
        FieldArea = 0.0
        ' CalcSuccess starts True on every reset. A failure has to be flagged explicitly later.
        CalcSuccess = True

    End Sub

End Class
