Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'SUB TO DETERMINE THE MIN & MAX DEPTHS AND PRESSURES
    Private Sub PD_MinMax(ByVal WellSelect)
        'This procedure works out the Max and Min Depths and Pressures for each well to calculate grid lines etc.

        MinDepth(WellSelect) = Depth(WellSelect, 1)
        ' The first point seeds both the minimum and maximum. When NoPoints_PD is zero the loop
        ' below does not run and these seeds are kept.
        MaxDepth(WellSelect) = Depth(WellSelect, 1)

        MinPressure(WellSelect) = Pressure(WellSelect, 1)
        MaxPressure(WellSelect) = Pressure(WellSelect, 1)

        '-----Loop for all test No's to find the Min/Max Depth & Pressures
        For a As Integer = 1 To NoPoints_PD(WellSelect)
            ' Only positive values take part, so cleared rows (which read as 0) cannot pull the
            ' minimum down to zero.
            If Depth(WellSelect, a) > 0 Then
                If Depth(WellSelect, a) < MinDepth(WellSelect) Then MinDepth(WellSelect) = Depth(WellSelect, a)
                If Depth(WellSelect, a) > MaxDepth(WellSelect) Then MaxDepth(WellSelect) = Depth(WellSelect, a)
            End If
            If Pressure(WellSelect, a) > 0 Then
                If Pressure(WellSelect, a) < MinPressure(WellSelect) Then MinPressure(WellSelect) = Pressure(WellSelect, a)
                If Pressure(WellSelect, a) > MaxPressure(WellSelect) Then MaxPressure(WellSelect) = Pressure(WellSelect, a)
            End If
        Next

        ' The pressure range is widened by the same fraction at both ends. For example, with a min
        ' of 3000, a max of 3500 and a tolerance of 0.1, PLayer is 500 and the range becomes 2950
        ' to 3550.
        Dim PLayer = Math.Abs(MaxPressure(WellSelect) - MinPressure(WellSelect)) 'PLayer refers to Layer thickness in pressure terms i.e. used for Gradient lines extension
        ' The setting is read only while the tolerance is zero. Val gives 0 for non-numeric text,
        ' so in that case no widening happens and the setting is read again on the next call.
        If LayerXTolerance = 0 Then LayerXTolerance = Val(My.Settings.LayerXRangeTol)
        MinPressure(WellSelect) = MinPressure(WellSelect) - PLayer * LayerXTolerance
        MaxPressure(WellSelect) = MaxPressure(WellSelect) + PLayer * LayerXTolerance

    End Sub

    'CLEAR ALL ENTRIES FROM THE RDT/BHP TAB & UDATE GRID (SUPPLEMENTARY INFORMATION IS ALSO DELETED)
    Private Sub btnClearAll1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearAll1.Click

        'This clears all the RFT/XPT details in the Pressure & Depth tab only.

        WellSelect = Val(lstWellName.SelectedIndex) + 1
        Dim ctlTemp As Object
        ' Only direct children of the tab panel are visited, so textboxes inside nested containers
        ' keep their text.
        For Each ctlTemp In TabPanelPressure.Controls
            If (TypeOf ctlTemp Is TextBox) Then 'Initialise each textbox
                Dim TT = CType(ctlTemp, TextBox)
                TT.Text = ""
            End If
        Next

        ' The count is reset before the grid refresh so Move_Grid shows no rows for this well.
        NoPoints_PD(WellSelect) = 0

        ' Each well has a fixed 300 test slots, numbered from 1.
        For a As Integer = 1 To 300

            ' Cleared slots start checked, so any point entered into them later is included.
            Checked(WellSelect, a) = True
            TestNo(WellSelect, a) = Nothing
            DepthMD(WellSelect, a) = Nothing
            Depth(WellSelect, a) = Nothing
            Pressure(WellSelect, a) = Nothing
            HBPressure(WellSelect, a) = Nothing
            HAPressure(WellSelect, a) = Nothing
            Mobility(WellSelect, a) = Nothing
            Temperature(WellSelect, a) = Nothing
            ToolTime(WellSelect, a) = Nothing
            PDComment(WellSelect, a) = ""

        Next

        'NOW REFRESH DATAGRID
        Move_Grid()

    End Sub

    'SUB ROUTINE FOR DEALING WITH RADIO BUTTON OPTIONS - PVT TAB
    Private Sub rdoFluid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rdoFluid1.CheckedChanged, rdoFluid4.CheckedChanged, rdoFluid3.CheckedChanged, rdoFluid2.CheckedChanged
        'This deals with the four RADIO buttons on the 'PVT' tab.

        PVTSelect = lstPVTName.SelectedIndex + 1 'Existing PVT gradient box that has been selected.

        ' All four buttons share this handler, so it runs for the button being unchecked as well
        ' as the one being checked. The If chain acts only on whichever is now checked.
        If rdoFluid1.Checked = True Then
            PVTType(PVTSelect) = "Gas"
            ' Nothing converts to False. Unchecking a button raises CheckedChanged again, and that
            ' repeat pass makes the same choice.
            rdoFluid2.Checked = Nothing
            rdoFluid3.Checked = Nothing
            rdoFluid4.Checked = Nothing
            ' Tab indexes 0 to 3 must stay in the order Gas, Oil, Water, Hydrostatic.
            TabPVTGradients.SelectedTabIndex = 0 'Select Gas tab.
            TabPanelGas.Enabled = True
            TabPanelOil.Enabled = False
            TabPanelWater.Enabled = False
            TabPanelHydrostatic.Enabled = False

        ElseIf rdoFluid2.Checked = True Then
            PVTType(PVTSelect) = "Oil"
            rdoFluid1.Checked = Nothing
            rdoFluid3.Checked = Nothing
            rdoFluid4.Checked = Nothing
            TabPVTGradients.SelectedTabIndex = 1 'Select Oil tab.
            TabPanelGas.Enabled = False
            TabPanelOil.Enabled = True
            TabPanelWater.Enabled = False
            TabPanelHydrostatic.Enabled = False

        ElseIf rdoFluid3.Checked = True Then
            PVTType(PVTSelect) = "Water"
            rdoFluid1.Checked = Nothing
            rdoFluid2.Checked = Nothing
            rdoFluid4.Checked = Nothing
            TabPVTGradients.SelectedTabIndex = 2 'Select Water tab.
            TabPanelGas.Enabled = False
            TabPanelOil.Enabled = False
            TabPanelWater.Enabled = True
            TabPanelHydrostatic.Enabled = False

        ElseIf rdoFluid4.Checked = True Then
            PVTType(PVTSelect) = "Hydrostatic"
            rdoFluid1.Checked = Nothing
            rdoFluid2.Checked = Nothing
            rdoFluid3.Checked = Nothing
            TabPVTGradients.SelectedTabIndex = 3 'Select Hydrostatic tab.
            TabPanelGas.Enabled = False
            TabPanelOil.Enabled = False
            TabPanelWater.Enabled = False
            TabPanelHydrostatic.Enabled = True

        End If

    End Sub

    'SUB ROUTINE FOR ADDING PVT GRADIENT & ASSIGNING VALUES - PVT TAB
    Private Sub btnAddFluid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddFluid.Click

        Dim SAdd As String
        SAdd = "Are you sure you want to add a Fluid Gradient to well " & lstWellName.SelectedItem & " ? "
        Dim Answer As MsgBoxResult
        Answer = MsgBox(SAdd, MsgBoxStyle.YesNo, "Confirm add Fluid Gradient")
        If Answer = MsgBoxResult.Yes Then
            Dim GradDesc As String
            GradDesc = InputBox("Please input PVT Gradient Description", "Add PVT Gradient Description", lstWellName.SelectedItem & " ")
            ' InputBox returns "" on Cancel, so nothing has been changed when the sub exits here.
            If GradDesc = "" Then Exit Sub
            ' No comma may remain in the description.
            Do While InStr(GradDesc, ",") <> 0
                GradDesc = Replace(GradDesc, ",", " ")
            Loop

            PVTLineThickness = Val(My.Settings.PVTLineThickness)

            ' Gradient slots are 1-based. The count is raised first so the new gradient takes slot
            ' NoPVTFluids.
            NoPVTFluids = NoPVTFluids + 1
            PVTName(NoPVTFluids) = GradDesc

            lstPVTName.Items.Add(PVTName(NoPVTFluids)) 'Add new PVT Gradient Description to combo box
            lstPVTName2.Items.Add(PVTName(NoPVTFluids)) 'Add to key for datagrid plot option
            lstPVTName.SelectedItem = PVTName(NoPVTFluids) 'Newly added fluid gradient description appears in cbo box.

            ' Stored 1-based, matching WellSelect.
            PVTWell(NoPVTFluids) = lstWellName.SelectedIndex + 1
            ' A number, starting at the slot number and raised until no series uses the name, is
            ' prefixed so that equal descriptions still give different series names, e.g. 3 &
            ' "Well A Gas" gives "3Well A Gas".
            Dim SeriesNo As Integer = NoPVTFluids
            Do While chartMain.Series.IndexOf(SeriesNo & PVTName(NoPVTFluids)) <> -1 Or chartExcess.Series.IndexOf(SeriesNo & PVTName(NoPVTFluids)) <> -1
                SeriesNo = SeriesNo + 1
            Loop
            PVTSeriesName(NoPVTFluids) = SeriesNo & PVTName(NoPVTFluids) 'Series name for PVT as a plot
            ' The new description was added last, so it sits at the final index.
            Dim FluidIndex As Integer = lstPVTName.Items.Count - 1 'Finds the New PVT gradient description within the cbo box
            lstPVTName.SelectedIndex = FluidIndex 'Lists newly added Gradient Description in combo box.

            ' A new Random is made on each click, so the line colour differs between adds.
            Dim RGen As New Random
            Dim RNum As Double = RGen.NextDouble

            With chartMain

                .Series.Add(PVTSeriesName(NoPVTFluids))
                .Series(PVTSeriesName(NoPVTFluids)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(PVTSeriesName(NoPVTFluids)).Font = New Drawing.Font(PVTFont, PVTFontSize)

                .Series(PVTSeriesName(NoPVTFluids)).Legend = "Second"
                .Series(PVTSeriesName(NoPVTFluids)).IsVisibleInLegend = False
                ' RNum lies in [0, 1) and CInt rounds, so the KnownColor value falls between 28
                ' and 167.
                .Series(PVTSeriesName(NoPVTFluids)).Color = System.Drawing.Color.FromKnownColor(CInt(28 + RNum * 139))
                .Series(PVTSeriesName(NoPVTFluids)).BorderColor = .Series(PVTSeriesName(NoPVTFluids)).Color
                .Series(PVTSeriesName(NoPVTFluids)).BorderWidth = PVTLineThickness
                .Series(PVTSeriesName(NoPVTFluids)).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

                'SET DEFAULT POINT MARKER COLOR / SIZE / STYLE
                PVTSeriesLineColor(NoPVTFluids) = .Series(PVTSeriesName(NoPVTFluids)).Color
                ' The look is kept here so chartExcess can copy the same colour, dash style and
                ' width.
                PVTSeriesLineStyle(NoPVTFluids) = .Series(PVTSeriesName(NoPVTFluids)).BorderDashStyle
                PVTSeriesLineSize(NoPVTFluids) = .Series(PVTSeriesName(NoPVTFluids)).BorderWidth

            End With

            With chartExcess

                .Series.Add(PVTSeriesName(NoPVTFluids))
                .Series(PVTSeriesName(NoPVTFluids)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(PVTSeriesName(NoPVTFluids)).Font = New Drawing.Font(PVTFont, PVTFontSize)

                .Series(PVTSeriesName(NoPVTFluids)).IsVisibleInLegend = True
                .Series(PVTSeriesName(NoPVTFluids)).LegendText = PVTName(NoPVTFluids)

                'SET DEFAULT POINT AND LINE COLOR AND POINT SERIES
                .Series(PVTSeriesName(NoPVTFluids)).Enabled = False

                .Series(PVTSeriesName(NoPVTFluids)).Color = PVTSeriesLineColor(NoPVTFluids)
                .Series(PVTSeriesName(NoPVTFluids)).BorderColor = PVTSeriesLineColor(NoPVTFluids)
                .Series(PVTSeriesName(NoPVTFluids)).BorderDashStyle = PVTSeriesLineStyle(NoPVTFluids)
                .Series(PVTSeriesName(NoPVTFluids)).BorderWidth = PVTSeriesLineSize(NoPVTFluids)

                ' The "Ghost" prefix must match the name that btnDelFluid_Click looks up.
                .Series.Add("Ghost" & PVTSeriesName(NoPVTFluids)) 'Empty series to allow gaps between different wells
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).IsVisibleInLegend = False
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).Color = Drawing.Color.FromKnownColor(Drawing.KnownColor.Transparent)
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).BorderColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.Transparent)
                .Series("Ghost" & PVTSeriesName(NoPVTFluids)).BorderWidth = 1

            End With

            ' The new gradient is added ticked, so it is displayed by default.
            chkListPVTDisplay.Items.Add(PVTName(NoPVTFluids), CheckState.Checked)

            cboGradientAppear.Items.Add(PVTName(NoPVTFluids))

            ' FluidIndex comes from lstPVTName. This assumes chkListPVTDisplay holds its items in
            ' the same order.
            chkListPVTDisplay.SelectedIndex = FluidIndex

            'SHOW PVT INPUT GROUP
            grpPVTInput.Visible = True

            'Finally empty all boxes as it is an add fluid command so no values filled in.
            Dim ctlTemp As Object
            For Each ctlTemp In grpPVTInput.Controls 'Initialise each textbox
                If (TypeOf ctlTemp Is TextBox) Then
                    Dim TT = CType(ctlTemp, TextBox)
                    TT.Text = ""
                End If
            Next
            For Each ctlTemp In TabPVTGradients.Controls 'Initialise each textbox
                If (TypeOf ctlTemp Is TextBox) Then
                    Dim TT = CType(ctlTemp, TextBox)
                    TT.Text = ""
                End If
            Next

        End If

    End Sub

    'SUB ROUTINE FOR DELETING PVT GRADIENT & ASSIGNING VALUES - PVT TAB
    Private Sub btnDelFluid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelFluid.Click

        ' Stops a delete when no gradient is defined.
        If NoPVTFluids = 0 Then
            MsgBox("No PVT Gradients left to delete", MsgBoxStyle.Exclamation, "Delete PVT Gradient")
            Exit Sub
        End If

        If lstPVTName.SelectedItem = Nothing Then
            MsgBox("Please select a PVT Gradient to delete", MsgBoxStyle.Exclamation, "Delete PVT Gradient")
            Exit Sub
        End If

        Dim SAdd As String
        SAdd = "Are you sure you want to delete the selected Fluid Gradient ? " & lstPVTName.SelectedItem
        Dim Answer As MsgBoxResult
        Answer = MsgBox(SAdd, MsgBoxStyle.YesNo, "Confirm Fluid Gradient Deletion")

        If Answer = MsgBoxResult.Yes And lstPVTName.SelectedItem <> Nothing Then

            'Firstly clear all unwanted information out of tab.

            Dim ctlTemp As Object
            For Each ctlTemp In TabPanelGas.Controls 'Initialise each textbox
                If (TypeOf ctlTemp Is TextBox) Then
                    Dim TT = CType(ctlTemp, TextBox)
                    TT.Text = ""
                End If
            Next

            For Each ctlTemp In TabPanelOil.Controls 'Initialise each textbox
                If (TypeOf ctlTemp Is TextBox) Then
                    Dim TT = CType(ctlTemp, TextBox)
                    TT.Text = ""
                End If
            Next

            For Each ctlTemp In TabPanelWater.Controls 'Initialise each textbox
                If (TypeOf ctlTemp Is TextBox) Then
                    Dim TT = CType(ctlTemp, TextBox)
                    TT.Text = ""
                End If
            Next

            txtDepthPVT.Text = "" 'Clear depth symbol
            txtPressurePVT.Text = "" 'Clear pressure symbol
            txtGradMinDepth.Text = ""
            txtGradMaxDepth.Text = ""

            ' Removed by position, matching the selected index in lstPVTName.
            chkListPVTDisplay.Items.RemoveAt(lstPVTName.SelectedIndex)
            cboGradientAppear.Items.RemoveAt(lstPVTName.SelectedIndex)

            With chartMain
                ' Series names are looked up from the selected slot. This must happen before the
                ' shift loop overwrites PVTSeriesName, and before the item is removed at the end
                ' (which clears SelectedIndex).
                If .Series.IndexOf(PVTSeriesName(lstPVTName.SelectedIndex + 1)) <> -1 Then
                    .Series.RemoveAt(.Series.IndexOf(PVTSeriesName(lstPVTName.SelectedIndex + 1)))
                End If
            End With

            With chartExcess
                If .Series.IndexOf(PVTSeriesName(lstPVTName.SelectedIndex + 1)) <> -1 Then
                    .Series.RemoveAt(.Series.IndexOf(PVTSeriesName(lstPVTName.SelectedIndex + 1)))
                End If

                If .Series.IndexOf("Ghost" & PVTSeriesName(lstPVTName.SelectedIndex + 1)) <> -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Ghost" & PVTSeriesName(lstPVTName.SelectedIndex + 1)))
                End If
            End With

            lstPVTName2.Items.Remove(lstPVTName.SelectedItem) 'Remove from key for datagrid plot option

            With lstPVTName
                ' Every slot after the deleted one moves down by one. For example, with 4 items
                ' and slot 2 deleted, slots 3 and 4 are copied into 2 and 3. Items.Count still
                ' includes the deleted item here.
                For a As Integer = .SelectedIndex + 1 To .Items.Count - 1
                    PVTType(a) = PVTType(a + 1)

                    PVTName(a) = PVTName(a + 1)
                    PVTWell(a) = PVTWell(a + 1)
                    PVTSeriesName(a) = PVTSeriesName(a + 1)


                    For b As Integer = 1 To 3
                        DepthPVT(a, b) = DepthPVT(a + 1, b)
                        PressurePVT(a, b) = PressurePVT(a + 1, b)
                    Next b


                    CConstant(a) = CConstant(a + 1)

                    GasGrav(a) = GasGrav(a + 1)
                    GasExp(a) = GasExp(a + 1)
                    GasBg1(a) = GasBg1(a + 1)

                    GasBg2(a) = GasBg2(a + 1)
                    GasGradient(a) = GasGradient(a + 1)

                    APIGravity(a) = APIGravity(a + 1)
                    OilDensSC(a) = OilDensSC(a + 1)
                    OilSG(a) = OilSG(a + 1)
                    GasGravityO(a) = GasGravityO(a + 1)
                    GasDensSC(a) = GasDensSC(a + 1)
                    RsRFT(a) = RsRFT(a + 1)
                    BoRFT(a) = BoRFT(a + 1)
                    OilDensRC(a) = OilDensRC(a + 1)
                    OilGradient(a) = OilGradient(a + 1)

                    TempPVT(a) = TempPVT(a + 1)
                    Salinity(a) = Salinity(a + 1)
                    WaterDensSC(a) = WaterDensSC(a + 1)
                    WaterDensRC(a) = WaterDensRC(a + 1)
                    WaterBw(a) = WaterBw(a + 1)
                    WaterGradient(a) = WaterGradient(a + 1)

                    'REGENERATES PVT GRADIENT DISPLAY FOR THE FLUID RDT/XPT TAB
                    WellPVTGradient(a) = WellPVTGradient(a + 1)


                Next a

                'NOW CLEAR ONE LINE BELOW
                PVTType(.Items.Count) = Nothing

                ' Items.Count is still the old count, so this clears the last, now duplicated
                ' slot.
                PVTName(.Items.Count) = Nothing
                PVTWell(.Items.Count) = Nothing
                PVTSeriesName(.Items.Count) = Nothing


                For b As Integer = 1 To 3
                    DepthPVT(.Items.Count, b) = Nothing
                    PressurePVT(.Items.Count, b) = Nothing
                Next b


                GasGrav(.Items.Count) = Nothing
                GasExp(.Items.Count) = Nothing
                GasBg1(.Items.Count) = Nothing
                GasBg2(.Items.Count) = Nothing
                GasGradient(.Items.Count) = Nothing

                APIGravity(.Items.Count) = Nothing
                OilDensSC(.Items.Count) = Nothing
                OilSG(.Items.Count) = Nothing
                GasGravityO(.Items.Count) = Nothing
                GasDensSC(.Items.Count) = Nothing
                RsRFT(.Items.Count) = Nothing
                BoRFT(.Items.Count) = Nothing
                OilDensRC(.Items.Count) = Nothing
                OilGradient(.Items.Count) = Nothing

                TempPVT(.Items.Count) = Nothing
                Salinity(.Items.Count) = Nothing
                WaterDensSC(.Items.Count) = Nothing
                WaterDensRC(.Items.Count) = Nothing
                WaterBw(.Items.Count) = Nothing
                WaterGradient(.Items.Count) = Nothing

                'REGENERATES PVT GRADIENT DISPLAY FOR THE FLUID RDT/XPT TAB
                WellPVTGradient(.Items.Count) = Nothing

                ' Removed last, because the loop bounds and slot lookups above depend on
                ' SelectedIndex and Items.Count.
                .Items.RemoveAt(.SelectedIndex)

            End With

            ' Lowered only after a confirmed delete.
            NoPVTFluids = NoPVTFluids - 1

        End If
        ' This also runs when the user answered No, which re-displays the current selection.
        PVTSelect = lstPVTName.SelectedIndex + 1

        ' After a delete nothing is selected, so SelectedIndex + 1 is 0. The first gradient is
        ' shown instead when any remain.
        If PVTSelect <= 0 And NoPVTFluids > 0 Then PVTSelect = 1
        If PVTSelect > 0 And NoPVTFluids > 0 Then Call Display_PVT_Data(PVTSelect)
    End Sub

End Class
