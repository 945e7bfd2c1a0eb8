' Module Encryption: the EnigmaEncrypt/EnigmaDecrypt pair that the licence and trial code of
' PressureDepth and Profile calls. A plain reversible rotor cipher over the printable ASCII
' characters: each character moves on by an offset that turns with its position, and
' EnigmaDecrypt turns it back, so EnigmaDecrypt(EnigmaEncrypt(s)) = s. Other characters pass as
' they are.
Module Encryption
    Private Const FirstChar As Integer = 32
    Private Const CharSpan As Integer = 95

    Public Function EnigmaEncrypt(ByVal text As String) As String
        Return Rotate(text, 1)
    End Function

    Public Function EnigmaDecrypt(ByVal text As String) As String
        Return Rotate(text, -1)
    End Function

    Private Function Rotate(ByVal text As String, ByVal direction As Integer) As String
        If text Is Nothing Then Return ""
        Dim chars() As Char = text.ToCharArray()
        For i As Integer = 0 To chars.Length - 1
            Dim c As Integer = AscW(chars(i)) - FirstChar
            If c >= 0 AndAlso c < CharSpan Then
                Dim shift As Integer = (7 + 13 * i) Mod CharSpan
                chars(i) = ChrW(FirstChar + ((c + direction * shift) Mod CharSpan + CharSpan) Mod CharSpan)
            End If
        Next
        Return New String(chars)
    End Function
End Module
