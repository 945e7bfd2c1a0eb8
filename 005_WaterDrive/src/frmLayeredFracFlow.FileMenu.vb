' Saves and loads layered fractional flow model files through standard open and save dialogs and a
' most-recently-used list. Save As and Open both record the chosen path in LayeredFileName and
' m_FileName and add it to the list before calling SaveData or LoadData. Opening first calls
' FileNew so loading starts from a reset form. Picking a list entry runs the same reset-and-load
' path, and if anything throws it reports the error and drops that entry.
Partial Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

#Region "File Menu and File IO"
    ' Need to remember the file name
    Private WithEvents odlgTextFile As OpenFileDialog
    Private WithEvents sdlgTextFile As SaveFileDialog

    ''' <summary>
    ''' Declared WithEvents so its OpenFile event reaches the handler below.
    ''' </summary>
    Private WithEvents m_MruList As MruList

    '----------------------------------------------------------------
    ' File menu ... Save As
    '----------------------------------------------------------------
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With sdlgTextFile
            .Title = "Save Layered Fractional Flow Model File As ..."

            ' With DefaultExt, a name typed without an extension gets ".LFM" appended, and
            ' OverwritePrompt asks before replacing an existing file.
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True

            .DefaultExt = "LFM"
            .Filter = "Layered Fractional Flow Data (*.lfm)|*.lfm"

            ' Anything but OK, such as Cancel, leaves the file name, list and data untouched.
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Me.Cursor = Cursors.WaitCursor
                LayeredFileName = .FileName

                ' OK ... let's use it
                m_FileName = .FileName
                ' The path joins the list before SaveData runs.
                m_MruList.Add(m_FileName)

                SaveData(m_FileName)
                Me.Cursor = Cursors.Default
            End If

            ' Set Title back
            .Title = "Save As ..."

        End With
    End Sub
    '----------------------------------------------------------------
    ' File menu ... Open
    '----------------------------------------------------------------
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "LFM"
            .DereferenceLinks = True
            .Filter = "Layered Fractional Flow Data (*.lfm)|*.lfm"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Layered Fractional Flow Model File to open"
            .ValidateNames = True

            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Me.Cursor = Cursors.WaitCursor
                ' Clears the current model before a file is chosen as the source, so LoadData
                ' fills an empty form.
                FileNew()


                LayeredFileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                ' The menu bar is redrawn after the list gains the new path.
                Me.mnuBar.Refresh()

                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    '----------------------------------------------------------------
    ' Most Recently Used file was selected...
    '----------------------------------------------------------------
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        Try
            Me.Cursor = Cursors.WaitCursor
            FileNew()
            LayeredFileName = file_name

            LoadData(file_name)

            Me.mnuBar.Refresh()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The wait cursor is reset here because an exception skips the reset in the Try block.
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error loading file " & file_name & vbCrLf & ex.Message, "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A file that fails to load is removed from the list.
            m_MruList.Remove(file_name)

        End Try

    End Sub

#End Region
End Class
