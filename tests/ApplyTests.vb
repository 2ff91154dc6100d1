Imports System.Reflection

''' <summary>Jobs 7 to 11: the Apply buttons, and the file rules that they rest on.</summary>
Public Class ApplyTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test works on its own fresh copy of the
    ''' game folder, whose path ends in "/".
    ''' </summary>
    Private ReadOnly game As String = CopyGame()

    <Fact>
    Sub ApplyGosteksCopiesAlphaAndBravo()
        Ui.Run(Sub()
                   Start(game)
                   Program.AlphaList.SelectedItem = "Red"
                   Program.BravoList.SelectedItem = "Green"
                   ' Alpha's pick fills gostek-gfx and its ranny folder, and Bravo's pick fills
                   ' Team2; the byte comparison shows Team2 holds Green's part, not Red's.
                   Apply(Program.ButtonApplyGosteks)
                   Assert.Equal({"stopa.bmp"}, Files(game, "mods/CUSTOM/gostek-gfx"))
                   Assert.Equal({"klata.bmp"}, Files(game, "mods/CUSTOM/gostek-gfx/ranny"))
                   Assert.Equal(File.ReadAllBytes(game & "mods/Green/gostek-gfx/stopa.bmp"), File.ReadAllBytes(game & "mods/CUSTOM/gostek-gfx/Team2/stopa.bmp"))
                   Program.AlphaList.SelectedItem = "Default"
                   Program.BravoList.SelectedItem = "Default"
                   ' With "Default" on both teams, all three folders end up empty, so the game's
                   ' own parts are used rather than copies placed in CUSTOM.
                   Apply(Program.ButtonApplyGosteks)
                   Assert.Empty(Files(game, "mods/CUSTOM/gostek-gfx").Concat(Files(game, "mods/CUSTOM/gostek-gfx/ranny")).Concat(Files(game, "mods/CUSTOM/gostek-gfx/Team2")))
               End Sub)
    End Sub

    <Fact>
    Sub ApplyTexturesFillsTheGameAndDefaultPutsBackTheBackup()
        ' The file is read before the program starts, so the last check proves "Default" brings
        ' back the game's own back.bmp and not Red's.
        Dim original As Byte() = File.ReadAllBytes(game & "textures/back.bmp")
        Ui.Run(Sub()
                   Start(game)
                   Program.TextureList.SelectedItem = "Red"
                   Apply(Program.ButtonTextures)
                   ' Red's back.bmp overwrites the game's own textures folder, while edges and
                   ' objects go under CUSTOM.
                   Assert.Equal(File.ReadAllBytes(game & "mods/Red/textures/back.bmp"), File.ReadAllBytes(game & "textures/back.bmp"))
                   Assert.Equal({"edge.bmp"}, Files(game, "mods/CUSTOM/textures/edges"))
                   Assert.Equal({"object.bmp"}, Files(game, "mods/CUSTOM/textures/objects"))
                   Program.TextureList.SelectedItem = "Default"
                   Apply(Program.ButtonTextures)
                   Assert.Equal(original, File.ReadAllBytes(game & "textures/back.bmp"))
               End Sub)
    End Sub

    <Fact>
    Sub ApplyWeaponsCopiesEveryWeaponPart()
        Ui.Run(Sub()
                   Start(game)
                   Program.WeaponList.SelectedItem = "Red"
                   Apply(Program.ButtonWeapons)
                   ' These counts and names are those of the stub Red mod, so they change whenever
                   ' its weapon parts change.
                   Assert.Equal(15, Files(game, "mods/CUSTOM/weapons-gfx").Length)
                   Assert.Equal({"spark.bmp"}, Files(game, "mods/CUSTOM/sparks-gfx"))
                   Assert.Equal({"explode1.bmp"}, Files(game, "mods/CUSTOM/sparks-gfx/explosion"))
                   Assert.Equal({"flame1.bmp"}, Files(game, "mods/CUSTOM/sparks-gfx/flames"))
                   Assert.Equal({"cursor.bmp"}, Files(game, "mods/CUSTOM/interface-gfx"))
                   Assert.Equal(14, Files(game, "mods/CUSTOM/interface-gfx/guns").Length)
                   Assert.Equal({"weaponnames.txt"}, Files(game, "mods/CUSTOM/txt"))
                   Assert.True(File.Exists(game & "mods/CUSTOM/weapons.ini"))
                   Program.WeaponList.SelectedItem = "Default"
                   Apply(Program.ButtonWeapons)
                   ' "Default" removes every file at any depth under CUSTOM but keeps its seven
                   ' top folders; OrderBy makes the result independent of the order GetDirectories
                   ' returns.
                   Assert.Equal({"gostek-gfx", "interface-gfx", "sfx", "sparks-gfx", "textures", "txt", "weapons-gfx"},
                                Directory.GetDirectories(game & "mods/CUSTOM").Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d))
                   Assert.Empty(Directory.GetFiles(game & "mods/CUSTOM", "*", SearchOption.AllDirectories))
               End Sub)
    End Sub

    <Fact>
    Sub ApplySoundsCopiesSfxAndModules()
        Ui.Run(Sub()
                   Start(game)
                   Program.SoundList.SelectedItem = "Red"
                   Apply(Program.ButtonSounds)
                   Assert.Equal({"shot.wav"}, Files(game, "mods/CUSTOM/sfx"))
                   ' The modules subfolder is copied along with the sfx files.
                   Assert.Equal({"menu.wav"}, Files(game, "mods/CUSTOM/sfx/modules"))
               End Sub)
    End Sub

    <Fact>
    Sub ApplyAllAppliesEveryGroup()
        Ui.Run(Sub()
                   Start(game)
                   Program.AlphaList.SelectedItem = "Red"
                   Program.BravoList.SelectedItem = "Green"
                   Program.TextureList.SelectedItem = "Red"
                   Program.WeaponList.SelectedItem = "Red"
                   Program.SoundList.SelectedItem = "Green"
                   ' Apply queues exactly one Yes and one OK, and Ui.Run fails on an extra or
                   ' unused answer, so Apply All must ask once and report once for all five picks.
                   Apply(Program.ButtonApply)
                   Assert.Equal({"stopa.bmp"}, Files(game, "mods/CUSTOM/gostek-gfx/Team2"))
                   Assert.Equal({"edge.bmp"}, Files(game, "mods/CUSTOM/textures/edges"))
                   Assert.Equal(15, Files(game, "mods/CUSTOM/weapons-gfx").Length)
                   ' Only Green has step.wav, so this shows the sound pick is Green and not Red.
                   Assert.Equal({"step.wav"}, Files(game, "mods/CUSTOM/sfx"))
               End Sub)
    End Sub

    ''' <summary>Calls one of Form1's own file routines.</summary>
    Private Sub CallForm1(ByVal name As String, ByVal ParamArray args() As Object)
        ' GetMethod finds the non-public routine by name on a new Form1, not the shown one, so
        ' these tests need neither Start nor Ui.Run.
        GetType(Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(New Form1(), args)
    End Sub

    <Fact>
    Sub CopyTakesOnlyTheFilesDirectlyInTheFolderAndOverwritesWhenAsked()
        Dim source As String = game & "mods\Red\sparks-gfx"
        Dim target As String = game & "copy"
        Directory.CreateDirectory(target)
        ' Red's sparks-gfx also has explosion and flames subfolders, yet with these flags only
        ' spark.bmp is copied and no folder is made.
        CallForm1("RecursiveCopyFiles", source, target, False, False)
        Assert.Equal({"spark.bmp"}, Files(game, "copy"))
        Assert.Empty(Directory.GetDirectories(target))
        ' Changing the copy lets the next two calls show what the last flag does: with False the
        ' file is left alone, and with True it is replaced.
        File.WriteAllText(target & "/spark.bmp", "kept")
        CallForm1("RecursiveCopyFiles", source, target, False, False)
        Assert.Equal("kept", File.ReadAllText(target & "/spark.bmp"))
        CallForm1("RecursiveCopyFiles", source, target, False, True)
        Assert.Equal(File.ReadAllBytes(game & "mods/Red/sparks-gfx/spark.bmp"), File.ReadAllBytes(target & "/spark.bmp"))
    End Sub

    <Fact>
    Sub ClearFolderLeavesSubfolders()
        ' The path ends in a backslash; only the files directly in sfx are removed, and modules
        ' keeps menu.wav.
        CallForm1("ClearFolder", game & "mods\Red\sfx\")
        Assert.Empty(Files(game, "mods/Red/sfx"))
        Assert.Equal({"menu.wav"}, Files(game, "mods/Red/sfx/modules"))
    End Sub
End Class
