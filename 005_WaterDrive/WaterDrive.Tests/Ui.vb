Imports System.Reflection

' Drives the forms as a user does: calls the routines their buttons call and answers their
' message boxes.
Friend Module Ui

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase

    ''' <summary>Calls a routine of the form that is not public (a button's handler, say).</summary>
    Function CallPrivate(ByVal owner As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = owner.GetType().GetMethods(Flags).First(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso x.GetParameters().Length = args.Length)
        Try
            Return m.Invoke(owner, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Calls a button's Click handler as the button does.</summary>
    Sub Click(ByVal owner As Object, ByVal handler As String)
        CallPrivate(owner, handler, owner, EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ''' <summary>A control or field of the form, Friend or Private included.</summary>
    Function Member(ByVal owner As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = owner.GetType().GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(owner, Nothing)
        Return owner.GetType().GetField(name, Flags).GetValue(owner)
    End Function

    Sub SetMember(ByVal owner As Object, ByVal name As String, ByVal value As Object)
        owner.GetType().GetField(name, Flags).SetValue(owner, value)
    End Sub

    Function Text(ByVal owner As Object, ByVal name As String) As String
        Return CStr(Member(owner, name).Text)
    End Function

    Function Number(ByVal owner As Object, ByVal name As String) As Double
        Return Double.Parse(Text(owner, name).Replace(",", ""))
    End Function

    Sub SetText(ByVal owner As Object, ByVal name As String, ByVal value As String)
        Member(owner, name).Text = value
    End Sub

    ''' <summary>The texts of the message boxes the last AnswerDialogs closed.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Runs the action and closes each message box or other modal window it shows.</summary>
    Function AnswerDialogs(ByVal action As Action) As List(Of String)
        Messages.Clear()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f Is Awaited Then Continue For
                                   If f.Modal OrElse f.GetType().Name.Contains("MessageBox") Then
                                       Dim msg As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       Messages.Add(If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text))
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
        Return New List(Of String)(Messages)
    End Function

    ''' <summary>
    ''' Runs the action and answers the file dialog it shows with the file name given, as a user
    ''' types it and presses Save or Open (Mono's own dialog fields); returns the texts of the
    ''' other windows it closes. A file to be saved is removed first, so that no overwrite question
    ''' keeps the dialog open. The dialog opens in an empty folder: in a folder holding pictures,
    ''' Mono's dialog makes thumbnails on a thread that deadlocks with the Save press.
    ''' </summary>
    Function AnswerFileDialog(ByVal dialog As FileDialog, ByVal fileName As String, ByVal action As Action) As List(Of String)
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        If TypeOf dialog Is SaveFileDialog AndAlso IO.File.Exists(fileName) Then IO.File.Delete(fileName)
        Dim start As String = IO.Path.Combine(IO.Path.GetTempPath(), "p005dialog")
        IO.Directory.CreateDirectory(start)
        dialog.InitialDirectory = start
        dialog.FileName = ""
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

    ''' <summary>Answers the file dialog (a field of the form) that the handler shows with the file given.</summary>
    Function Answer(ByVal f As Form, ByVal dialog As String, ByVal file As String, ByVal handler As String) As List(Of String)
        Return AnswerFileDialog(CType(Member(f, dialog), FileDialog), file, Sub() Click(f, handler))
    End Function

    ''' <summary>Saves a case as a machine whose date separator is a dot (de-DE) does.</summary>
    Sub SaveWithDotDates(ByVal f As Form, ByVal file As String, ByVal handler As String)
        Dim saved As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Answer(f, "sdlgTextFile", file, handler)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = saved
        End Try
    End Sub

    ''' <summary>An .xls file read back.</summary>
    Function Book(ByVal file As String) As NPOI.HSSF.UserModel.HSSFWorkbook
        Using s As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
            Return New NPOI.HSSF.UserModel.HSSFWorkbook(s)
        End Using
    End Function

    ''' <summary>The file dialog AnswerFileDialog answers, which AnswerDialogs leaves open.</summary>
    Private Awaited As Form

    Private MainWindow As Form

    ''' <summary>
    ''' Opens a tool as the program does: a child of the main window, whose start has copied the
    ''' chart settings that the tools read.
    ''' </summary>
    Function Opened(ByVal t As Type) As Form
        If MainWindow Is Nothing OrElse MainWindow.IsDisposed Then
            MainWindow = New WaterDrive.frmMain
            AnswerDialogs(Sub() MainWindow.Show())
            Application.DoEvents()
        End If
        Dim f As Form = CType(Activator.CreateInstance(t), Form)
        f.MdiParent = MainWindow
        AnswerDialogs(Sub() f.Show())
        Application.DoEvents()
        Return f
    End Function

End Module

' All the tests share one main window on one thread; it is closed when they are done.
<CollectionDefinition("Forms")>
Public Class FormsCollection
    Implements ICollectionFixture(Of FormsFixture)
End Class

Public Class FormsFixture
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Application.DoEvents()
    End Sub
End Class
