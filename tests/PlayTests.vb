''' <summary>Jobs 12 to 14: starting the game.</summary>
Public Class PlayTests
    Private ReadOnly game As String = CopyGame()

    ''' <summary>
    ''' Job 12: Play offers a changed group for applying, then starts the game on CUSTOM, and says
    ''' so when soldat.exe is missing.
    ''' </summary>
    <Fact>
    Sub PlayOffersTheChangesThenStartsCustom()
        Ui.Run(Sub()
                   Start(game)
                   Program.WeaponList.SelectedItem = "Red"
                   Answer(Click("Yes", "Weapons Settings Changed"))
                   Program.ButtonPlay.PerformClick()
                   Assert.Equal("-mod CUSTOM", GameLog(game))
                   Assert.True(File.Exists(game & "mods/CUSTOM/weapons.ini"))
                   File.Delete(game & "soldat.exe")
                   Answer(Click("OK", "Soldat.exe not found"))
                   Program.ButtonPlay.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Job 13: Play Random picks in each list, applies every pick and starts CUSTOM.</summary>
    <Fact>
    Sub PlayRandomAppliesRandomPicks()
        Ui.Run(Sub()
                   Start(game)
                   Program.ButtonRandom.PerformClick()
                   Assert.Equal("-mod CUSTOM", GameLog(game))
                   Dim sounds As String = If(Program.SoundList.SelectedItem = "Default", "", Program.SoundList.SelectedItem & "/sfx")
                   Assert.Equal(Files(game, "mods/" & sounds), Files(game, "mods/CUSTOM/sfx"))
                   Assert.Equal(Program.WeaponList.SelectedItem = "Red", File.Exists(game & "mods/CUSTOM/weapons.ini"))
                   Assert.Equal(Program.AlphaList.SelectedItem <> "Default", File.Exists(game & "mods/CUSTOM/gostek-gfx/stopa.bmp"))
               End Sub)
    End Sub

    ''' <summary>Job 14: Form2 lists every mod folder and starts the game on the chosen one.</summary>
    <Fact>
    Sub PlayAModStartsThatMod()
        Ui.Run(Sub()
                   Start(game)
                   Program.ButtonMod.PerformClick()
                   Assert.True(Forms.Form2.Visible)
                   Assert.Equal({"CUSTOM", "Green", "Red"}, Forms.Form2.ModList.Items.Cast(Of String)().OrderBy(Function(s) s))
                   Forms.Form2.ModList.SelectedItem = "Red"
                   Forms.Form2.ButtonPlay.PerformClick()
                   Assert.Equal("-mod Red", GameLog(game))
                   Forms.Form2.ButtonCancel.PerformClick()
                   Assert.False(Forms.Form2.Visible)
               End Sub)
    End Sub
End Class
