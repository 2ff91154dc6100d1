''' <summary>Jobs 5 and 6: the gostek and weapon previews, as the screen shows them.</summary>
Public Class PreviewTests
    Private ReadOnly Dark As Color = Color.FromArgb(64, 64, 64)
    Private ReadOnly Grey As Color = Color.FromArgb(128, 128, 128)
    Private ReadOnly ModGreen As Color = Color.FromArgb(0, 128, 0)

    ''' <summary>
    ''' Job 5: Alpha is drawn in red and Bravo in blue, each from its mod's parts, else from the
    ''' game's; with random colours ticked the white pants and skin take other colours.
    ''' </summary>
    <Fact>
    Sub GosteksAreDrawnInTheTeamColours()
        Ui.Run(Sub()
                   Start(CopyGame())
                   Program.AlphaList.SelectedItem = "Green"
                   Dim alpha As Bitmap = Screen(Program.PictureBox1)
                   Dim bravo As Bitmap = Screen(Program.PictureBox2)
                   Assert.True(Count(alpha, Color.Red) > 0 And Count(alpha, Color.Blue) = 0)
                   Assert.True(Count(bravo, Color.Blue) > 0 And Count(bravo, Color.Red) = 0)
                   Assert.True(Count(alpha, ModGreen) > 0 And Count(alpha, Dark) = 0)
                   Assert.True(Count(bravo, Dark) > 0 And Count(bravo, ModGreen) = 0)
                   Assert.True(Count(alpha, Color.White) > 0)
                   Program.CheckBox1.Checked = True
                   Assert.Equal(0, Count(Screen(Program.PictureBox1), Color.White))
               End Sub)
    End Sub

    ''' <summary>
    ''' Job 6: the weapons are drawn from the picked mod, else from the game, and the label tells
    ''' when the mod holds weapons.ini.
    ''' </summary>
    <Fact>
    Sub WeaponsAreDrawnFromThePickedMod()
        Ui.Run(Sub()
                   Start(CopyGame())
                   Dim game As Bitmap = Screen(Program.PictureBox3)
                   Assert.True(Count(game, Grey) > 0 And Count(game, Color.Red) = 0)
                   Assert.False(Program.WMlabel.Visible)
                   Program.WeaponList.SelectedItem = "Red"
                   Dim red As Bitmap = Screen(Program.PictureBox3)
                   Assert.True(Count(red, Color.Red) > 0 And Count(red, Grey) = 0)
                   Assert.True(Program.WMlabel.Visible)
               End Sub)
    End Sub
End Class
