''' <summary>Jobs 15 to 17: the sound preview, the taunt editor and the profile editor.</summary>
Public Class FormTests
    Private ReadOnly game As String = CopyGame()

    ''' <summary>Job 15: the picked sound mod's .wav files are listed, and one plays.</summary>
    <Fact>
    Sub PreviewSoundsListsAndPlaysTheModsSounds()
        Ui.Run(Sub()
                   Start(game)
                   Program.SoundList.SelectedItem = "Red"
                   Program.BtnPreviewSounds.PerformClick()
                   Assert.Equal({"shot.wav"}, Forms.FormSounds.SoundList.Items.Cast(Of String)())
                   Forms.FormSounds.SoundList.SelectedIndex = 0
                   Forms.FormSounds.BtnPlay.PerformClick()
                   Program.SoundList.SelectedItem = "Default"
                   Program.BtnPreviewSounds.PerformClick()
                   Assert.Equal({"shot.wav", "step.wav"}, Forms.FormSounds.SoundList.Items.Cast(Of String)().OrderBy(Function(s) s))
               End Sub)
    End Sub

    ''' <summary>
    ''' Job 16: the taunts of "default" load into the 36 keys; a key's line is edited, saved and
    ''' loaded again in its slot.
    ''' </summary>
    <Fact>
    Sub TauntIsEditedAndSavedInItsSlot()
        Directory.CreateDirectory(game & "Profiles")
        File.WriteAllText(game & "Profiles/mine.txt", "")
        Ui.Run(Sub()
                   Start(game)
                   Program.ButtonTaunts.PerformClick()
                   Dim taunt As FormTaunt = Forms.FormTaunt
                   Assert.Equal({"default", "mine.txt"}, Items(taunt.ProfileList))
                   taunt.BtnLoad.PerformClick()
                   taunt.BtnQ.PerformClick()
                   Assert.Equal("Taunt 26", taunt.TxtTaunt.Text)
                   taunt.TxtTaunt.Focus()
                   taunt.TxtTaunt.Text = "Go go go"
                   taunt.BtnSave.Focus()
                   Answer(Click("Yes", "Save Profile"))
                   taunt.BtnSave.PerformClick()
                   Dim lines As String() = File.ReadAllLines(game & "taunts.txt")
                   Assert.Equal(36, lines.Length)
                   Assert.Equal("Go go go", lines(26))
                   Assert.Equal("Taunt 25", lines(25))
                   taunt.BtnLoad.PerformClick()
                   taunt.BtnQ.PerformClick()
                   Assert.Equal("Go go go", taunt.TxtTaunt.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Job 17: "default" loads the colours of the game's soldat.ini; a colour picked for the shirt
    ''' repaints both previews in it, and Cancel brings back the team colours.
    ''' </summary>
    <Fact>
    Sub ProfileColoursRepaintThePreviews()
        Ui.Run(Sub()
                   Start(game)
                   Program.ButtonProfile.PerformClick()
                   Dim profile As FormProfile = Forms.FormProfile
                   profile.Left = Program.Right
                   profile.BtnLoad.PerformClick()
                   Assert.Equal({Color.FromArgb(255, 0, 0).ToArgb(), Color.FromArgb(0, 128, 0).ToArgb(), Color.FromArgb(240, 192, 128).ToArgb()},
                                {profile.BoxShirt.BackColor.ToArgb(), profile.BoxPants.BackColor.ToArgb(), profile.BoxSkin.BackColor.ToArgb()})
                   Answer(PickColour(17))
                   profile.BoxShirt.PerformClick()
                   Dim shirt As Color = profile.BoxShirt.BackColor
                   Assert.NotEqual(Color.Red.ToArgb(), shirt.ToArgb())
                   Assert.True(Count(Screen(Program.PictureBox1), shirt) > 0 And Count(Screen(Program.PictureBox2), shirt) > 0)
                   Assert.True(Count(Screen(Program.PictureBox2), Color.FromArgb(0, 128, 0)) > 0)
                   profile.BtnCancel.PerformClick()
                   Assert.False(profile.Visible)
                   Assert.True(Count(Screen(Program.PictureBox1), Color.Red) > 0 And Count(Screen(Program.PictureBox2), Color.Blue) > 0)
                   Assert.Equal(0, Count(Screen(Program.PictureBox1), shirt))
               End Sub)
    End Sub

    ''' <summary>
    ''' Job 17: Save writes the colours into the profile's [Player] section and keeps its other
    ''' lines; loading a profile that lacks a key keeps that box.
    ''' </summary>
    <Fact>
    Sub ProfileColoursAreSavedAndLoaded()
        Directory.CreateDirectory(game & "Profiles")
        File.WriteAllText(game & "Profiles/mine.ini", "[Player]" & vbLf & "Name=Mine" & vbLf & "Color1=$00FF0000" & vbLf)
        Ui.Run(Sub()
                   Start(game)
                   Program.ButtonProfile.PerformClick()
                   Dim profile As FormProfile = Forms.FormProfile
                   Assert.Equal({"default", "mine.ini"}, Items(profile.ProfileList))
                   profile.BtnLoad.PerformClick()
                   profile.ProfileList.SelectedItem = "mine.ini"
                   profile.BtnLoad.PerformClick()
                   Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), profile.BoxShirt.BackColor.ToArgb())
                   Assert.Equal(Color.FromArgb(0, 128, 0).ToArgb(), profile.BoxPants.BackColor.ToArgb())
                   Answer(Click("Yes", "Save Profile"))
                   profile.BtnSave.PerformClick()
                   Assert.Equal({"[Player]", "Name=Mine", "Color1=$00FF0000", "Color2=$00008000", "SkinColor=$0080C0F0"}, File.ReadAllLines(game & "Profiles/mine.ini"))
               End Sub)
    End Sub
End Class
