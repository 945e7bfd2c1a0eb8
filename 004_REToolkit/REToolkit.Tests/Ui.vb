Imports System.Reflection

' The forms share one window system and one main window, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the forms as a user does: presses their buttons and answers their message boxes.
Friend Module Ui

    ''' <summary>Raises the Click of the named control or bar item of the form.</summary>
    Sub Press(ByVal owner As Object, ByVal name As String)
        Dim c As Object = Member(owner, name)
        Dim t As Type = c.GetType()
        Dim m As MethodInfo = Nothing
        Do While m Is Nothing
            m = t.GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly, Nothing, New Type() {GetType(EventArgs)}, Nothing)
            t = t.BaseType
        Loop
        m.Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A control or field of the form, Friend or Private included.</summary>
    Function Member(ByVal owner As Object, ByVal name As String) As Object
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim p As PropertyInfo = owner.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(owner, Nothing)
        Return owner.GetType().GetField(name, flags).GetValue(owner)
    End Function

    ''' <summary>Calls a routine of the form that is not public.</summary>
    Function CallPrivate(ByVal owner As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return owner.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(owner, args)
    End Function

    ''' <summary>Raises the Leave of a box of a box, as moving the focus away from it does.</summary>
    Sub LeaveBox(ByVal box As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs the action and closes each message box or other modal window it shows, returning
    ''' their texts (Mono's own field) or captions.
    ''' </summary>
    Function AnswerDialogs(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal OrElse f.GetType().Name.Contains("MessageBox") Then
                                       Dim msg As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       texts.Add(If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text))
                                       f.Close()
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
        Return texts
    End Function

    ''' <summary>The picture of the screen, for a look at a form while a test runs.</summary>
    Sub Shot(ByVal file As String)
        Dim b As Rectangle = Screen.PrimaryScreen.Bounds
        Using bmp As New Bitmap(b.Width, b.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(0, 0, 0, 0, bmp.Size)
            End Using
            bmp.Save(file)
        End Using
    End Sub

End Module
