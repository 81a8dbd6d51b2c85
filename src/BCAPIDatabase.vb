''' <summary>
''' Finds and patches byte runs in one open file. Hex is taken and given as upper-case byte pairs
''' separated by spaces, such as "4D 3C 2B 1A".
''' </summary>
Module BCAPIDatabase
    Private patchFile As FileStream

    Public Sub BFile(path As String)
        patchFile = New FileStream(path, FileMode.Open, FileAccess.ReadWrite)
    End Sub

    Public Sub FClose()
        patchFile?.Close()
        patchFile = Nothing
    End Sub

    Public Function backuphexformated(hex As String) As String
        Dim plain As String = hex.Replace(" ", String.Empty).ToUpperInvariant()
        Return String.Join(" ", Enumerable.Range(0, plain.Length \ 2).Select(Function(i) plain.Substring(i * 2, 2)))
    End Function

    ''' <summary>Finds bytes 0 to lastIndex of hex in the file; gives them as found there, or "".</summary>
    Public Function HEXReader(hex As String, lastIndex As Integer) As String
        Dim wanted As Byte() = ToBytes(hex, lastIndex)
        Dim contents As Byte() = ReadAll()
        Dim at As Integer = IndexOf(contents, wanted, 0)
        If at < 0 Then Return String.Empty
        Return BitConverter.ToString(contents, at, wanted.Length).Replace("-", " ")
    End Function

    ''' <summary>
    ''' Writes bytes 0 to lastIndex of replace where those of find stand, at the first place or at
    ''' every place when all. Nothing is written when oldhex, what HEXReader found, is "".
    ''' </summary>
    Public Sub HEXWriter(oldhex As String, find As String, replace As String, lastIndex As Integer, all As Boolean)
        If oldhex = String.Empty Then Return
        Dim wanted As Byte() = ToBytes(find, lastIndex)
        Dim patch As Byte() = ToBytes(replace, lastIndex)
        Dim contents As Byte() = ReadAll()
        Dim at As Integer = IndexOf(contents, wanted, 0)
        While at >= 0
            patchFile.Position = at
            patchFile.Write(patch, 0, patch.Length)
            If Not all Then Exit While
            at = IndexOf(contents, wanted, at + wanted.Length)
        End While
        patchFile.Flush()
    End Sub

    ''' <summary>
    ''' Gives 32-bit entry index of a REG_BINARY table (4 bytes an entry), read as stored
    ''' (little-endian) when asStored, byte-reversed otherwise.
    ''' </summary>
    Public Function BCdbAPIhexcheck(value As Object, index As Integer, asStored As Boolean) As Integer
        If TypeOf value IsNot Byte() Then Throw New ArgumentException("The registry value is no binary table.")
        Dim entry As Byte() = CType(value, Byte()).Skip(index * 4).Take(4).ToArray()
        If Not asStored Then Array.Reverse(entry)
        Return BitConverter.ToInt32(entry, 0)
    End Function

    Private Function ToBytes(hex As String, lastIndex As Integer) As Byte()
        Return hex.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Take(lastIndex + 1).Select(Function(pair) Convert.ToByte(pair, 16)).ToArray()
    End Function

    Private Function ReadAll() As Byte()
        Dim contents(CInt(patchFile.Length) - 1) As Byte
        patchFile.Position = 0
        patchFile.Read(contents, 0, contents.Length)
        Return contents
    End Function

    Private Function IndexOf(contents As Byte(), wanted As Byte(), start As Integer) As Integer
        For at As Integer = start To contents.Length - wanted.Length
            Dim matched As Integer = 0
            While matched < wanted.Length AndAlso contents(at + matched) = wanted(matched)
                matched += 1
            End While
            If matched = wanted.Length Then Return at
        Next
        Return -1
    End Function
End Module
