' Gives the form a partial DocumentInterface implementation: it can close itself, but reports no
' file path and never reports its document as saved.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.Win.C1FlexGrid
Imports System.Threading.Thread
Imports System.Globalization.CultureInfo
Imports System.ComponentModel


Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Declared WithEvents so that handlers in this class can respond to the list's events.
    ''' </summary>
    Private WithEvents m_MruList As MruList

#Region " DocumentInterface implementation not fully supported "

    ''' <summary>
    ''' Closes the window, from its Close button or from Exit on the menu bar.
    ''' </summary>
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click, btnExit.Click
        Me.Close()
    End Sub

    Public Function FilePathAndOrName(pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
        ' Returns Nothing for every requested path form, so callers must handle a null result.
        Return Nothing
    End Function

    Public ReadOnly Property IsDocumentSaved As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
            ' Always False, so a caller checking for unsaved work treats this document as unsaved.
            Return False
        End Get
    End Property

#End Region


End Class
