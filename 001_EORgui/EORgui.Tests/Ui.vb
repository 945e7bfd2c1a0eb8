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

    ''' <summary>Sets a property as the control's own class declares it (a Shadows one included).</summary>
    Sub SetOwn(ByVal c As Object, ByVal prop As String, ByVal value As Object)
        Dim t As Type = c.GetType()
        Dim p As PropertyInfo = Nothing
        Do While p Is Nothing
            p = t.GetProperty(prop, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        Loop
        p.SetValue(c, value, Nothing)
    End Sub

    ''' <summary>Calls a routine of the form that is not public.</summary>
    Function CallPrivate(ByVal owner As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = owner.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Return m.Invoke(owner, args)
    End Function

    ''' <summary>A control, field or property of the form, Friend or Private included.</summary>
    Function Member(ByVal owner As Object, ByVal name As String) As Object
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim p As PropertyInfo = owner.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(owner, Nothing)
        Return owner.GetType().GetField(name, flags).GetValue(owner)
    End Function

    ''' <summary>
    ''' Runs the action and closes each message box or other modal window it shows, returning
    ''' their captions.
    ''' </summary>
    Function AnswerDialogs(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Messages.Clear()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f Is Awaited Then Continue For
                                   If f.Modal OrElse f.GetType().Name.Contains("MessageBox") Then
                                       captions.Add(f.Text)
                                       Dim msg As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       If msg IsNot Nothing Then Messages.Add(CStr(msg.GetValue(f)))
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
        Return captions
    End Function

    ''' <summary>
    ''' Runs the action and answers the file dialog it shows with the file name given, as a user
    ''' types it and presses Save or Open (Mono's own dialog fields); returns the captions of the
    ''' other windows it closes. The dialog opens in an empty folder: in a folder holding pictures,
    ''' Mono's dialog makes thumbnails on a thread that deadlocks with the Save press.
    ''' </summary>
    Function AnswerFileDialog(ByVal dialog As FileDialog, ByVal fileName As String, ByVal action As Action) As List(Of String)
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim start As String = IO.Path.Combine(IO.Path.GetTempPath(), "p001dialog")
        IO.Directory.CreateDirectory(start)
        dialog.InitialDirectory = start
        Dim answered As Boolean = False
        Dim form As Form = CType(GetType(FileDialog).GetField("form", flags).GetValue(dialog), Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If answered OrElse Not form.Visible Then Return
                               answered = True
                               CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = fileName
                               CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                           End Sub
        t.Start()
        Awaited = form
        Try
            Return AnswerDialogs(action)
        Finally
            Awaited = Nothing
            t.Stop()
            t.Dispose()
        End Try
    End Function

    ''' <summary>The file dialog AnswerFileDialog answers, which AnswerDialogs leaves open.</summary>
    Private Awaited As Form

    ''' <summary>The texts of the message boxes the last AnswerDialogs closed (Mono's own field).</summary>
    Public ReadOnly Messages As New List(Of String)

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
