Imports System.Reflection
Imports EORgui

' A new Steam flood case typed in: its start date is given at the keyboard in the form's empty
' date box, and Calculate runs from it.
Public Class SteamFloodNewCaseTests

    ''' <summary>Hands the keys to the control as the window system does: key down, then the character of a digit.</summary>
    Private Shared Sub Type(ByVal c As Control, ByVal ParamArray pressed() As Keys)
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        For Each k As Keys In pressed
            GetType(Control).GetMethod("OnKeyDown", flags).Invoke(c, New Object() {New KeyEventArgs(k)})
            If k >= Keys.D0 AndAlso k <= Keys.D9 Then
                GetType(Control).GetMethod("OnKeyPress", flags).Invoke(c, New Object() {New KeyPressEventArgs(ChrW(k))})
            End If
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Sub ANewCaseTakesItsStartDateFromTheKeyboardAndCalculates()
        ' CalculateTests puts the simulators where the form starts them.
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(CalculateTests).TypeHandle)
        Dim f As Form = ModelFormTests.Opened(GetType(frmSteamFlood))
        Press(f, "btnNew")
        For Each kv In New Dictionary(Of String, String) From {{"txtDepth", "3000"}, {"txtTNET", "50"}, {"txtPERM", "100"},
                {"txtPOROS", "0.3"}, {"txtArea", "40"}, {"txtEHTI", "0.3"}, {"txtDIP", "1"}, {"txtAPI", "15"}}
            CType(Member(f, kv.Key), Control).Text = kv.Value
        Next
        For i As Integer = 1 To 6
            Press(f, "btnReset" & i)
        Next
        ' The year field follows the month: Right, then the year typed.
        Type(CType(Member(f, "dtSStartDate"), Control), Keys.Right, Keys.D2, Keys.D0, Keys.D0, Keys.D8)
        Assert.Empty(AnswerDialogs(Sub() Press(f, "btnCalculate")))
        Assert.Equal(2008, CDate(Member(f, "StartDate")).Year)
        Assert.Contains("STEAM FLOOD", CType(Member(f, "txtboxResults"), Control).Text)
        f.Close()
    End Sub

    <Fact>
    Sub AWellboreDepthThatIsNoNumberIsAskedFor()
        Dim f As Form = ModelFormTests.Opened(GetType(frmSteamFlood))
        CType(Member(f, "txtDepth"), Control).Text = "3000 ft"
        Assert.Equal({"Please input a value"}, AnswerDialogs(Sub() Press(f, "btnReset4")).ToArray)
        CType(Member(f, "txtDepth"), Control).Text = "3000"
        Assert.Empty(AnswerDialogs(Sub() Press(f, "btnReset4")))
        f.Close()
    End Sub

End Class
