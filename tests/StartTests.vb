''' <summary>Jobs 1 to 4: the start, the settings, the game folder and the mod lists.</summary>
Public Class StartTests

    ''' <summary>
    ''' Job 1: with no loadersettings.ini the program asks for the game folder, and asks again
    ''' until the folder holds soldat.exe; then it makes the CUSTOM and BACKUP folders and fills
    ''' its lists.
    ''' </summary>
    <Fact>
    Sub FirstStartAsksForTheGameFolder()
        Dim game As String = CopyGame()
        Dim lists As String() = Nothing
        Ui.Run(Sub()
                   File.Delete(SettingsFile)
                   Answer(Click("OK", "Please Select your Soldat Folder"), Pick(game & "mods"), Click("OK", "Error"), Pick(game))
                   AddHandler Program.Shown, Sub()
                                                 lists = {Join(Items(Program.AlphaList)), Join(Items(Program.TextureList)), Program.SoldatFolder.Text}
                                                 Program.Close()
                                             End Sub
                   Global.WindowsApplication1.My.MyApplication.Main(New String() {})
               End Sub)
        Assert.Equal({"Default Green Red", "Default Red", game.TrimEnd("/"c) & "\"}, lists)
        Assert.True(Directory.Exists(game & "mods/CUSTOM/gostek-gfx/Team2/ranny"))
        Assert.True(Directory.Exists(game & "mods/CUSTOM/textures/edges"))
        Assert.True(File.Exists(game & "textures/BACKUP/back.bmp"))
        Assert.Contains("Soldat Folder=" & game.TrimEnd("/"c) & "\", File.ReadAllText(SettingsFile))
    End Sub

    ''' <summary>
    ''' Job 2: the picks are kept in loadersettings.ini, and the next start restores each pick
    ''' that is still listed, and picks "Default" for one that is gone, which applies.
    ''' </summary>
    <Fact>
    Sub NextStartRestoresTheListedPicks()
        Dim game As String = CopyGame()
        Ui.Run(Sub()
                   Start(game)
                   Program.AlphaList.SelectedItem = "Green"
                   Program.BravoList.SelectedItem = "Red"
                   Apply(Program.ButtonApplyGosteks)
               End Sub)
        Directory.Delete(game & "mods/Green", True)
        Ui.Run(Sub()
                   Program.Show()
                   Assert.Equal("Red", Program.BravoList.SelectedItem)
                   Assert.Equal("Default", Program.AlphaList.SelectedItem)
                   Apply(Program.ButtonApplyGosteks)
                   Assert.Equal(Files(game, "mods/Red/gostek-gfx"), Files(game, "mods/CUSTOM/gostek-gfx/Team2"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Job 3: the folder picked with Browse, or typed, is kept only when it holds soldat.exe, and
    ''' the lists are rebuilt from its mods; a typed folder without it brings the dialog back. The
    ''' folder chosen is prepared, so Apply and Play work on it.
    ''' </summary>
    <Fact>
    Sub ChosenFolderMustHoldSoldatExe()
        Dim game As String = CopyGame()
        Dim other As String = CopyGame()
        Directory.Delete(other & "mods/Green", True)
        Ui.Run(Sub()
                   Start(game)
                   Answer(Click("OK", "Please Select your Soldat Folder"), Pick(other))
                   Program.ButtonSelect.PerformClick()
                   Assert.Equal({"Default", "Red"}, Items(Program.AlphaList))
                   Program.SoldatFolder.Focus()
                   Program.SoldatFolder.Text = game
                   Program.ButtonUpdate.Focus()
                   Assert.Equal(game & "\", Program.SolFolder)
                   Assert.Equal({"Default", "Green", "Red"}, Items(Program.AlphaList))
                   Program.SoldatFolder.Focus()
                   Program.SoldatFolder.Text = game & "mods"
                   Answer(Click("OK", "Error"), Pick(other))
                   Program.ButtonUpdate.Focus()
                   Assert.Equal(other.TrimEnd("/"c) & "\", Program.SolFolder)
                   Assert.Equal({"Default", "Red"}, Items(Program.AlphaList))
                   Program.SoundList.SelectedItem = "Red"
                   Apply(Program.ButtonSounds)
                   Assert.Equal(Files(other, "mods/Red/sfx"), Files(other, "mods/CUSTOM/sfx"))
                   Answer(Click("Yes", "Weapons Settings Changed"), Click("Yes", "Textures Settings Changed"), Click("Yes", "Gosteks Settings Changed"))
                   Program.ButtonPlay.PerformClick()
                   Assert.True(File.Exists(other & "textures/BACKUP/back.bmp"))
               End Sub)
        Assert.Equal("-mod CUSTOM", GameLog(other))
    End Sub

    ''' <summary>
    ''' Job 4: each list holds "Default" and the mods with that content, without CUSTOM; with the
    ''' mods folder gone, Update Lists says so, and browsing to the folder makes it again.
    ''' </summary>
    <Fact>
    Sub ListsHoldTheModsWithThatContent()
        Dim game As String = CopyGame()
        Ui.Run(Sub()
                   Start(game)
                   Assert.Equal({"Default", "Green", "Red"}, Items(Program.BravoList))
                   Assert.Equal({"Default", "Red"}, Items(Program.WeaponList))
                   Assert.Equal({"Default", "Green", "Red"}, Items(Program.SoundList))
                   Directory.Delete(game & "mods", True)
                   Answer(Click("OK", "Mod folder not found"))
                   Program.ButtonUpdate.PerformClick()
                   Answer(Click("OK", "Please Select your Soldat Folder"), Pick(game))
                   Program.ButtonSelect.PerformClick()
                   Assert.Equal({"Default"}, Items(Program.AlphaList))
                   Apply(Program.ButtonSounds)
               End Sub)
    End Sub
End Class
