Module FileStuff

    ' Return a string containing the title for this file
    ' (the file name without the directory).
    Public Function FileTitle(ByVal file_name As String) As String
        ' In VB, Nothing equals an empty string, so both return "".
        If file_name = Nothing Then Return ""

        ' Either separator splits; a trailing one yields an empty title.
        Dim last_slash As Integer = _
            file_name.LastIndexOfAny(New Char() {"\"c, "/"c})
        If last_slash >= 0 Then
            Return file_name.Substring(last_slash + 1)
        Else
            Return file_name
        End If
    End Function

End Module
