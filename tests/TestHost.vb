''' <summary>What the tests share: a fresh game folder, the program's own forms, clicks.</summary>
Module TestHost
    Friend Const OptionsKey As String = "HKEY_CURRENT_USER\SOFTWARE\Bethesda Softworks\Fallout4"
    Private ReadOnly OptionNames As String() = {"CharmBar_Inventory_Key", "CharmBar_RC_Key", "CharmBar_Editbar_Key", "CharmBar_Quits_Key"}

    ''' <summary>The program's TempFolder, where it keeps its copies and the options' backup.</summary>
    Friend ReadOnly ProgramTemp As String = Path.GetTempPath().TrimEnd("/"c) & "S1874823763"

    ''' <summary>
    ''' Removes the program's TempFolder, copies the game folder made by stubs/make-host.sh
    ''' (HOST_TEMPLATE) into a new folder and points the program's EnvPath variable at it, with its
    ''' trailing "/".
    ''' </summary>
    Function NewHost() As String
        FileHelper.DeleteFolder(ProgramTemp)
        Dim host As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
        Directory.CreateDirectory(host)
        For Each file As String In Directory.GetFiles(Environment.GetEnvironmentVariable("HOST_TEMPLATE"))
            IO.File.Copy(file, host & Path.GetFileName(file))
        Next
        Environment.SetEnvironmentVariable("S1874823776", host)
        Return host
    End Function

    ''' <summary>Shows the program's main window, the default instance that the program starts.</summary>
    Function StartMainWindow() As Form1
        Dim main As Form1 = My_GALDAVO_CharmBar_Customizer.My.MyProject.Forms.Form1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Sub CloseAll()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Dispose()
        Next
    End Sub

    Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Sub SetOptions(ParamArray values As Integer())
        For i As Integer = 0 To 3
            Registry.SetValue(OptionsKey, OptionNames(i), values(i), RegistryValueKind.DWord)
        Next
    End Sub

    Function Options() As Integer()
        Return OptionNames.Select(Function(name) CInt(Registry.GetValue(OptionsKey, name, -1))).ToArray()
    End Function

    ''' <summary>The lines the launcher stand-in has written so far, after a moment for it to start.</summary>
    Function LauncherStarts(host As String, expected As Integer) As String()
        Dim log As String = host & "launcher.log"
        For wait As Integer = 1 To 100
            If IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length >= expected Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return If(IO.File.Exists(log), IO.File.ReadAllLines(log), New String() {})
    End Function
End Module
