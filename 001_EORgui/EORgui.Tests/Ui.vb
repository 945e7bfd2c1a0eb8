Imports System.Reflection

' Drives the forms as a user does: presses their buttons and answers their message boxes.
Friend Module Ui

    ''' <summary>Raises the Click of the named control or bar item of the form.</summary>
    Sub Press(ByVal owner As Object, ByVal name As String)
        Dim c As Object = Member(owner, name)
        If TypeOf c Is Control Then
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        Else
            c.RaiseClick()
        End If
        Application.DoEvents()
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
    ''' Runs the action and closes each message box it shows, returning their captions.
    ''' </summary>
    Function AnswerDialogs(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name.Contains("MessageBox") Then
                                       captions.Add(f.Text)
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
