''' <summary>
''' Contract for a document: reports whether it is saved, returns its file name, path or both as
''' chosen by the enum, and raises events when the document count changes.
''' </summary>
Interface DocumentInterface
    Enum FilePathAndOrNameEnum
        FileName
        FilePath
        FilePathAndName
    End Enum

    ReadOnly Property IsDocumentSaved() As Boolean
    Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String

    Event DocumentCountIncrease(ByVal sender As Object, ByVal e As EventArgs)
    Event DocumentCountDecrease(ByVal sender As Object, ByVal e As EventArgs)

End Interface
