' MruList: the recent-files list of one tool form (shared own class, home 005; linked by 001).
' It keeps the files of each application name between runs in the current user's registry,
' newest first and at most maxEntries, shows them as sub-items of the given button and raises
' OpenFile when one of them is clicked.
Imports Microsoft.Win32
Imports DevComponents.DotNetBar

Public Class MruList

    ''' <summary>
    ''' Carries the stored path of the clicked item, not its menu text.
    ''' </summary>
    Public Event OpenFile(ByVal file_name As String)

    Private ReadOnly m_AppName As String
    Private ReadOnly m_Button As ButtonItem
    Private ReadOnly m_MaxEntries As Integer
    ''' <summary>
    ''' Newest first; index 0 is saved as registry value File1.
    ''' </summary>
    Private ReadOnly m_Files As New List(Of String)
    ''' <summary>
    ''' Rebuilt together with the menu sub-items, so each click finds the path of a current item.
    ''' </summary>
    Private ReadOnly m_ItemFiles As New Dictionary(Of ButtonItem, String)

    Public Sub New(ByVal appName As String, ByVal btnRecentFile As ButtonItem, ByVal maxEntries As Integer)
        m_AppName = appName
        m_Button = btnRecentFile
        m_MaxEntries = maxEntries
        LoadFiles()
        ShowFiles()
    End Sub

    ''' <summary>
    ''' Any case-insensitive match is removed first, so a path appears once. With max 3, A,B,C plus
    ''' D gives D,A,B,C, trimmed to D,A,B.
    ''' </summary>
    Public Sub Add(ByVal file_name As String)
        RemoveName(file_name)
        m_Files.Insert(0, file_name)
        If m_Files.Count > m_MaxEntries Then m_Files.RemoveRange(m_MaxEntries, m_Files.Count - m_MaxEntries)
        SaveFiles()
        ShowFiles()
    End Sub

    Public Sub Remove(ByVal file_name As String)
        RemoveName(file_name)
        SaveFiles()
        ShowFiles()
    End Sub

    Private Sub RemoveName(ByVal file_name As String)
        m_Files.RemoveAll(Function(f) String.Equals(f, file_name, StringComparison.OrdinalIgnoreCase))
    End Sub

    Private ReadOnly Property KeyName() As String
        Get
            ' Backslashes in the name become underscores, so the name stays one key level:
            ' Water\Drive gives Software\Water_Drive\MRU.
            Return "Software\" & m_AppName.Replace("\", "_") & "\MRU"
        End Get
    End Property

    ''' <summary>
    ''' Reads File1 to FileN in order; empty or non-string values are skipped, so gaps close up.
    ''' </summary>
    Private Sub LoadFiles()
        m_Files.Clear()
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyName)
            If key Is Nothing Then Return
            For i As Integer = 1 To m_MaxEntries
                Dim f As String = TryCast(key.GetValue("File" & i), String)
                If Not String.IsNullOrEmpty(f) Then m_Files.Add(f)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Values beyond the list length are deleted, so a shorter list leaves no old entries; False
    ''' means a missing value raises no error.
    ''' </summary>
    Private Sub SaveFiles()
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            For i As Integer = 1 To m_MaxEntries
                If i <= m_Files.Count Then
                    key.SetValue("File" & i, m_Files(i - 1))
                Else
                    key.DeleteValue("File" & i, False)
                End If
            Next
        End Using
    End Sub

    Private Sub ShowFiles()
        If m_Button Is Nothing Then Return
        m_Button.SubItems.Clear()
        m_ItemFiles.Clear()
        For i As Integer = 0 To m_Files.Count - 1
            Dim item As New ButtonItem()
            ' The ampersand makes the digit the item's access key.
            item.Text = "&" & (i + 1) & " " & m_Files(i)
            m_ItemFiles(item) = m_Files(i)
            AddHandler item.Click, AddressOf File_Click
            m_Button.SubItems.Add(item)
        Next
        ' The recent-files button is disabled while the list is empty.
        m_Button.Enabled = m_Files.Count > 0
    End Sub

    Private Sub File_Click(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent OpenFile(m_ItemFiles(DirectCast(sender, ButtonItem)))
    End Sub

End Class
