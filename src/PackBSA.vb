Public Class PackBSA

    ''' <summary>Throws unless the finished copy at path exists and holds something.</summary>
    Public Shared Sub CheckBSA(path As String)
        Dim copy As New FileInfo(path)
        If Not copy.Exists OrElse copy.Length = 0 Then
            Throw New IOException("The finished copy " & path & " is missing or empty.")
        End If
    End Sub
End Class
