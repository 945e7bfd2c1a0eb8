Imports System.Reflection

' Drives the program's forms as the program joins them: sets their inputs, calls the handler a
' button calls, answers the message boxes and reads what they said.
Friend Module Ui

    Private Const Any As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static

    ''' <summary>Calls a routine of the form (or module) that is not public.</summary>
    Function CallPrivate(ByVal owner As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf owner Is Type, DirectCast(owner, Type), owner.GetType())
        Dim m As MethodInfo = t.GetMethod(name, Any)
        Return m.Invoke(If(TypeOf owner Is Type, Nothing, owner), args)
    End Function

    ''' <summary>Calls the Click handler of a button of the form.</summary>
    Sub Click(ByVal owner As Object, ByVal handler As String)
        CallPrivate(owner, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>A control or field of the form, Friend or Private included.</summary>
    Function Member(ByVal owner As Object, ByVal name As String) As Object
        Dim t As Type = If(TypeOf owner Is Type, DirectCast(owner, Type), owner.GetType())
        Dim target As Object = If(TypeOf owner Is Type, Nothing, owner)
        Dim p As PropertyInfo = t.GetProperty(name, Any)
        If p IsNot Nothing Then Return p.GetValue(target, Nothing)
        Return t.GetField(name, Any).GetValue(target)
    End Function

    Sub SetMember(ByVal owner As Object, ByVal name As String, ByVal value As Object)
        Dim t As Type = If(TypeOf owner Is Type, DirectCast(owner, Type), owner.GetType())
        t.GetField(name, Any).SetValue(If(TypeOf owner Is Type, Nothing, owner), value)
    End Sub

    ''' <summary>The program's shared module (Shared_Variables).</summary>
    ReadOnly Property Shared_ As Type
        Get
            Return GetType(Profile.frmProfile).Assembly.GetType("Profile.Shared_Variables")
        End Get
    End Property

    ''' <summary>
    ''' Runs the action and closes each message box it shows, returning their texts.
    ''' </summary>
    Function Answer(ByVal action As Action, Optional ByVal fileName As String = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().FullName.EndsWith("CommonDialog+DialogForm") AndAlso fileName IsNot Nothing Then
                                       ' A file dialog: the file name goes in its editable box, then Save or Open.
                                       Dim all As New List(Of Control)
                                       Dim walk As Action(Of Control) = Sub(c)
                                                                            all.Add(c)
                                                                            For Each k As Control In c.Controls
                                                                                walk(k)
                                                                            Next
                                                                        End Sub
                                       walk(f)
                                       Dim box = all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
                                       box.Text = fileName
                                       all.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                                       fileName = Nothing
                                   ElseIf f.GetType().Name.Contains("MessageBox") Then
                                       Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", Any)
                                       texts.Add(If(fi Is Nothing, f.Text, CStr(fi.GetValue(f))))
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

    ''' <summary>The main form, shown (its Load runs) with its start message answered.</summary>
    Function ShowProfile() As Profile.frmProfile
        Dim f As New Profile.frmProfile
        Answer(Sub()
                   f.Show()
                   Application.DoEvents()
               End Sub)
        Return f
    End Function

End Module
