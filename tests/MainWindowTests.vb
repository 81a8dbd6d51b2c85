''' <summary>
''' Checks what the main window shows when it starts and what it does to the stored options when it
''' closes. Each test reads or sets the four options as DWORD values under the current user's key
''' through the shared helpers. Most tests start from a fresh game folder, whose entries fill the
''' ListView. The last test calls the restore helper directly and needs no window or folder.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub StartShowsTheListAndTheStoredOptions()
        NewHost()
        SetOptions(1, 0, 1, 0)
        Dim main As Form1 = StartMainWindow()
        Assert.Equal({"Magnifier", "Keyboard", "Next Song", "Volume Increase"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))
        Assert.Equal({CheckState.Checked, CheckState.Unchecked, CheckState.Checked, CheckState.Unchecked}, {main.CheckBox1.CheckState, main.CheckBox2.CheckState, main.CheckBox3.CheckState, main.CheckBox4.CheckState})
        Assert.Equal(BorderStyle.None, main.ListView1.BorderStyle)
        ' On the Windows 10 RTM stand-in a new selection leaves the window as it was.
        main.ListView1.Items(1).Selected = True
        Application.DoEvents()
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub ClosingRestoresTheOptionsFromTheBackup()
        NewHost()
        Dim main As Form1 = StartMainWindow()
        SetOptions(0, 1, 0, 1)
        ' The backup taken here holds 0,1,0,1, and the later 1,1,1,1 must be undone by closing,
        ' which shows that closing restores from ProgramTemp rather than keeping the live values.
        ConfigBackup.CBbackup(ProgramTemp)
        SetOptions(1, 1, 1, 1)
        main.Close()
        Assert.Equal({0, 1, 0, 1}, Options())
    End Sub

    <Fact>
    Public Sub ListEntriesKeepTheirSixColumns()
        NewHost()
        Dim entry As ListViewItem = StartMainWindow().ListView1.Items(0)
        Assert.Equal({"Magnifier", "Top", "Magnify.exe", "00A1", "0001", "190"}, entry.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(column) column.Text))
    End Sub

    <Fact>
    Public Sub OptionsNeverStoredShowUnchecked()
        NewHost()
        Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Bethesda Softworks\Fallout4", False)
        Dim main As Form1 = StartMainWindow()
        Assert.False(main.CheckBox1.Checked OrElse main.CheckBox2.Checked OrElse main.CheckBox3.Checked OrElse main.CheckBox4.Checked)
    End Sub

    <Fact>
    Public Sub RestoreWithoutBackupChangesNothing()
        SetOptions(1, 0, 0, 1)
        ConfigBackup.RestoreThemeSettings(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        ' A missing folder and Nothing both return without touching the registry.
        ConfigBackup.RestoreThemeSettings(Nothing)
        Assert.Equal({1, 0, 0, 1}, Options())
    End Sub
End Class
