Imports EORgui

' The jobs each model form shares: its case file, New, recent files and the option lists that
' switch parts of the form, driven through the form's own routines.
Public Class ModelFormTests

    ''' <summary>
    ''' One main window shared by every test that opens a form through Opened. A new one is made
    ''' only when there is none or the last one was disposed.
    ''' </summary>
    Private Shared Main As frmMain

    ''' <summary>
    ''' Opens the form as the program does: a child of the main window, whose start has copied
    ''' the chart settings that the form's Load reads.
    ''' </summary>
    Friend Shared Function Opened(ByVal t As Type) As Form
        If Main Is Nothing OrElse Main.IsDisposed Then
            Main = New frmMain
            Main.Show()
        End If
        ' The form is created by reflection from the given type and parented before Show, so its
        ' Load runs as an MDI child. DoEvents lets that Load finish.
        Dim f As Form = CType(Activator.CreateInstance(t), Form)
        f.MdiParent = Main
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Theory>
    <InlineData(GetType(frmCO2Flood), ".CO2")>
    <InlineData(GetType(frmChemicalFlood), ".cml")>
    <InlineData(GetType(frmCombustion), ".icm")>
    <InlineData(GetType(frmPolymer), ".pfm")>
    <InlineData(GetType(frmInfill), ".ifm")>
    <InlineData(GetType(frmSteamFlood), ".sfm")>
    <InlineData(GetType(frmQuickScreen), ".eqs")>
    Sub SaveNewAndOpenBringTheCaseBack(ByVal t As Type, ByVal ext As String)
        Dim f As Form = Opened(t)
        Dim file As String = Path.Combine(Path.GetTempPath(), "p001case" & ext)
        ' The Quick Screen case is checked through txtDepth, and every other form through txtArea.
        Dim box As TextBox = CType(Member(f, If(t Is GetType(frmQuickScreen), "txtDepth", "txtArea")), TextBox)
        Dim title As TextBox = CType(Member(f, "txtTitle"), TextBox)
        box.Text = "123.5"
        title.Text = "Case A"
        Dim dialogs = AnswerDialogs(Sub() CallPrivate(f, "SaveData", file))
        Assert.Empty(dialogs)
        CallPrivate(f, "NewFile")
        ' NewFile must empty the box, so the value seen after loading can only come from the file.
        Assert.Equal("", box.Text)
        dialogs = AnswerDialogs(Sub() CallPrivate(f, "LoadData", file))
        Assert.Empty(dialogs)
        ' Compared as a number, so the form may write 123.5 in any format that parses back to the
        ' same value.
        Assert.Equal(123.5, Double.Parse(box.Text))
        Assert.Equal("Case A", title.Text)
        f.Close()
    End Sub

    <Theory>
    <InlineData(GetType(frmCombustion), ".icm")>
    <InlineData(GetType(frmInfill), ".ifm")>
    Sub ACaseSavedWhereTheDecimalSeparatorIsACommaBringsItsNumbersBack(ByVal t As Type, ByVal ext As String)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim comma As New Globalization.CultureInfo("de-DE")
        ' Switches this thread to German, whose decimal separator is a comma. The Finally block
        ' puts the old culture back, so later tests on the thread are unaffected.
        Threading.Thread.CurrentThread.CurrentCulture = comma
        Try
            Dim f As Form = Opened(t)
            Dim file As String = Path.Combine(Path.GetTempPath(), "p001comma" & ext)
            Dim box As TextBox = CType(Member(f, "txtArea"), TextBox)
            box.Text = "123,5"
            Assert.Empty(AnswerDialogs(Sub() CallPrivate(f, "SaveData", file)))
            CallPrivate(f, "NewFile")
            Assert.Empty(AnswerDialogs(Sub() CallPrivate(f, "LoadData", file)))
            ' Parsed with the comma culture: the box must show 123,5 again after the round trip.
            Assert.Equal(123.5, Double.Parse(box.Text, comma))
            f.Close()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Sub ARecentFileOpensItsCase()
        Dim f As Form = Opened(GetType(frmPolymer))
        Dim file As String = Path.Combine(Path.GetTempPath(), "p001recent.pfm")
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        CallPrivate(f, "SaveData", file)
        Dim mru As Object = Member(f, "m_MruList")
        ' Adds the path by hand; the menu item is then clicked through its protected OnClick,
        ' reached by reflection.
        mru.Add(file)
        CallPrivate(f, "NewFile")
        Dim recent As Object = Member(f, "btnRecentFile")
        Dim item As Object = recent.SubItems(0)
        Dim click = item.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        click.Invoke(item, New Object() {EventArgs.Empty})
        ' The title of the example case must be back after NewFile cleared it.
        Assert.Equal("DOE Polymer Example", CType(Member(f, "txtTitle"), TextBox).Text)
        mru.Remove(file)
        f.Close()
    End Sub

    <Fact>
    Sub TheEconomicsChoiceShowsOrHidesTheEconomicsTabs()
        For Each t In New Type() {GetType(frmCO2Flood), GetType(frmChemicalFlood), GetType(frmCombustion), GetType(frmPolymer)}
            Dim f As Form = Opened(t)
            Dim econ As ComboBox = CType(Member(f, "cboIECON"), ComboBox)
            econ.SelectedIndex = 1
            ' t.Name is the assert message, so a failure names the form it happened on.
            Assert.True(Member(f, "TabEconomicResults").Visible, t.Name)
            econ.SelectedIndex = 0
            Assert.False(Member(f, "TabEconomicResults").Visible, t.Name)
            f.Close()
        Next
    End Sub

    <Fact>
    Sub OptionalDataIsWorkedOutFromDepthAndGravity()
        Dim f As Form = Opened(GetType(frmCO2Flood))
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Press(f, "btnClearOptional")
        Assert.Equal("", CType(Member(f, "txtPRES"), TextBox).Text)
        CType(Member(f, "txtDEPTH"), TextBox).Text = "5000"
        CType(Member(f, "txtAPI"), TextBox).Text = ""
        ' With txtAPI empty, btnOptional asks for a value and must leave txtPRES empty.
        Assert.Equal({"Please input a value"}, AnswerDialogs(Sub() Press(f, "btnOptional")).ToArray)
        Assert.Equal("", CType(Member(f, "txtPRES"), TextBox).Text)
        CType(Member(f, "txtAPI"), TextBox).Text = "32"
        Press(f, "btnOptional")
        ' For a depth of 5000, the pressure must be 15 + 0.433 × 5000 = 2180 and the temperature
        ' 60 + 0.017 × 5000 = 145, to 6 decimal places.
        Assert.Equal(15 + 0.433 * 5000, Double.Parse(CType(Member(f, "txtPRES"), TextBox).Text), 6)
        Assert.Equal(60 + 0.017 * 5000, Double.Parse(CType(Member(f, "txtTRES"), TextBox).Text), 6)
        Dim bo As Double = Double.Parse(CType(Member(f, "txtBO"), TextBox).Text)
        Assert.InRange(bo, 1.0, 2.0)
        f.Close()
    End Sub

    <Fact>
    Sub TheAreaIsConvertedWhenItsUnitChanges()
        Dim f As Form = Opened(GetType(frmCombustion))
        Dim area As TextBox = CType(Member(f, "txtArea"), TextBox)
        Dim unit As ComboBox = CType(Member(f, "cboArea"), ComboBox)
        area.Text = "2"
        ' 2 acres at 43560 square feet each gives 87120.
        unit.SelectedIndex = 1      ' acres to square feet
        Assert.Equal(87120, Double.Parse(area.Text), 6)
        unit.SelectedIndex = 2      ' square feet to square metres
        ' 87120 square feet divided by 10.7639104167097 gives about 8093.7 square metres, checked
        ' to 3 decimal places.
        Assert.Equal(87120 / 10.7639104167097, Double.Parse(area.Text), 3)
        unit.SelectedIndex = 0
        ' Returning to index 0 must give 2 again, so the conversions chain without drifting.
        Assert.Equal(2, Double.Parse(area.Text), 6)
        f.Close()
    End Sub

    <Theory>
    <InlineData(GetType(frmCO2Flood))>
    <InlineData(GetType(frmChemicalFlood))>
    <InlineData(GetType(frmCombustion))>
    <InlineData(GetType(frmPolymer))>
    Sub AProjectLifeThatIsNoPositiveNumberLeavesThePatternTableItsHeader(ByVal t As Type)
        Dim f As Form = Opened(t)
        For Each years In {"-3", "ten", ""}
            CType(Member(f, "txtM"), TextBox).Text = years
            ' Both handlers are called, so the test holds whichever of them rebuilds the table.
            CallPrivate(f, "txtM_Leave", Nothing, EventArgs.Empty)
            CallPrivate(f, "txtM_LostFocus", Nothing, EventArgs.Empty)
            ' An empty box gives the table for the most years, 50.
            Assert.Equal(If(years = "", 51, 1), Member(f, "tblPatternPerYear").Rows.Count)
        Next
        f.Close()
    End Sub

    <Fact>
    Sub AnAreaTypedAfterTheUnitChangedIsConvertedFromThatUnit()
        For Each t In New Type() {GetType(frmCombustion), GetType(frmInfill), GetType(frmPolymer), GetType(frmSteamFlood)}
            Dim f As Form = Opened(t)
            Dim area As TextBox = CType(Member(f, "txtArea"), TextBox)
            Dim unit As ComboBox = CType(Member(f, "cboArea"), ComboBox)
            ' The unit is changed while the box is empty. The form must still record square feet
            ' as the current unit, so 43560 typed afterwards converts to 1 acre.
            area.Text = ""
            unit.SelectedIndex = 1      ' square feet, chosen while the box is empty
            area.Text = "43560"
            unit.SelectedIndex = 0
            Assert.Equal(1, Double.Parse(area.Text), 6)
            f.Close()
        Next
    End Sub

    <Theory>
    <InlineData(GetType(frmCombustion), "txtDEPTH")>
    <InlineData(GetType(frmInfill), "cboIARRP")>
    <InlineData(GetType(frmPolymer), "cboIOPT")>
    Sub ACaseWithABlankTitleBringsBackTheValueAfterIt(ByVal t As Type, ByVal nextValue As String)
        Dim f As Form = Opened(t)
        ' Each type saves to its own file, named after the type.
        Dim file As String = Path.Combine(Path.GetTempPath(), "p001blanktitle." & t.Name)
        Dim box As Control = CType(Member(f, nextValue), Control)
        Dim combo As ComboBox = TryCast(box, ComboBox)
        CType(Member(f, "txtTitle"), TextBox).Text = ""
        ' Gives the field right after the title a value that differs from the one set before
        ' loading, so a blank title that shifted the fields would be caught.
        If combo IsNot Nothing Then combo.SelectedIndex = 1 Else box.Text = "3000"
        Assert.Empty(AnswerDialogs(Sub() CallPrivate(f, "SaveData", file)))
        If combo IsNot Nothing Then combo.SelectedIndex = 0 Else box.Text = ""
        Assert.Empty(AnswerDialogs(Sub() CallPrivate(f, "LoadData", file)))
        If combo IsNot Nothing Then Assert.Equal(1, combo.SelectedIndex) Else Assert.Equal("3000", box.Text)
        f.Close()
    End Sub

    <Fact>
    Sub ACO2CaseKeepsItsDebtAndAFailedSaveLeavesTheFileWhole()
        Dim f As Form = Opened(GetType(frmCO2Flood))
        Dim file As String = Path.Combine(Path.GetTempPath(), "p001debt.CO2")
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        ' Index 1 of cboIDEBT with a txtPCTDBT of 0.4 are the values the first save must keep.
        CType(Member(f, "cboIDEBT"), ComboBox).SelectedIndex = 1
        CType(Member(f, "txtPCTDBT"), TextBox).Text = "0.4"
        CallPrivate(f, "SaveData", file)
        ' With txtIYPL blank, the second save raises exactly one dialog. Loading afterwards must
        ' still give the first save's title and debt share, so the failed save left the file
        ' unchanged.
        CType(Member(f, "txtIYPL"), TextBox).Text = ""
        Assert.Single(AnswerDialogs(Sub() CallPrivate(f, "SaveData", file)))
        CallPrivate(f, "NewFile")
        Assert.Empty(AnswerDialogs(Sub() CallPrivate(f, "LoadData", file)))
        Assert.Equal("SLAUGHTER", CType(Member(f, "txtTitle"), TextBox).Text)
        Assert.Equal("0.4", CType(Member(f, "txtPCTDBT"), TextBox).Text)
        f.Close()
    End Sub

    <Theory>
    <InlineData(GetType(frmCombustion), "txtSWEEP")>
    <InlineData(GetType(frmPolymer), "txtCP")>
    Sub TheExampleClearsABoxItLeavesAtItsDefault(ByVal t As Type, ByVal name As String)
        Dim f As Form = Opened(t)
        Dim box As TextBox = CType(Member(f, name), TextBox)
        ' 0.9 is typed before loading the example, and the box must end up empty.
        box.Text = "0.9"
        CallPrivate(f, "btnExample_Click", Nothing, EventArgs.Empty)
        Assert.Equal("", box.Text)
        f.Close()
    End Sub

    <Fact>
    Sub TheInfillGasGravityDefaultIsTheSeparatorCorrelation()
        Dim f As Form = Opened(GetType(frmInfill))
        CType(Member(f, "txtVTOP"), TextBox).Text = "5000"
        CType(Member(f, "txtAPI"), TextBox).Text = "30"
        CType(Member(f, "txtVTEMP"), TextBox).Text = ""
        CType(Member(f, "txtSGGV"), TextBox).Text = ""
        Press(f, "btnResetDefaults1")
        ' 0.8 × (1 + 0.00005912 × 30 × 145 × log10(64.7 / 114.7)) is about 0.7488. The 145 equals
        ' 60 + 0.017 × 5000 for the 5000 in txtVTOP, with txtVTEMP left blank. The value is
        ' checked to 4 decimal places.
        Dim expected As Double = 0.8 * (1 + 0.00005912 * 30 * 145 * Math.Log10(64.7 / 114.7))
        Assert.Equal(expected, Double.Parse(CType(Member(f, "txtSGGV"), TextBox).Text), 4)
        f.Close()
    End Sub

End Class
