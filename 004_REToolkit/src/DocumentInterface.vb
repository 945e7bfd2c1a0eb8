''' <summary>
''' Contract for an open document: reports whether it is saved, returns its file name, path or both
''' on request, and signals document-count increases and decreases.
''' </summary>
Interface DocumentInterface

    Enum FilePathAndOrNameEnum
        FileName
        FilePath
        FilePathAndName
    End Enum

    ReadOnly Property IsDocumentSaved As Boolean
    Event DocumentCountIncrease(sender As Object, e As EventArgs)
    Event DocumentCountDecrease(sender As Object, e As EventArgs)
    ''' <summary>
    ''' The enum value selects which part of the file location the returned string holds.
    ''' </summary>
    Function FilePathAndOrName(ByVal pFilePathAndOrName As FilePathAndOrNameEnum) As String

End Interface
