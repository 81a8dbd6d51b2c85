Public Class FileHelper

    ''' <summary>Copies source to destination, creating destination's folder when it is missing.</summary>
    Public Shared Sub CopyFile(source As String, destination As String, overwrite As Boolean)
        My.Computer.FileSystem.CopyFile(source, destination, overwrite)
    End Sub

    ''' <summary>Deletes folder and all it holds; nothing happens when it is absent.</summary>
    Public Shared Sub DeleteFolder(folder As String)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Moves replacement into target's place. The old target is kept in folder under its own
    ''' name followed by suffix.
    ''' </summary>
    Public Shared Sub ReplaceFile(target As String, replacement As String, folder As String, suffix As String)
        File.Copy(target, Path.Combine(folder, Path.GetFileName(target) & suffix), True)
        File.Copy(replacement, target, True)
        File.Delete(replacement)
    End Sub
End Class
