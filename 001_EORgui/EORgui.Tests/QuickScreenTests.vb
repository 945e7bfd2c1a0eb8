Imports System.Reflection
Imports EORgui

' Quick Screen rates the eight methods against the reservoir and oil entered.
Public Class QuickScreenTests

    ''' <summary>
    ''' Fills the six numeric boxes. The title and the lists stay as the form opens them.
    ''' </summary>
    Private Function Filled() As Form
        Dim f As Form = ModelFormTests.Opened(GetType(frmQuickScreen))
        Dim values As New Dictionary(Of String, String) From {
            {"txtAPI", "40"}, {"txtVISO", "0.3"}, {"txtOilSaturation", "0.6"},
            {"txtDepth", "7000"}, {"txtTemperature", "150"}, {"txtPERM", "100"}}
        For Each kv In values
            CType(Member(f, kv.Key), TextBox).Text = kv.Value
        Next
        Return f
    End Function

    <Fact>
    Sub CalculateRatesEachMethodAndColoursItsCriteria()
        Dim f As Form = Filled()
        Press(f, "btnCalculate")
        ' A light, deep, thin sandstone reservoir fits nitrogen on every count and steam on few.
        Assert.Equal("100 %", CType(Member(f, "lblNitrogen0"), TextBox).Text)
        ' Strips the % sign and parses the rest, which must lie between 0 and 99, below a full
        ' match.
        Dim steam As Double = Double.Parse(CType(Member(f, "lblSteam0"), TextBox).Text.Replace("%", ""))
        Assert.InRange(steam, 0, 99)
        Dim grid As Object = Member(f, "gridScreen")
        Assert.Equal("Nitrogen", grid.Cols(1).Caption)
        ' The cell at row 1, column 1 is green and the cell at row 6, column 8 is tomato red.
        ' Column 1 is the Nitrogen column, as the caption check shows.
        Assert.Equal(Color.LimeGreen, grid.GetCellRange(1, 1).Style.BackColor)     ' API 40 > 35
        Assert.Equal(Color.Tomato, grid.GetCellRange(6, 8).Style.BackColor)        ' combustion wants > 20 ft
        Dim chart As Object = Member(f, "chartRadar")
        Assert.True(chart.Visible)
        ' The radar chart has one point for each of the eight methods.
        Assert.Equal(8, chart.Series("Default").Points.Count)
        f.Close()
    End Sub

    <Fact>
    Sub AnEmptyOrWrongValueIsAskedForAndNothingIsRated()
        Dim f As Form = Filled()
        CType(Member(f, "txtVISO"), TextBox).Text = ""
        Assert.Equal({"Please input a value"}, AnswerDialogs(Sub() Press(f, "btnCalculate")).ToArray)
        ' A non-numeric value raises the same single dialog as an empty one.
        CType(Member(f, "txtVISO"), TextBox).Text = "thick"
        Assert.Equal({"Please input a value"}, AnswerDialogs(Sub() Press(f, "btnCalculate")).ToArray)
        ' The Nitrogen result stays empty and the radar chart hidden.
        Assert.Equal("", CType(Member(f, "lblNitrogen0"), TextBox).Text)
        Assert.False(Member(f, "chartRadar").Visible)
        f.Close()
    End Sub

    ''' <summary>Hands a key message to the control's window procedure, as the window system does.</summary>
    Private Shared Sub Send(ByVal c As Control, ByVal msg As Integer, ByVal k As Keys)
        ' Puts the key code in wParam and calls the protected WndProc by reflection. DoEvents then
        ' runs any messages that produces.
        Dim m As Message = Message.Create(c.Handle, msg, New IntPtr(CInt(k)), IntPtr.Zero)
        c.GetType().GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {m})
        Application.DoEvents()
    End Sub

    <Fact>
    Sub ACompositionPickedWithTheKeysInTheOpenListIsRated()
        Const WM_KEYDOWN As Integer = &H100, WM_CHAR As Integer = &H102
        Dim f As Form = Filled()
        Dim box As ComboBox = CType(Member(f, "cboComposition"), ComboBox)
        box.Focus()
        ' Opening the list first means the keys below move the selection inside the open list.
        box.DroppedDown = True                          ' Alt+Down
        Send(box, WM_KEYDOWN, Keys.Down)
        Send(box, WM_KEYDOWN, Keys.Down)
        Send(box, WM_KEYDOWN, Keys.Enter)
        ' Enter is sent both as a key-down and as a character, as the window system delivers it.
        Send(box, WM_CHAR, Keys.Enter)
        Assert.Equal("High % C5-C12", box.Text)
        Press(f, "btnCalculate")
        ' CO2 wants its light ends, C5-C12, on this light oil: every criterion met.
        Assert.Equal("100 %", CType(Member(f, "lblCarbonDioxide0"), TextBox).Text)
        f.Close()
    End Sub

End Class
