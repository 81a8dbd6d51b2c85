' Stand-in for the program's hidden-string decoder. It decodes nothing: every key becomes the
' placeholder "S" followed by the key's digits, the sign dropped (Decode(-1874823776) gives
' "S1874823776").
Public Class EncodedText

    Public Shared Function Decode(key As Integer) As String
        Return "S" & Math.Abs(CLng(key)).ToString()
    End Function
End Class
