''' <summary>The rules of IniFile, which keeps the program's settings and the players' colours.</summary>
Public Class IniFileTests
    ''' <summary>
    ''' The random temp path does not exist yet, which the first check in
    ''' MissingFileSectionOrKeyGivesTheDefault relies on.
    ''' </summary>
    Private ReadOnly file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    <Fact>
    Sub MissingFileSectionOrKeyGivesTheDefault()
        Assert.Equal("none", New IniFile(file).GetString("Settings", "Alpha", "none"))
        IO.File.WriteAllText(file, "[Settings]" & vbCrLf & "Alpha=Red" & vbCrLf & "[Other]" & vbCrLf & "Bravo=Blue" & vbCrLf)
        Assert.Equal("none", New IniFile(file).GetString("Missing", "Alpha", "none"))
        ' Bravo exists only under [Other], so a key is looked up only within its own section.
        Assert.Equal("none", New IniFile(file).GetString("Settings", "Bravo", "none"))
        Assert.Equal("Red", New IniFile(file).GetString("Settings", "Alpha", "none"))
    End Sub

    <Fact>
    Sub ValueIsReplacedInPlace()
        IO.File.WriteAllText(file, "[Settings]" & vbCrLf & "Alpha=Red" & vbCrLf & "Bravo=Blue" & vbCrLf)
        Call New IniFile(file).WriteString("Settings", "Alpha", "Green")
        Assert.Equal({"[Settings]", "Alpha=Green", "Bravo=Blue"}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Sub NewKeyLandsInItsOwnSection()
        ' The blank line shows that a new key goes after the section's last non-blank line, and a
        ' new section goes at the end of the file.
        IO.File.WriteAllText(file, "[Settings]" & vbCrLf & "Alpha=Red" & vbCrLf & vbCrLf & "[Player]" & vbCrLf & "Alpha=Blue" & vbCrLf)
        Dim ini As New IniFile(file)
        ini.WriteString("Settings", "Bravo", "Green")
        ini.WriteString("Game", "Sound", "1")
        Assert.Equal({"[Settings]", "Alpha=Red", "Bravo=Green", "", "[Player]", "Alpha=Blue", "[Game]", "Sound=1"}, IO.File.ReadAllLines(file))
        ' [Player]'s Alpha is still Blue, because the write to [Settings] did not touch a key of
        ' the same name in another section.
        Assert.Equal("Blue", ini.GetString("Player", "Alpha", ""))
    End Sub
End Class
