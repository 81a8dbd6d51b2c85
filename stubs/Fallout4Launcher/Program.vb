' Stand-in for the game's launcher, which the program starts. It starts no game: it adds a line
' to launcher.log beside itself, naming the file it was started as and the arguments it got.

Module Program
    Sub Main(args As String())
        Dim self As String = Reflection.Assembly.GetEntryAssembly().Location
        File.AppendAllText(Path.Combine(Path.GetDirectoryName(self), "launcher.log"), (Path.GetFileName(self) & " " & String.Join(" ", args)).Trim() & Environment.NewLine)
    End Sub
End Module
