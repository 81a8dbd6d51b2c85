''' <summary>
''' Exercises the program's helper routines one rule at a time, with no window except in the image
''' test. Each test instance gets its own empty temp folder, where the resource archive, the patched
''' table and the replaced file are created. Patch runs one whole open, find, write and close cycle
''' on a throwaway file. It returns what was found joined to the file's new hex, so a single string
''' shows both.
''' </summary>
Public Class RuleTests
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Private Function Resource(name As Long, data As String) As ResourceEntry
        Dim entry As New ResourceEntry(New ResourceName("bsaLOC"), New ResourceName(name), 1033)
        entry.SetData(Text.Encoding.UTF8.GetBytes(data))
        Return entry
    End Function

    <Fact>
    Public Sub ResourceSaveToAddsAndReplacesEntries()
        Dim file As String = Path.Combine(folder, "resources")
        Resource(7304, "first").SaveTo(file)
        Resource(7299, "other").SaveTo(file)
        Resource(7304, "second").SaveTo(file)
        Using archive As ZipArchive = ZipFile.OpenRead(file)
            ' Entries are named type/name/language, and saving 7304 twice leaves one entry for it
            ' rather than two.
            Assert.Equal({"bsaLOC/7299/1033", "bsaLOC/7304/1033"}, archive.Entries.Select(Function(e) e.FullName).OrderBy(Function(n) n))
        End Using
        Dim read As ResourceEntry = Resource(7304, "")
        read.Make(file)
        Assert.Equal("second", Text.Encoding.UTF8.GetString(read.GetBytes()))
        ' Asking for a name the archive lacks raises InvalidDataException instead of returning
        ' empty data.
        Assert.Throws(Of InvalidDataException)(Sub() Resource(7001, "").Make(file))
    End Sub

    Private Function Patch(contents As Byte(), find As String, replace As String, all As Boolean) As String
        Dim file As String = Path.Combine(folder, "table")
        IO.File.WriteAllBytes(file, contents)
        BCAPIDatabase.BFile(file)
        ' The count passed is the byte length less one: "abcd" is two bytes, so 4 \ 2 - 1 = 1.
        Dim found As String = BCAPIDatabase.HEXReader(BCAPIDatabase.backuphexformated(find), find.Length \ 2 - 1)
        BCAPIDatabase.HEXWriter(found, BCAPIDatabase.backuphexformated(find), BCAPIDatabase.backuphexformated(replace), find.Length \ 2 - 1, all)
        ' The file is closed before its bytes are read back below.
        BCAPIDatabase.FClose()
        Return found & "|" & BitConverter.ToString(IO.File.ReadAllBytes(file)).Replace("-", "")
    End Function

    <Fact>
    Public Sub HexIsFoundAndReplacedAtTheFirstOrEveryPlace()
        Dim contents As Byte() = {1, &HAB, &HCD, 2, &HAB, &HCD}
        Assert.Equal("AB CD|01EF0102ABCD", Patch(contents, "abcd", "ef01", False))
        Assert.Equal("AB CD|01EF0102EF01", Patch(contents, "abcd", "ef01", True))
        ' When nothing matches, found is empty and the file is left as it was, even with all set.
        Assert.Equal("|01ABCD02ABCD", Patch(contents, "abce", "ef01", True))
    End Sub

    <Fact>
    Public Sub TableEntriesReadAsStoredOrReversed()
        Dim table As Byte() = {0, 0, 0, 0, &H4D, &H3C, &H2B, &H1A}
        ' Index 1 covers bytes 4 to 7; True reads them little-endian, giving 1A2B3C4D, while False
        ' takes them in stored order as 4D3C2B1A.
        Assert.Equal(&H1A2B3C4D, BCAPIDatabase.BCdbAPIhexcheck(table, 1, True))
        Assert.Equal(&H4D3C2B1A, BCAPIDatabase.BCdbAPIhexcheck(table, 1, False))
        Assert.Throws(Of ArgumentException)(Function() BCAPIDatabase.BCdbAPIhexcheck(Nothing, 1, True))
        ' Anything but a byte array, Nothing included, is refused with ArgumentException.
        Assert.Throws(Of ArgumentException)(Function() BCAPIDatabase.BCdbAPIhexcheck(7, 1, True))
    End Sub

    <Fact>
    Public Sub ReplaceFileKeepsTheOldTarget()
        Dim target As String = Path.Combine(folder, "config")
        IO.File.WriteAllText(target, "old")
        IO.File.WriteAllText(target & ".new", "new")
        Directory.CreateDirectory(Path.Combine(folder, "kept"))
        FileHelper.ReplaceFile(target, target & ".new", Path.Combine(folder, "kept"), ".bak")
        Assert.Equal("new", IO.File.ReadAllText(target))
        Assert.Equal("old", IO.File.ReadAllText(Path.Combine(folder, "kept", "config.bak")))
        Assert.False(IO.File.Exists(target & ".new"))
    End Sub

    <Fact>
    Public Sub CheckBSARefusesAnEmptyOrMissingCopy()
        Dim copy As String = Path.Combine(folder, "copy.zip")
        Assert.Throws(Of IOException)(Sub() PackBSA.CheckBSA(copy))
        IO.File.WriteAllBytes(copy, {})
        Assert.Throws(Of IOException)(Sub() PackBSA.CheckBSA(copy))
        IO.File.WriteAllBytes(copy, {1})
        PackBSA.CheckBSA(copy)
    End Sub

    <Fact>
    Public Sub ResizeImageStretchesOrKeepsTheAspect()
        Using form As New Form1(), source As New Bitmap(40, 20)
            Using g As Graphics = Graphics.FromImage(source)
                g.Clear(Color.Red)
            End Using
            Dim stretched As Bitmap = CType(form.ResizeImage(source, 86, 86, False), Bitmap)
            Assert.Equal(New Size(86, 86), stretched.Size)
            Assert.Equal(Color.Red.ToArgb(), stretched.GetPixel(43, 2).ToArgb())
            Dim kept As Bitmap = CType(form.ResizeImage(source, 86, 86, True), Bitmap)
            ' Keeping the aspect, the 40 by 20 image fits 86 wide as 86 by 43, so row 2 stays
            ' transparent while row 43, the middle, is red.
            Assert.Equal(0, kept.GetPixel(43, 2).A)
            Assert.Equal(Color.Red.ToArgb(), kept.GetPixel(43, 43).ToArgb())
        End Using
    End Sub
End Class
