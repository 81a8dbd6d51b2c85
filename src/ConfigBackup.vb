''' <summary>Backs up the four charm bar options of the registry into a plain text file, and back.</summary>
Module ConfigBackup
    Friend Const OptionsKey As String = "HKEY_CURRENT_USER\SOFTWARE\Bethesda Softworks\Fallout4"
    Friend ReadOnly OptionNames As String() = {"CharmBar_Inventory_Key", "CharmBar_RC_Key", "CharmBar_Editbar_Key", "CharmBar_Quits_Key"}

    Private Function BackupFile(folder As String) As String
        Return Path.Combine(folder, "CharmBarOptions.txt")
    End Function

    ''' <summary>Writes each option as a name=value line into folder's backup file.</summary>
    Public Sub CBbackup(folder As String)
        Directory.CreateDirectory(folder)
        File.WriteAllLines(BackupFile(folder), OptionNames.Select(Function(name) name & "=" & CInt(Registry.GetValue(OptionsKey, name, 0))))
    End Sub

    ''' <summary>Writes the options back from folder's backup file; nothing when there is none.</summary>
    Public Sub RestoreThemeSettings(folder As String)
        If folder Is Nothing OrElse Not File.Exists(BackupFile(folder)) Then Return
        For Each line As String In File.ReadAllLines(BackupFile(folder))
            Dim parts As String() = line.Split("="c)
            Registry.SetValue(OptionsKey, parts(0), CInt(parts(1)), RegistryValueKind.DWord)
        Next
    End Sub
End Module
