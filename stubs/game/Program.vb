' Stand-in for the game's soldat.exe, which is not rebuilt here. It does not play: it appends the
' command line it was started with to soldat.log beside itself and ends, so a run or a test can
' see how the program started the game.
Module Program
    Sub Main(ByVal args As String())
        Dim log As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "soldat.log")
        System.IO.File.AppendAllText(log, String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
