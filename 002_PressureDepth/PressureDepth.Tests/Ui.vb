Imports System.Reflection

' The forms share the program's module globals and the one UI thread, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives frmMain as a user does: presses its buttons, calls its handlers and answers the modal
' windows (message boxes, input boxes, file dialogs and the program's own dialogs) they open.
Friend Module Ui

    Const Any As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.IgnoreCase

    ''' <summary>Raises the Click of a control, ribbon or bar item.</summary>
    Sub Press(ByVal c As Object)
        Dim t As Type = c.GetType()
        Dim m As MethodInfo = Nothing
        Do While m Is Nothing
            m = t.GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly, Nothing, New Type() {GetType(EventArgs)}, Nothing)
            t = t.BaseType
        Loop
        m.Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Calls a routine of the form that is not public.</summary>
    Function CallPrivate(ByVal owner As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return owner.GetType().GetMethod(name, Any).Invoke(owner, args)
    End Function

    ''' <summary>A field or control of the form, Private included.</summary>
    Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = owner.GetType().GetProperty(name, Any)
        If p IsNot Nothing Then Return p.GetValue(owner, Nothing)
        Return owner.GetType().GetField(name, Any).GetValue(owner)
    End Function

    ''' <summary>
    ''' Runs the action; each modal window it opens is handed to answer (when given) and closed if
    ''' answer leaves it open. Returns the captions of the windows seen.
    ''' </summary>
    Function Answer(ByVal action As Action, Optional ByVal answerWith As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Messages.Clear()
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso Not f.IsDisposed AndAlso f.Visible Then
                                       seen.Add(f.Text)
                                       Dim msg As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       If msg IsNot Nothing Then Messages.Add(CStr(msg.GetValue(f)))
                                       If answerWith IsNot Nothing Then answerWith(f)
                                       If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>The texts of the message boxes the last Answer saw (Mono's own field).</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Every control under c.</summary>
    Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) New Control() {x}.Concat(All(x)))
    End Function

    ''' <summary>Types text into an input box or file dialog and presses its OK/Save/Open.</summary>
    Function Typing(ByVal text As String) As Action(Of Form)
        Return Sub(f As Form)
                   Dim box As Control = All(f).FirstOrDefault(Function(c) (TypeOf c Is TextBox) OrElse (c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                   If box Is Nothing Then Exit Sub
                   box.Text = text
                   Clicking("OK", "Save", "Open")(f)
               End Sub
    End Function

    ''' <summary>Presses the first button of the window that bears one of the labels.</summary>
    Function Clicking(ParamArray labels() As String) As Action(Of Form)
        Return Sub(f As Form)
                   Dim b As Button = All(f).OfType(Of Button).FirstOrDefault(Function(x) labels.Contains(x.Text.Replace("&", "")))
                   If b IsNot Nothing Then b.PerformClick()
               End Sub
    End Function

    ''' <summary>Answers the windows in the order they open, one step each.</summary>
    Function Steps(ParamArray answers() As Action(Of Form)) As Action(Of Form)
        Dim q As New Queue(Of Action(Of Form))(answers)
        Return Sub(f As Form)
                   If q.Count > 0 Then q.Dequeue()(f)
               End Sub
    End Function

    ''' <summary>Raises a left-button mouse event (OnMouseDown, OnMouseMove, OnMouseUp) at the pixel of a chart value.</summary>
    Sub Mouse(ByVal chart As DataVisualization.Charting.Chart, ByVal name As String, ByVal x As Double, ByVal y As Double)
        Dim area = chart.ChartAreas("Default")
        Dim px As Integer = CInt(area.AxisX.ValueToPixelPosition(x)), py As Integer = CInt(area.AxisY.ValueToPixelPosition(y))
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(chart, New Object() {New MouseEventArgs(MouseButtons.Left, 1, px, py, 0)})
        Application.DoEvents()
    End Sub

    ''' <summary>A started main form with the example case loaded.</summary>
    Function Example() As PressureDepth.frmMain
        Dim f As PressureDepth.frmMain = Started()
        Press(f.RibbonButtonLoadExample)
        Return f
    End Function

    ''' <summary>
    ''' A started main form. The module's counts go back to a fresh run's values first, since the
    ''' program starts only one main form.
    ''' </summary>
    Function Started() As PressureDepth.frmMain
        PressureDepth.NoPVTFluids = 0 : PressureDepth.NoLayers = 0 : PressureDepth.NoIntersects = 0
        ' The last test's fonts are finalized now, while nothing else draws: libgdiplus frees a
        ' font through fontconfig, which crashes if the UI thread uses fontconfig at that moment.
        GC.Collect() : GC.WaitForPendingFinalizers()
        Dim f As New PressureDepth.frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

End Module
