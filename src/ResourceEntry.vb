''' <summary>A resource's type or name: a word or a number.</summary>
Public Class ResourceName
    Private ReadOnly value As String

    Public Sub New(name As String)
        value = name
    End Sub

    Public Sub New(id As Long)
        value = id.ToString()
    End Sub

    Public Overrides Function ToString() As String
        Return value
    End Function
End Class

''' <summary>
''' One resource of a resource file. A resource file is a zip archive holding one entry per
''' resource, named type/name/language.
''' </summary>
Public Class ResourceEntry
    Private ReadOnly resourceType As ResourceName
    Private resourceName As ResourceName
    Private ReadOnly language As UShort
    Private data As Byte() = {}

    Public Sub New(resourceType As ResourceName, resourceName As ResourceName, language As UShort)
        Me.resourceType = resourceType
        Me.resourceName = resourceName
        Me.language = language
    End Sub

    Private Function EntryName() As String
        Return resourceType.ToString() & "/" & resourceName.ToString() & "/" & language
    End Function

    Public Sub SetData(bytes As Byte())
        data = bytes
    End Sub

    Public Sub SetName(name As ResourceName)
        resourceName = name
    End Sub

    Public Function GetBytes() As Byte()
        Return data
    End Function

    ''' <summary>Writes the data into the resource file at path, in place of an entry of the same name.</summary>
    Public Sub SaveTo(path As String)
        Using archive As New ZipArchive(File.Open(path, FileMode.OpenOrCreate), ZipArchiveMode.Update)
            Dim old As ZipArchiveEntry = archive.GetEntry(EntryName())
            If old IsNot Nothing Then old.Delete()
            Using stream As Stream = archive.CreateEntry(EntryName()).Open()
                stream.Write(data, 0, data.Length)
            End Using
        End Using
    End Sub

    ''' <summary>Reads this resource's data from the resource file at path.</summary>
    Public Sub Make(path As String)
        Using archive As New ZipArchive(File.OpenRead(path), ZipArchiveMode.Read)
            Dim entry As ZipArchiveEntry = archive.GetEntry(EntryName())
            If entry Is Nothing Then Throw New InvalidDataException(path & " holds no resource " & EntryName() & ".")
            Using stream As Stream = entry.Open(), copy As New MemoryStream()
                stream.CopyTo(copy)
                data = copy.ToArray()
            End Using
        End Using
    End Sub
End Class
