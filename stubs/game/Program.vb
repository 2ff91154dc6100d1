' Stand-in for the game's soldat.exe, which is not rebuilt here. It does not play: it appends the
' command line it was started with to soldat.log beside itself and ends, so a run or a test can
' see how the program started the game.
Module Program
    Sub Main(ByVal args As String())
        ' Its folder is cut from the path it was started by, at the last "\" or "/": the program
        ' may start it as "<folder>\\soldat.exe", which Mono's base directory would cut at the "/".
        Dim self As String = Environment.GetCommandLineArgs()(0)
        Dim log As String = self.Substring(0, self.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1) & "soldat.log"
        System.IO.File.AppendAllText(log, String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
