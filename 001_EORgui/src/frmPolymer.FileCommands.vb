' Handles the form's file commands: it clears the screen for a new document, saves it through a
' save dialog, and opens one either through an open dialog or from the recent-files list. Both
' open paths follow the same order: call NewFile to blank the form, store the chosen path in
' PolymerFileName and m_FileName, then call LoadData. Saving sets the same two fields before
' calling SaveData, so both always hold the path of the last document saved or opened.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Friend Class frmPolymer
	Inherits System.Windows.Forms.Form

    Implements DocumentInterface

    ''the file on disk for this document

    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog

#Region " MRU List "

    ''' <summary>
    ''' Declared WithEvents so that its OpenFile event reaches m_MruList_OpenFile below.
    ''' </summary>
    Private WithEvents m_MruList As MruList

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Resets the form by blanking each TextBox that is a direct child of six containers, then
    ''' rebuilding the grids through their Init routines and hiding both charts.
    ''' </summary>
    Private Sub NewFile()

        Dim ctrl As Object
        Dim textbox1 As TextBox

        Me.Text = APP_NAME
        ''document content
        For Each ctrl In grpReqResData.Controls
            ' The type test skips labels and other controls in these containers. A TextBox nested
            ' inside a child panel is not reached, because Controls lists only direct children.
            If TypeOf ctrl Is TextBox Then
                textbox1 = CType(ctrl, TextBox)
                textbox1.Text = ""
            End If
        Next
        For Each ctrl In grpOptResData.Controls
            If TypeOf ctrl Is TextBox Then
                textbox1 = CType(ctrl, TextBox)
                textbox1.Text = ""
            End If
        Next
        For Each ctrl In TabPanelControls.Controls
            If TypeOf ctrl Is TextBox Then
                textbox1 = CType(ctrl, TextBox)
                textbox1.Text = ""
            End If
        Next
        For Each ctrl In TabControlPanel2.Controls
            If TypeOf ctrl Is TextBox Then
                textbox1 = CType(ctrl, TextBox)
                textbox1.Text = ""
            End If
        Next
        For Each ctrl In TabControlPanel8.Controls
            If TypeOf ctrl Is TextBox Then
                textbox1 = CType(ctrl, TextBox)
                textbox1.Text = ""
            End If
        Next
        For Each ctrl In grpRangePriceCosts.Controls
            If TypeOf ctrl Is TextBox Then
                textbox1 = CType(ctrl, TextBox)
                textbox1.Text = ""
            End If
        Next

        txtboxResults.Text = ""
        txtTitle.Text = ""

        ' The grids are rebuilt by their own Init routines rather than cleared cell by cell.
        Init_gridProfiles(3)

        Init_gridPatternsPerYear()

        Init_gridEconomicResults()

        Init_gridEconomicSummary()

        ' Hiding the charts keeps an earlier plot from showing beside the cleared data.
        ChartPrediction.Visible = False
        chartEconomics.Visible = False

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        With sdlgTextFile
            .Title = "Save Polymer Predictive Model File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "PFM"
            .Filter = "Polymer Predictive Model Data (*.pfm)|*.pfm"
            ' On Cancel, neither file name field changes and nothing is saved.
            If sdlgTextFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                PolymerFileName = .FileName
                m_FileName = .FileName
                SaveData(m_FileName)
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
            ' The title is reset whether or not the dialog was accepted.
            .Title = "Save As ..."
        End With

    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "PFM"
            .DereferenceLinks = True
            .Filter = "Polymer Predictive Model Data (*.pfm)|*.pfm"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Polymer Predictive Model File to open"
            .ValidateNames = True

            ' NewFile runs before LoadData so that values the new file does not set are blank
            ' rather than left over from the previous document.
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                ' Clear existing document (NewFile)
                NewFile()

                ' Open specified document
                PolymerFileName = .FileName
                m_FileName = .FileName
                ' The path is added to the recent list before LoadData runs.
                m_MruList.Add(m_FileName)
                LoadData(m_FileName)

                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End With

    End Sub

    ''' <summary>
    ''' Follows the same clear-then-load order as btnOpen_Click for a path picked from the recent
    ''' list, but does not add that path to m_MruList again.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Clear existing document (NewFile)
        NewFile()

        ' Open specified document
        PolymerFileName = file_name
        m_FileName = file_name

        LoadData(file_name)

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

#End Region

End Class
