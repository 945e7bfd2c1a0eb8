    ''' <summary>
    ''' A helper class for storing the most recent document list,
    ''' and exposing it in the ribbon's backstage view.
    ''' </summary>
    Friend Class RecentDocumentList
        Public Delegate Sub LoadDocumentDelegate(ByVal filename As String)

        ''' <summary>
        ''' The location where the list of recent documents should be inserted.
        ''' </summary>
        Private ReadOnly rightPaneItems As C1.Win.C1Ribbon.RibbonItemCollection

        ''' <summary>
        ''' List of full path file names, in order with the most recent
        ''' file first.
        ''' </summary>
        Private ReadOnly files As System.Collections.Specialized.StringCollection

        ''' <summary>
        ''' A delegate called when an item in the list is clicked.
        ''' </summary>
        Private ReadOnly loadDocument As LoadDocumentDelegate

        ''' <summary>
        ''' The index in rightPaneItems where the Recent Documents list begins.
        ''' </summary>
        Private ReadOnly listTopIndex As Integer

        ''' <summary>
        ''' Creates the recent document list in the given list of "rightPaneItems",
        ''' using the list of documents in the "files" list.
        ''' </summary>
        ''' <param name="rightPaneItems">The collection that will hold the recent document list.</param>
        ''' <param name="files">The initial list of files.</param>
        Public Sub New(ByVal rightPaneItems As C1.Win.C1Ribbon.RibbonItemCollection, ByVal files As System.Collections.Specialized.StringCollection, ByVal loadDocument As LoadDocumentDelegate)
            Me.rightPaneItems = rightPaneItems
            Me.files = files
            Me.loadDocument = loadDocument
            Dim item As New C1.Win.C1Ribbon.RibbonListItem(New C1.Win.C1Ribbon.RibbonLabel("Recent Documents"))
            ' The "Recent Documents" header is a caption only and must not be chosen as a
            ' document.
            item.AllowSelection = False
            rightPaneItems.Add(item)
            rightPaneItems.Add(New C1.Win.C1Ribbon.RibbonListItem(New C1.Win.C1Ribbon.RibbonSeparator()))
            ' The list starts after the header label and separator. For example, a pane that was
            ' empty gives listTopIndex 2.
            listTopIndex = rightPaneItems.Count
            For Each file As String In Me.files
                Dim documentItem As New RecentDocumentItem(file, loadDocument)
                rightPaneItems.Add(documentItem)
            Next file
        End Sub

        ''' <summary>
        ''' Updates the list when a new document is loaded and moves it to the top of the list.
        ''' </summary>
        ''' <param name="filename">The full path name of the document (will be converted to the FullName property internally.</param>
        Public Sub Update(ByVal filename As String)
            ' FullName turns a relative path into the same absolute form stored in the list, so
            ' one file opened two ways still matches a single entry.
            Dim fullFileName As String = New System.IO.FileInfo(filename).FullName
            Dim existingIndex As Integer = IndexOf(fullFileName)
            ' Removing an existing entry before inserting at the top keeps each file listed once.
            ' For example, updating B in [A, B, C] gives [B, A, C].
            If existingIndex >= 0 Then
                RemoveAt(existingIndex)
            End If
            Insert(0, New RecentDocumentItem(fullFileName, loadDocument))
        End Sub

        Private ReadOnly Property Count() As Integer
            Get
                ' Assumes nothing follows the document entries in the pane; any extra item would
                ' be counted as a document.
                Return rightPaneItems.Count - listTopIndex
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal i As Integer) As RecentDocumentItem
            Get
                ' Every entry at or after listTopIndex must be a RecentDocumentItem, or this
                ' DirectCast throws; items appended to the pane after the list would break it.
                Return DirectCast(rightPaneItems(listTopIndex + i), RecentDocumentItem)
            End Get
        End Property
        Private Function IndexOf(ByVal fullFileName As String) As Integer
            For i As Integer = 0 To Count - 1
                If Item(i).FullFileName = fullFileName Then
                    Return i
                End If
            Next
            Return -1
        End Function
        ''' <summary>
        ''' Removes from both the ribbon pane and the files collection so they keep matching
        ''' positions.
        ''' </summary>
        Private Sub RemoveAt(ByVal i As Integer)
            rightPaneItems.RemoveAt(listTopIndex + i)
            files.RemoveAt(i)
        End Sub
        ''' <summary>
        ''' The ribbon items and the files collection are parallel lists, so every insert or removal
        ''' must touch both at the same index to keep positions matching.
        ''' </summary>
        Private Sub Insert(ByVal i As Integer, ByVal item As RecentDocumentItem)
            rightPaneItems.Insert(listTopIndex + i, item)
            files.Insert(i, item.FullFileName)
        End Sub

        ''' <summary>
        ''' Custom list item used to represent items in the recent documents list.
        ''' </summary>
        Public Class RecentDocumentItem
            Inherits C1.Win.C1Ribbon.RibbonListItem

            Private ReadOnly label As C1.Win.C1Ribbon.RibbonLabel

            ''' <summary>
            ''' A pin that is displayed when the mouse is hovering over the item.
            ''' </summary>
            Private WithEvents pin As C1.Win.C1Ribbon.RibbonToggleButton

            ''' <summary>
            ''' The full path and file name of this document.
            ''' </summary>
            Private ReadOnly fullFileName_Renamed As String

            ''' <summary>
            ''' Delegate called when the item is clicked.
            ''' </summary>
            Private ReadOnly loadDocument As LoadDocumentDelegate

            ''' <summary>
            ''' Constructs a new recent document list item.
            ''' </summary>
            ''' <param name="fullFileName_Renamed">The full path and file name of the document the item represents.</param>
            Public Sub New(ByVal fullFileName_Renamed As String, ByVal loadDocument As LoadDocumentDelegate)
                Me.fullFileName_Renamed = fullFileName_Renamed
                Me.loadDocument = loadDocument
                ' Only the bare file name is shown, while the tooltip carries the full path.
                Dim name As String = New System.IO.FileInfo(fullFileName_Renamed).Name
                label = New C1.Win.C1Ribbon.RibbonLabel(name)
                Me.Items.Add(label)
                Me.ToolTip = fullFileName_Renamed
            End Sub

            Private Sub Me_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
                ' Passes the full path, not the displayed name, so the document can be loaded from
                ' any folder.
                loadDocument.Invoke(FullFileName)
            End Sub
            Public ReadOnly Property FullFileName() As String
                Get
                    Return fullFileName_Renamed
                End Get
            End Property
        End Class
    End Class
