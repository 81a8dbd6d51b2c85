''' <summary>
''' Drives the editor that the main window's "More Options" button opens, using the program's own
''' default form instances. Each test starts from a fresh game folder with no UI file chosen, so the
''' editor shows the UI resource packed in the archive under Program Files. The tests then check
''' what the editor shows, what saving writes, and that the main window stays locked while the
''' editor is open.
''' </summary>
Public Class AnimEditorTests
    Implements IDisposable
    Private ReadOnly main As Form1

    ''' <summary>Starts with no UI file and clicks "More Options".</summary>
    Public Sub New()
        NewHost()
        ' UIfile is shared across test classes and other tests set it, so it is cleared before the
        ' window starts.
        Form1.UIfile = String.Empty
        main = StartMainWindow()
        Click(main.CuteButton12)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private ReadOnly Property Editor As AnimEditor
        Get
            Return My_GALDAVO_CharmBar_Customizer.My.MyProject.Forms.AnimEditor
        End Get
    End Property

    <Fact>
    Public Sub MoreOptionsShowsTheProductUiAndSavesTheEdit()
        Dim product As New ResourceEntry(New ResourceName("GALDAVO System"), New ResourceName(7001), 1033)
        product.Make(Path.Combine(Environment.GetEnvironmentVariable("ProgramFiles"), "CharmBarCZ.zip"))
        Assert.Equal(Text.Encoding.UTF8.GetString(product.GetBytes()), Editor.FastColoredTextBox1.Text)
        Assert.Equal("SAVE THIS ANIM", Editor.CuteButton1.Text)
        Assert.False(main.Enabled)

        Editor.FastColoredTextBox1.Text = "<CharmBar Saved=""1"" />"
        Click(Editor.CuteButton1)
        Assert.Equal("SAVED MODIFIED ANIM", Editor.CuteButton1.Text)
        ' Separators are made uniform so the prefix check holds whichever separator the temp path
        ' uses.
        Assert.StartsWith(Path.GetTempPath() & "MyGALDAVOCharmBarCZ/CharmBarUI2", Form1.UIfile.Replace("\", "/"))
        Assert.Equal("<CharmBar Saved=""1"" />", IO.File.ReadAllText(Form1.UIfile))
        Editor.Close()
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub AnEditIsUnsavedUntilSaved()
        Dim changesMade As Reflection.FieldInfo = GetType(AnimEditor).GetField("CHANGESMADE", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.False(CBool(changesMade.GetValue(Editor)))
        Editor.FastColoredTextBox1.AppendText(" ")
        Assert.True(CBool(changesMade.GetValue(Editor)))
        Click(Editor.CuteButton1)
        Assert.False(CBool(changesMade.GetValue(Editor)))
    End Sub
End Class
