''' <summary>
''' Runs the main window's apply and uninstall buttons against a fresh copy of the game folder and
''' checks the files, registry values and launcher starts they leave behind. xUnit builds a new
''' instance for each test, so each test gets its own folder and UI file from the field
''' initialisers. Dispose closes the forms and removes the machine-wide table key that a test may
''' have created. Apply sets the inputs the apply tests share: a small edited UI file and check
''' boxes 1 and 3 ticked.
''' </summary>
Public Class ApplyUninstallTests
    Implements IDisposable
    Private Const TableKey As String = "SOFTWARE\WOW6432Node\Bethesda Softworks\Fallout4"
    Private ReadOnly host As String = NewHost()
    Private ReadOnly uiFile As String = Path.GetTempFileName()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        ' The False argument lets Dispose run after tests that never created the key.
        Registry.LocalMachine.DeleteSubKeyTree(TableKey, False)
    End Sub

    ''' <summary>Clicks "Full Customizer Options" with the UI file set and check boxes 1 and 3 ticked.</summary>
    Private Function Apply() As Form1
        IO.File.WriteAllText(uiFile, "<CharmBar Edited=""1"" />")
        ' This is the file that apply stores as resource bsaEN/7001/1033, which UiInConfig2 reads
        ' back.
        Form1.UIfile = uiFile
        Dim main As Form1 = StartMainWindow()
        main.CheckBox1.Checked = True
        main.CheckBox2.Checked = False
        main.CheckBox3.Checked = True
        main.CheckBox4.Checked = False
        Click(main.CuteButton7)
        Return main
    End Function

    ''' <summary>What CBconfig2 holds as resource bsaEN/7001/1033.</summary>
    Private Function UiInConfig2() As Byte()
        Dim ui As New ResourceEntry(New ResourceName("bsaEN"), New ResourceName(7001), 1033)
        ui.Make(host & "S1874823777")
        Return ui.GetBytes()
    End Function

    <Fact>
    Public Sub ApplyWritesTheUiFileTheListAndTheOptions()
        ' The game's table: 206 entries, of which 190 to 205 are the ones CBconfig3 holds.
        Dim table(206 * 4 - 1) As Byte
        For i As Integer = 0 To 15
            ' Entry 190 + i sits at byte (190 + i) * 4, so entry 190 fills bytes 760 to 763 with
            ' 10 20 30 40, and entry 205 ends at byte 823, the array's last.
            Array.Copy(New Byte() {CByte(&H10 + i), &H20, &H30, &H40}, 0, table, (190 + i) * 4, 4)
        Next
        Registry.LocalMachine.CreateSubKey(TableKey).SetValue("", table, RegistryValueKind.Binary)
        Dim main As Form1 = Apply()

        Assert.Equal(IO.File.ReadAllBytes(uiFile), UiInConfig2())
        ' Bytes 4 to 23 must hold the four list rows' two codes each (00A1 0001 through 00A4
        ' 0004), then entry 194 exactly as stored, 14 20 30 40, so the table's byte order is kept.
        Assert.Equal("00A1000100A2000200A3000300A4000414203040", BitConverter.ToString(IO.File.ReadAllBytes(host & "S1874823667"), 4, 20).Replace("-", ""))
        Assert.True(IO.File.Exists(host & "S1874823777.backup") AndAlso IO.File.Exists(host & "S1874823667.backup"))
        Assert.Equal({1, 0, 1, 0}, Options())
        ' The launcher runs as a separate process and may not have logged yet, so the helper waits
        ' for four lines.
        Dim starts As String() = LauncherStarts(host, 4)
        Assert.Contains("Fallout4Launcher.exe", starts)
        Assert.Contains("Fallout4Launcher.exe Upload CharmBar", starts)
        Assert.True(IO.File.Exists(Path.Combine(ProgramTemp, "CharmBarOptions.txt")))
        Assert.True(My_GALDAVO_CharmBar_Customizer.My.MyProject.Forms.Form7.Button1.Visible)
        Assert.Equal(4, main.ListView1.Items.Count)
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub ApplyWithoutTheTableSkipsOnlyTheTable()
        Registry.LocalMachine.DeleteSubKeyTree(TableKey, False)
        Dim before As Byte() = IO.File.ReadAllBytes(host & "S1874823667")
        Apply()
        Assert.Equal(before, IO.File.ReadAllBytes(host & "S1874823667"))
        Assert.Equal(IO.File.ReadAllBytes(uiFile), UiInConfig2())
        Assert.Equal({1, 0, 1, 0}, Options())
    End Sub

    <Fact>
    Public Sub ApplyAndUninstallWithoutTheLauncherEnableTheFormAgain()
        For Each name As String In {"Fallout4Launcher.exe", "S1874828396", "S1874828408"}
            IO.File.Delete(host & name)
        Next
        Dim main As Form1 = Apply()
        Assert.True(main.Enabled)
        Click(main.CuteButton6)
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub UninstallPutsTheStagedCopiesInPlace()
        IO.File.WriteAllText(host & "S1874823777S1874828765", "staged 2")
        IO.File.WriteAllText(host & "S1874823667S1874828765", "staged 3")
        Dim main As Form1 = StartMainWindow()
        Click(main.CuteButton6)
        Assert.Equal("staged 2", IO.File.ReadAllText(host & "S1874823777"))
        Assert.Equal("staged 3", IO.File.ReadAllText(host & "S1874823667"))
        Assert.False(IO.File.Exists(host & "S1874823777S1874828765"))
        Assert.False(Directory.Exists(ProgramTemp))
        Dim starts As String() = LauncherStarts(host, 3)
        Assert.Contains("S1874828396", starts)
        Assert.Contains("S1874828408 S1874828317", starts)
        Assert.True(main.Enabled)
    End Sub
End Class
