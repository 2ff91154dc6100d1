' Builds a mod named CUSTOM inside a Soldat install from parts of other mod folders, previews the
' choices and starts the game with it. On load the install folder comes from loadersettings.ini,
' or from a folder prompt that repeats until soldat.exe is found. The CUSTOM tree and a texture
' backup are then made, and the lists are filled from the mods folder. Picking an entry redraws a
' preview and flags its group in changed. The Apply routines empty the matching CUSTOM folders,
' copy the picked files and save the picks, and Play applies confirmed pending groups before
' running soldat.exe -mod CUSTOM.
Option Explicit On 
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Always the Soldat folder plus "mods\", and set together with SolFolder wherever the folder
    ''' changes. Every list, copy and preview path is built by appending a mod name to it.
    ''' </summary>
    Public modFolder As String 'define the Custom Mod Folder/Directory
    ''' <summary>
    ''' Ends with a backslash because it is copied from SoldatFolder.Text after one has been added.
    ''' The game's own files are read from here when a mod lacks a file.
    ''' </summary>
    Public SolFolder As String 'Define the Soldat FOlder
    ''' <summary>
    ''' Columns: 0 is the path of a body part under the game or mod folder, 1 and 2 are X and Y set
    ''' by GetPositions, 3 is the rotation in degrees, and 4 is the colour group (uniform, pants,
    ''' skin, or empty). Rows 0 to 14 are drawn in order, so higher rows are painted over lower
    ''' ones.
    ''' </summary>
    Dim pics(15, 5) As String 'define and set the Array size for the gostek pics
    ''' <summary>
    ''' Columns: 0 is the interface icon path, 1 the weapon picture path, and 2 and 3 the X and Y in
    ''' PictureBox3. Icons use rows 0 to 13; weapon pictures use rows 0 to 15 and are drawn 90
    ''' pixels right of the same spot.
    ''' </summary>
    Dim weapon(16, 4) As String 'define and set the Array size for the weapons
    ''' <summary>
    ''' Slots 0 to 3 hold Weapons, Textures, Sounds and Gosteks while that group has a pick not yet
    ''' applied, and an empty string otherwise. ButtonPlay_Click reads the names back to choose
    ''' which Apply routine to run.
    ''' </summary>
    Dim changed(4) As String 'define an array to hold the flags set if the content has changed
    ''' <summary>
    ''' Ticks is a Long, and Mod Integer.MaxValue keeps the seed inside Integer range so CInt
    ''' cannot overflow.
    ''' </summary>
    Dim objRandom As New Random(CInt(DateTime.Now.Ticks Mod Integer.MaxValue)) 'declare the random function
    ''' <summary>
    ''' The order matters. The folder must be known before PrepareGameFolder makes mods, and mods
    ''' must exist before PopulateTheLists scans it. Both arrays must be filled before
    ''' PopulateTheLists, because setting its selections fires handlers that draw from them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form2 and FormProfile are default instances. Hiding FormProfile also makes Form1_Paint
        ' draw the team previews instead of the custom colours.
        Form2.Visible = False
        FormProfile.Visible = False
        Dim ini As New IniFile(My.Application.Info.DirectoryPath & "\loadersettings.ini")
        SoldatFolder.Text = ini.GetString("Settings", "Soldat Folder", "")
        If SoldatFolder.Text = "" Then 'The soldat folder is blank so tell the user to select one and make sure that its right.
            Dim inputT As Single = 0
            MsgBox("Please Select your Soldat Folder in the following window", MsgBoxStyle.Information, "Please Select your Soldat Folder")

            ' The loop ends only when soldat.exe sits in the chosen folder. Cancelling the dialog
            ' keeps the old path, fails the check and opens the dialog again.
            Do While inputT = 0
                FolderBrowserDialog1.SelectedPath = SoldatFolder.Text
                FolderBrowserDialog1.ShowDialog()
                ' The dialog's path has no trailing backslash, so one is added before the file
                ' name is appended. For example, ...\Soldat becomes ...\Soldat\ and the check
                ' looks for ...\Soldat\soldat.exe.
                SoldatFolder.Text = FolderBrowserDialog1.SelectedPath & "\"
                If File.Exists(SoldatFolder.Text & "soldat.exe") Then
                    inputT = 1
                Else
                    MsgBox("Soldat.exe not found, please select soldat folder", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
                End If
            Loop
        End If


        modFolder = SoldatFolder.Text & "mods\"
        SolFolder = SoldatFolder.Text
        ' Must run before PopulateTheLists: Directory.GetDirectories throws when mods is missing,
        ' and creating the CUSTOM subfolders also creates mods.
        PrepareGameFolder()

        '--------- Populate arrays--------------------
        pics(0, 0) = "\gostek-gfx\ramie.bmp"
        ' Columns 1 and 2 are left empty here because GetPositions recomputes them from the
        ' picture box size before each draw.
        pics(0, 3) = "270"
        pics(0, 4) = "uniform"
        pics(1, 0) = "\gostek-gfx\reka.bmp"
        pics(1, 3) = "330"
        pics(1, 4) = "uniform"
        pics(2, 0) = "\gostek-gfx\dlon.bmp"
        pics(2, 3) = "315"
        pics(2, 4) = "skin"
        pics(3, 0) = "\gostek-gfx\stopa.bmp"
        pics(3, 3) = "330"
        ' An empty group falls to the last branch in UpdatePicture, where a tint of 0,0,0 leaves
        ' this picture with the colours from its file.
        pics(3, 4) = ""
        pics(4, 0) = "\gostek-gfx\stopa.bmp"
        pics(4, 3) = "330"
        pics(4, 4) = ""
        pics(5, 0) = "\gostek-gfx\noga.bmp"
        pics(5, 3) = "260"
        pics(5, 4) = "pants"
        pics(6, 0) = "\gostek-gfx\noga.bmp"
        pics(6, 3) = "240"
        pics(6, 4) = "pants"
        pics(7, 0) = "\gostek-gfx\udo.bmp"
        pics(7, 3) = "300"
        pics(7, 4) = "pants"
        pics(8, 0) = "\gostek-gfx\udo.bmp"
        pics(8, 3) = "270"
        pics(8, 4) = "pants"
        pics(9, 0) = "\gostek-gfx\biodro.bmp"
        pics(9, 3) = "0"
        pics(9, 4) = "uniform"
        pics(10, 0) = "\gostek-gfx\klata.bmp"
        pics(10, 3) = "0"
        pics(10, 4) = "uniform"
        pics(11, 0) = "\gostek-gfx\morda.bmp"
        pics(11, 3) = "90"
        pics(11, 4) = "skin"
        pics(12, 0) = "\gostek-gfx\ramie.bmp"
        pics(12, 3) = "225"
        pics(12, 4) = "uniform"
        pics(13, 0) = "\gostek-gfx\reka.bmp"
        pics(13, 3) = "330"
        pics(13, 4) = "uniform"

        ' Rows 12 to 14 reuse the files of rows 0 to 2 with other angles and offsets. Being drawn
        ' after the torso and head rows, they appear in front of them.
        pics(14, 0) = "\gostek-gfx\dlon.bmp"
        pics(14, 3) = "358"
        pics(14, 4) = "skin"
        '---------Populate weapon array--------------------------
        weapon(0, 0) = "\interface-gfx\guns\1.bmp"
        weapon(0, 1) = "\weapons-gfx\deserteagle.bmp"
        ' Icons sit in one column at X 10, spaced 20 pixels apart from Y 5 to 185, with later rows
        ' at 220 and beyond. UpdatePictureWeapons adds 90 to X for the weapon picture of the same
        ' row.
        weapon(0, 2) = "10"
        weapon(0, 3) = "5"
        weapon(1, 0) = "\interface-gfx\guns\2.bmp"
        weapon(1, 1) = "\weapons-gfx\mp5.bmp"
        weapon(1, 2) = "10"
        weapon(1, 3) = "25"
        weapon(2, 0) = "\interface-gfx\guns\3.bmp"
        weapon(2, 1) = "\weapons-gfx\ak74.bmp"
        weapon(2, 2) = "10"
        weapon(2, 3) = "45"
        weapon(3, 0) = "\interface-gfx\guns\4.bmp"
        weapon(3, 1) = "\weapons-gfx\steyraug.bmp"
        weapon(3, 2) = "10"
        weapon(3, 3) = "65"
        weapon(4, 0) = "\interface-gfx\guns\5.bmp"
        weapon(4, 1) = "\weapons-gfx\spas12.bmp"
        weapon(4, 2) = "10"
        weapon(4, 3) = "85"
        weapon(5, 0) = "\interface-gfx\guns\6.bmp"
        weapon(5, 1) = "\weapons-gfx\ruger77.bmp"
        weapon(5, 2) = "10"
        weapon(5, 3) = "105"
        weapon(6, 0) = "\interface-gfx\guns\7.bmp"
        weapon(6, 1) = "\weapons-gfx\m79.bmp"
        weapon(6, 2) = "10"
        weapon(6, 3) = "125"
        weapon(7, 0) = "\interface-gfx\guns\8.bmp"
        weapon(7, 1) = "\weapons-gfx\barretm82.bmp"
        weapon(7, 2) = "10"
        weapon(7, 3) = "145"
        weapon(8, 0) = "\interface-gfx\guns\9.bmp"
        weapon(8, 1) = "\weapons-gfx\m249.bmp"
        weapon(8, 2) = "10"
        weapon(8, 3) = "165"
        weapon(9, 0) = "\interface-gfx\guns\0.bmp"
        weapon(9, 1) = "\weapons-gfx\minigun.bmp"
        weapon(9, 2) = "10"
        weapon(9, 3) = "185"
        weapon(10, 0) = "\interface-gfx\guns\10.bmp"
weapon(10, 1) = "\weapons-gfx\colt1911.bmp"
        weapon(10, 2) = "10"
        weapon(10, 3) = "220"
weapon(11, 0) = "\interface-gfx\guns\knife.bmp"
weapon(11, 1) = "\weapons-gfx\knife.bmp"
weapon(11, 2) = "10"
weapon(11, 3) = "240"
        weapon(12, 0) = "\interface-gfx\guns\chainsaw.bmp"
        weapon(12, 1) = "\weapons-gfx\chainsaw.bmp"
        weapon(12, 2) = "10"
        weapon(12, 3) = "260"
        weapon(13, 0) = "\interface-gfx\guns\law.bmp"
        weapon(13, 1) = "\weapons-gfx\law.bmp"
        weapon(13, 2) = "10"
        weapon(13, 3) = "280"
        ' Rows 14 and 15 have no icon, which is why the icon loop stops at 13. Row 14 draws the
        ' m79 picture a second time at row 6's spot.
        weapon(14, 0) = ""
weapon(14, 1) = "\weapons-gfx\m79.bmp"
        weapon(14, 2) = weapon(6, 2)
        weapon(14, 3) = weapon(6, 3)
weapon(15, 0) = ""
        weapon(15, 1) = "\weapons-gfx\minigun-clip.bmp"
        ' Row 15 sits just off the minigun row: X is 10 + 4 = 14 and Y is 185 + 3 = 188, computed
        ' through CDbl and stored back as text like the other rows.
        weapon(15, 2) = CStr(CDbl(weapon(9, 2)) + 4)
        weapon(15, 3) = CStr(CDbl(weapon(9, 3)) + 3)

        ' Fills the lists and restores the saved picks, which fires the selection handlers and so
        ' draws both gostek previews and the weapons preview.
        PopulateTheLists()

        ' Writes the chosen Soldat folder and the restored picks to the INI file, so the folder
        ' prompt is skipped on the next start.
        SaveSettings()


        Dim i As Integer
        ' Restoring the picks marked every group as changed. Clearing slots 0 to 3 keeps
        ' ButtonPlay_Click from asking to apply picks that were already in use.
        For i = 0 To 3
            changed(i) = ""


        Next


    End Sub
    ''' <summary>
    ''' The backup is taken only when textures\BACKUP does not yet exist, so it holds the texture
    ''' files present on the first run and is never refreshed. With fRecursive False, only files
    ''' lying directly in textures are copied.
    ''' </summary>
    Private Sub PrepareGameFolder() 'Makes the BACKUP and CUSTOM folders in the game folder that SolFolder and modFolder hold
        If Not Directory.Exists(SolFolder & "textures\BACKUP") Then
            Directory.CreateDirectory(SolFolder & "textures\BACKUP")
            RecursiveCopyFiles(SolFolder & "textures\", SolFolder & "textures\BACKUP", False, False)
        End If
        ' Directory.CreateDirectory builds every missing parent, so this line also creates mods,
        ' CUSTOM, gostek-gfx and Team2. The Apply routines need all of these folders, because
        ' ClearFolder fails on a missing one.
        If Not Directory.Exists(modFolder & "CUSTOM\gostek-gfx\Team2\ranny") Then Directory.CreateDirectory(modFolder & "CUSTOM\gostek-gfx\Team2\ranny")
        If Not Directory.Exists(modFolder & "CUSTOM\gostek-gfx\ranny") Then Directory.CreateDirectory(modFolder & "CUSTOM\gostek-gfx\ranny")
        If Not Directory.Exists(modFolder & "CUSTOM\textures\edges") Then Directory.CreateDirectory(modFolder & "CUSTOM\textures\edges")
        If Not Directory.Exists(modFolder & "CUSTOM\textures\objects") Then Directory.CreateDirectory(modFolder & "CUSTOM\textures\objects")
        If Not Directory.Exists(modFolder & "CUSTOM\weapons-gfx") Then Directory.CreateDirectory(modFolder & "CUSTOM\weapons-gfx")
        If Not Directory.Exists(modFolder & "CUSTOM\sfx\modules") Then Directory.CreateDirectory(modFolder & "CUSTOM\sfx\modules")
        If Not Directory.Exists(modFolder & "CUSTOM\txt") Then Directory.CreateDirectory(modFolder & "CUSTOM\txt")
        If Not Directory.Exists(modFolder & "CUSTOM\interface-gfx\guns") Then Directory.CreateDirectory(modFolder & "CUSTOM\interface-gfx\guns")
        If Not Directory.Exists(modFolder & "CUSTOM\sparks-gfx\explosion") Then Directory.CreateDirectory(modFolder & "CUSTOM\sparks-gfx\explosion")
        If Not Directory.Exists(modFolder & "CUSTOM\sparks-gfx\flames") Then Directory.CreateDirectory(modFolder & "CUSTOM\sparks-gfx\flames")
    End Sub
    ''' <summary>
    ''' Repeats the folder prompt from Form1_Load, then rebuilds the folders and lists for the new
    ''' install. The new folder reaches the INI file only when an Apply routine later calls
    ''' SaveSettings.
    ''' </summary>
    Private Sub ButtonSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelect.Click 'Select the soldat folder from the Browse button


        Dim inputT As Single = 0
        MsgBox("Please Select your Soldat Folder in the following window", MsgBoxStyle.Information, "Please Select your Soldat Folder")

        Do While inputT = 0
            FolderBrowserDialog1.SelectedPath = SoldatFolder.Text
            FolderBrowserDialog1.ShowDialog()
            SoldatFolder.Text = FolderBrowserDialog1.SelectedPath & "\"
            If File.Exists(SoldatFolder.Text & "soldat.exe") Then
                inputT = 1
            Else
                MsgBox("Soldat.exe not found, please select soldat folder", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            End If
        Loop
        SolFolder = SoldatFolder.Text
        modFolder = SoldatFolder.Text & "mods\"
        PrepareGameFolder()
        ' Rescanning reselects the saved picks that the new mods folder still has. The resulting
        ' selection events redraw the previews and mark every group as changed.
        PopulateTheLists()


    End Sub
    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click 'Updates the lists
        ' Guards PopulateTheLists, whose GetDirectories call throws when modFolder is missing.
        If Directory.Exists(modFolder) Then
            PopulateTheLists()
        Else
            MsgBox("Mod folder not found, check Soldat folder", MsgBoxStyle.Exclamation, "Mod folder not found")
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds all five lists from scratch, each starting with Default at index 0 so there is
    ''' always something to select. A mod is added to one list for each kind of subfolder it has, so
    ''' it can appear in several lists.
    ''' </summary>
    Public Sub PopulateTheLists() 'This lists all the directories in the Mods folder check if they are mods to see what's in them.
        AlphaList.Items.Clear()
        BravoList.Items.Clear()
        TextureList.Items.Clear()
        WeaponList.Items.Clear()
        SoundList.Items.Clear()
        AlphaList.Items.Add("Default")
        BravoList.Items.Add("Default")
        TextureList.Items.Add("Default")
        WeaponList.Items.Add("Default")
        SoundList.Items.Add("Default")
        Dim d As String
        ' Throws when modFolder does not exist. Callers either check first or have just created it
        ' through PrepareGameFolder.
        Dim dirs As String() = System.IO.Directory.GetDirectories(modFolder)

        For Each d In dirs
            ' GetDirectories returns full paths, and Path.GetFileName leaves the folder name.
            ' CUSTOM is left out because it is the folder the picks are copied into.
            If Directory.Exists(modFolder & Path.GetFileName(d) & "\gostek-gfx\") Then 'it's a gosteks folder, add all of them except the custom folder
                If Path.GetFileName(d) <> "CUSTOM" Then
                    AlphaList.Items.Add(Path.GetFileName(d))
                    BravoList.Items.Add(Path.GetFileName(d))
                End If
            End If
            If Directory.Exists(modFolder & Path.GetFileName(d) & "\textures\") Then 'it's a textures folder, add all of them except the custom folder
                If Path.GetFileName(d) <> "CUSTOM" Then
                    TextureList.Items.Add(Path.GetFileName(d))
                End If
            End If
            If Directory.Exists(modFolder & Path.GetFileName(d) & "\weapons-gfx\") Then  'it's a weapons folder, add all of them except the custom folder
                If Path.GetFileName(d) <> "CUSTOM" Then
                    WeaponList.Items.Add(Path.GetFileName(d))
                End If
            End If
            If Directory.Exists(modFolder & Path.GetFileName(d) & "\sfx\") Then  'it's a sfx folder, add all of them except the custom folder
                If Path.GetFileName(d) <> "CUSTOM" Then
                    SoundList.Items.Add(Path.GetFileName(d))
                End If
            End If

        Next d
        Dim ini As New IniFile(My.Application.Info.DirectoryPath & "\loadersettings.ini") 'Get the last selections from the INI file

        ' A saved pick is restored only when that folder is still listed; otherwise "Default" is
        ' picked, so the Apply routines and the sound preview always have a name. Setting the
        ' selection fires the list's handler, which redraws and marks the group as changed.
        If BravoList.Items.Contains(ini.GetString("Settings", "Bravo", "Default")) Then 'Set the previous lists.
            BravoList.SelectedItem = ini.GetString("Settings", "Bravo", "Default")
        Else
            BravoList.SelectedIndex = 0
        End If

        If AlphaList.Items.Contains(ini.GetString("Settings", "Alpha", "Default")) Then
            AlphaList.SelectedItem = ini.GetString("Settings", "Alpha", "Default")
        Else
            AlphaList.SelectedIndex = 0
        End If

        If TextureList.Items.Contains(ini.GetString("Settings", "Textures", "Default")) Then
            TextureList.SelectedItem = ini.GetString("Settings", "Textures", "Default")
        Else
            TextureList.SelectedIndex = 0
        End If

        If WeaponList.Items.Contains(ini.GetString("Settings", "Weapons", "Default")) Then
            WeaponList.SelectedItem = ini.GetString("Settings", "Weapons", "Default")
        Else
            WeaponList.SelectedIndex = 0
        End If

        If SoundList.Items.Contains(ini.GetString("Settings", "Sounds", "Default")) Then
            SoundList.SelectedItem = ini.GetString("Settings", "Sounds", "Default")
        Else
            SoundList.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Zeros mean no tint for pants and skin; the uniform colour comes from the team name inside
    ''' UpdatePicture.
    ''' </summary>
    Private Sub alphalist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphaList.SelectedIndexChanged
        UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
        changed(3) = "Gosteks"
    End Sub

    ''' <summary>
    ''' Random.Next excludes its upper bound, so 1 is added to make High inclusive.
    ''' GetRandomNumber(0, 3) returns 0, 1, 2 or 3.
    ''' </summary>
    Public Function GetRandomNumber(Optional ByVal Low As Integer = 0, Optional ByVal High As Integer = 255) As Integer
        Return objRandom.Next(Low, High + 1)
    End Function
    ''' <summary>
    ''' Places the torso (row 10) 8 pixels left and 17 up from the centre of PictureBox2, and every
    ''' other part at a fixed offset from it times scale. For example, a 100 by 120 box puts the
    ''' torso at 42, 43; with scale 2, row 11 goes 2 right and 10 up to 44, 33. Both previews use
    ''' these positions, all taken from PictureBox2's size.
    ''' </summary>
    Public Sub GetPositions(ByVal scale As Single) 'Calculate the positions of the pics for the gostek preview.
        pics(10, 1) = CStr(PictureBox2.Width / 2 - 8)
        pics(10, 2) = CStr(PictureBox2.Height / 2 - 17)
        pics(0, 1) = CStr(CDbl(pics(10, 1)) + 2 * scale)
        pics(0, 2) = pics(10, 2)
        pics(1, 1) = CStr(CDbl(pics(10, 1)) + 2 * scale)
        pics(1, 2) = CStr(CDbl(pics(10, 2)) + 1.5 * scale)
        pics(2, 1) = CStr(CDbl(pics(10, 1)) + 5 * scale)
        pics(2, 2) = CStr(CDbl(pics(10, 2)) + 2 * scale)
        pics(3, 1) = CStr(CDbl(pics(10, 1)) + 1.5 * scale)
        pics(3, 2) = CStr(CDbl(pics(10, 2)) + 14.5 * scale)
        pics(4, 1) = CStr(CDbl(pics(10, 1)) - 4.5 * scale)
        pics(4, 2) = CStr(CDbl(pics(10, 2)) + 13.5 * scale)
        pics(5, 1) = CStr(CDbl(pics(10, 1)) + 3 * scale)
        pics(5, 2) = CStr(CDbl(pics(10, 2)) + 12 * scale)
        pics(6, 1) = CStr(CDbl(pics(10, 1)) - 3 * scale)
        pics(6, 2) = CStr(CDbl(pics(10, 2)) + 11 * scale)
        pics(7, 1) = CStr(CDbl(pics(10, 1)) + 0.5 * scale)
        pics(7, 2) = CStr(CDbl(pics(10, 2)) + 5.5 * scale)
        pics(8, 1) = CStr(CDbl(pics(10, 1)) - 0.5 * scale)
        pics(8, 2) = CStr(CDbl(pics(10, 2)) + 5.5 * scale)
        pics(9, 1) = CStr(CDbl(pics(10, 1)) + 0.5 * scale)
        pics(9, 2) = CStr(CDbl(pics(10, 2)) + 5 * scale)
        pics(11, 1) = CStr(CDbl(pics(10, 1)) + 1 * scale)
        pics(11, 2) = CStr(CDbl(pics(10, 2)) - 5 * scale)
        pics(12, 1) = CStr(CDbl(pics(10, 1)) - 2.5 * scale)
        pics(12, 2) = CStr(CDbl(pics(10, 2)) - 0.5 * scale)
        pics(13, 1) = CStr(CDbl(pics(10, 1)) - 1.5 * scale)
        pics(13, 2) = CStr(CDbl(pics(10, 2)) + 1 * scale)
        pics(14, 1) = CStr(CDbl(pics(10, 1)) + 1.5 * scale)
        pics(14, 2) = CStr(CDbl(pics(10, 2)) + 2.5 * scale)
    End Sub
    ''' <summary>
    ''' Team picks the box to clear and draw: Alpha uses PictureBox1, Bravo uses PictureBox2, and
    ''' Custom uses both with the same colours. After the shirt values the parameters interleave
    ''' pants and skin (pantsR, skinR, pantsG, skinG, pantsB, skinB), so callers must pass them in
    ''' that order. Each value is an amount from 0 to 255 that DrawTransparent subtracts from the
    ''' picture's channels.
    ''' </summary>
    Public Sub UpdatePicture(ByVal Team As String, ByVal shirtR As Integer, ByVal shirtG As Integer, ByVal shirtB As Integer, ByVal pantsR As Integer, ByVal skinR As Integer, ByVal pantsG As Integer, ByVal skinG As Integer, ByVal pantsB As Integer, ByVal skinB As Integer) 'Update the preview pictures based on the passed data
        Dim cg, cb, cr As Integer
        If Directory.Exists(modFolder) Then  'Does the mod folder exist
            If Team = "Alpha" Then 'is it an ALPHA team update
                ' Refresh repaints the box at once and wipes what CreateGraphics drew before, so
                ' the new parts are not drawn over old ones.
                PictureBox1.Refresh() 'clear the box so we dont draw a stack of pics
            ElseIf Team = "Bravo" Then 'it is a bravo team update
                PictureBox2.Refresh() 'clear the box so we dont draw a stack of pics
            ElseIf Team = "Custom" Then 'both boxes need updating
                PictureBox1.Refresh() 'clear the box so we dont draw a stack of pics
                PictureBox2.Refresh() 'clear the box so we dont draw a stack of pics
            End If
            ' When checked, the passed colours are replaced. Each call draws its own random set,
            ' so the Alpha and Bravo previews get different colours.
            If CheckBox1.Checked Then 'Use random pants, shirt and skin color.
                pantsR = GetRandomNumber(0, 255)
                skinR = GetRandomNumber(0, 255)
                pantsG = GetRandomNumber(0, 255)
                skinG = GetRandomNumber(0, 255)
                pantsB = GetRandomNumber(0, 255)
                skinB = GetRandomNumber(0, 255)
                shirtR = GetRandomNumber(0, 255)
                shirtG = GetRandomNumber(0, 255)
                shirtB = GetRandomNumber(0, 255)
            End If
            Dim i As Integer
            ' Every body part is drawn at double size. This sends every part through the rotation
            ' path in DrawTransparent, even those with angle 0.
            Dim scale As Single = 2

            GetPositions(scale) 'calculate the positions of the body parts.


            For i = 0 To 14 'iterate through the pics array and draw each pic
                ' DrawTransparent inverts, adds the tint and inverts again, so the tint is
                ' subtracted from each channel. Bravo's 255,255,0 turns a white uniform pixel
                ' blue, and Alpha's 0,255,255 turns it red. For Custom, 255 minus the shirt colour
                ' is subtracted, so white becomes exactly the shirt colour: a shirt red of 200
                ' leaves 255 - 55 = 200.
                If pics(i, 4) = "uniform" Then 'This pic is the uniform 
                    If Team = "Bravo" Then
                        cr = 255
                        cg = 255
                        cb = 0
                    ElseIf Team = "Alpha" Then
                        cr = 0
                        cg = 255
                        cb = 255
                    ElseIf Team = "Custom" Then
                        cr = 255 - shirtR
                        cg = 255 - shirtG
                        cb = 255 - shirtB
                    End If
                ElseIf pics(i, 4) = "pants" Then 'This pic is the pants
                    cr = pantsR
                    cg = pantsG
                    cb = pantsB
                ElseIf pics(i, 4) = "skin" Then 'this pic is the skin
                    cr = skinR
                    cg = skinG
                    cb = skinB
                Else 'this pic refuses to fit in the previous catagoies so colour it black
                    ' A tint of 0,0,0 subtracts nothing, so parts with no group keep the colours
                    ' from their file.
                    cr = 0
                    cg = 0
                    cb = 0
                End If
                If Team = "Bravo" Then 'This is a bravo update so draw the Bravo picture
                    ' SelectedItem is joined into the path as text. With Default picked, this file
                    ' exists only if a mods folder is literally named Default, so otherwise the
                    ' game's own file is drawn.
                    If File.Exists(modFolder & BravoList.SelectedItem & pics(i, 0)) Then 'Does the bravo item selected contain the pic, select that pic
                        DrawTransparent(modFolder & BravoList.SelectedItem & pics(i, 0), Me.PictureBox2, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale)
                    Else
                        DrawTransparent(SolFolder & pics(i, 0), Me.PictureBox2, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale) 'the bravo item does not have the pic, draw the default
                    End If
                ElseIf Team = "Alpha" Then 'This is an alpha update, draw the Alpha picture
                    If File.Exists(modFolder & AlphaList.SelectedItem & pics(i, 0)) Then 'Does the alpha item selected contain the pic, select that pic
                        DrawTransparent(modFolder & AlphaList.SelectedItem & pics(i, 0), Me.PictureBox1, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale)
                    Else
                        DrawTransparent(SolFolder & pics(i, 0), Me.PictureBox1, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale) 'the alpha item does not have the pic, draw the default
                    End If
                ElseIf Team = "Custom" Then 'Both boxes need updating
                    ' Custom uses the Alpha pick for PictureBox1 and the Bravo pick for
                    ' PictureBox2, with the same tint in both.
                    If File.Exists(modFolder & AlphaList.SelectedItem & pics(i, 0)) Then
                        DrawTransparent(modFolder & AlphaList.SelectedItem & pics(i, 0), Me.PictureBox1, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale)
                    Else
                        DrawTransparent(SolFolder & pics(i, 0), Me.PictureBox1, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale) 'the alpha item does not have the pic, draw the default
                    End If
                    If File.Exists(modFolder & BravoList.SelectedItem & pics(i, 0)) Then
                        DrawTransparent(modFolder & BravoList.SelectedItem & pics(i, 0), Me.PictureBox2, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale)
                    Else
                        DrawTransparent(SolFolder & pics(i, 0), Me.PictureBox2, Val(pics(i, 1)), Val(pics(i, 2)), Val(pics(i, 3)), cr, cg, cb, scale) 'the bravo item does not have the pic, draw the default
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the Alpha handler for PictureBox2. Both teams share slot 3, since ApplyGosteks
    ''' copies them together.
    ''' </summary>
    Private Sub bravolist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BravoList.SelectedIndexChanged
        UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
        changed(3) = "Gosteks"
    End Sub
    ''' <summary>
    ''' Maps each colour channel c to 1 - c and keeps alpha; the matrix's fifth row adds the 1 to
    ''' red, green and blue. The result of draw_adjusted_image is returned, and callers ignore it.
    ''' </summary>
    Function negative(ByVal img As Image) As Boolean 'Function to invert the image
        'Create the inverse color matrix.
        Dim cm As Imaging.ColorMatrix = New Imaging.ColorMatrix( _
            New Single()() _
            { _
                New Single() {-1, 0, 0, 0, 0}, _
                New Single() {0, -1, 0, 0, 0}, _
                New Single() {0, 0, -1, 0, 0}, _
                New Single() {0, 0, 0, 1, 0}, _
                New Single() {1, 1, 1, 0, 1} _
            })

        ' Draw the result onto the output bitmap.
        Return draw_adjusted_image(img, cm)
    End Function

    ''' <summary>
    ''' Adds red, green, blue and alpha, scaled from 0-255 to 0-1, to the matching channels through
    ''' the matrix's last row; the rest is the identity. Between two negative calls this becomes a
    ''' subtraction, 1 - ((1 - c) + t) = c - t, clipped at 0 because each step is written back into
    ''' the bitmap.
    ''' </summary>
    Function translate(ByVal img As Image, _
          ByVal red As Single, ByVal green As Single, _
          ByVal blue As Single, Optional ByVal alpha As Single = 0) As Boolean 'Change the colours in the images
        ' Convert to the range 0 to 1.
        red = red / 255
        green = green / 255
        blue = blue / 255
        alpha = alpha / 255

    Dim cm As New Imaging.ColorMatrix( _
    New Single()() _
    { _
        New Single() {1, 0, 0, 0, 0},
        New Single() {0, 1, 0, 0, 0},
        New Single() {0, 0, 1, 0, 0},
        New Single() {0, 0, 0, 1, 0},
        New Single() {red, green, blue, alpha, 1}
    })

    ' Draw the result onto the output bitmap.
    Return draw_adjusted_image(img, cm)
    End Function

    ''' <summary>
    ''' Redraws img onto itself through the colour matrix. The pixels are first copied into bm_src
    ''' because the same bitmap is both source and target. Any exception, such as Graphics.FromImage
    ''' refusing an indexed-colour image, makes it return False instead of reaching the caller.
    ''' </summary>
    Private Function draw_adjusted_image(ByVal img As Image, _
        ByVal cm As Imaging.ColorMatrix) As Boolean
        Try
            Dim bm_src As New Bitmap(img)
            Dim gr_dest As Graphics
            Dim attributes As New Imaging.ImageAttributes()
            ' The whole image is drawn back over itself at the same size, so nothing moves.
            Dim bounds As New Rectangle(0, 0, img.Width, img.Height)

            ' Create a bitmap on which to draw the result.
            gr_dest = Graphics.FromImage(img)

            ' Apply the color transformation and draw the image.
            attributes.SetColorMatrix(cm)
            gr_dest.DrawImage(bm_src, bounds, 0, 0, _
                img.Width, img.Height, GraphicsUnit.Pixel, attributes)

            ' Tidy up.
            gr_dest.Dispose()
            bm_src.Dispose()
            attributes.Dispose()
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes only the files directly inside fold and leaves subfolders, so the Apply routines
    ''' clear each subfolder with its own call. Directory.GetFiles throws when fold does not exist,
    ''' which is why PrepareGameFolder creates the CUSTOM tree first.
    ''' </summary>
    Private Sub ClearFolder(ByVal fold As String) 'deletes the files in the directory 
        Dim d As String
        Dim files As String() = System.IO.Directory.GetFiles(fold)
        For Each d In files
            File.Delete(d)
        Next d

    End Sub
    ''' <summary>
    ''' Writes the folder and the current pick of each list. CStr of a missing selection gives an
    ''' empty string, and PopulateTheLists then falls back to Default because no list item matches.
    ''' </summary>
    Private Sub SaveSettings() 'Saves all of the settings to an INI file
        Dim ini As New IniFile(My.Application.Info.DirectoryPath & "\loadersettings.ini")
        ini.WriteString("Settings", "Soldat Folder", SoldatFolder.Text)
        ini.WriteString("Settings", "Textures", CStr(TextureList.SelectedItem))
        ini.WriteString("Settings", "Alpha", CStr(AlphaList.SelectedItem))
        ini.WriteString("Settings", "Bravo", CStr(BravoList.SelectedItem))
        ini.WriteString("Settings", "Weapons", CStr(WeaponList.SelectedItem))
        ini.WriteString("Settings", "Sounds", CStr(SoundList.SelectedItem))

    End Sub
    ''' <summary>
    ''' Loads ForeG, makes lime pixels transparent, subtracts the tint cR, cG, cB from every
    ''' channel, and draws it on BackG with its top-left corner at X, Y. When R is above 0 or
    ''' scale_factor is above 1, the picture is first scaled and then rotated by R degrees into a
    ''' bitmap just large enough to hold it. Drawing goes through CreateGraphics, so the result
    ''' lasts only until the control next repaints.
    ''' </summary>
    Private Sub DrawTransparent(ByVal ForeG As String, ByVal BackG As PictureBox, ByVal X As Integer, ByVal Y As Integer, ByVal R As Integer, ByVal cR As Integer, ByVal cG As Integer, ByVal cB As Integer, ByVal scale_factor As Single) 'This routine draws the bodyparts rotated and with optional colors. If coloured pants,shirt and skin color then draws the pant and shirt colour and pants, shirt and skin colour if pictures were coloured
        ' The Bitmap reads from an in-memory copy of the file, so the file itself is not held open
        ' while drawing.
        Dim B As New Bitmap(New MemoryStream(File.ReadAllBytes(ForeG)))
        ' A 1 by 1 picture is skipped and nothing is drawn; any picture wider or taller than one
        ' pixel is drawn.
        If B.Height > 1 Or B.Width > 1 Then
            ' Done before the tint so the lime background becomes transparent; the colour matrices
            ' keep alpha, so it stays transparent.
            B.MakeTransparent(Color.Lime)
            negative(B)
            translate(B, cR, cG, cB, 0)
            negative(B)
            ' Weapons pass R 0 and scale 1 and take the plain path below; body parts pass scale 2
            ' and always come here.
            If R > 0 Or scale_factor > 1 Then
                ' For example, a 10 by 6 picture at scale 2 gives a 20 by 12 bitmap; CInt rounds
                ' when the product is not whole.
                Dim bm_from As New Bitmap(CInt(B.Width * scale_factor), CInt(B.Height * scale_factor))
                Dim gr_from As Graphics = Graphics.FromImage(bm_from)
                gr_from.DrawImage(B, 0, 0, bm_from.Width + 1, bm_from.Height + 1)

                Dim w As Single = bm_from.Width

                Dim h As Single = bm_from.Height

                Dim corners(3) As Point
                ' The four corners of the scaled picture, in the order upper-left, upper-right,
                ' lower-left, lower-right.
                corners(0) = New Point(0, 0)
                corners(1) = New Point(CInt(w), 0)
                corners(2) = New Point(0, CInt(h))
                corners(3) = New Point(CInt(w), CInt(h))

                Dim half_w As Single = w / 2
                Dim half_h As Single = h / 2


                '## translate so origin is at center of image
                Dim j As Long
                For j = 0 To 3
                    ' Point holds integers, so subtracting a half that ends in .5 rounds the
                    ' corner to a whole pixel.
                    corners(j).X -= half_w
                    corners(j).Y -= half_h
                Next


                '## rotate by R degrees
                Dim radians As Single = R * Math.PI / 180.0
                Dim sin_theta As Single = System.Math.Sin(radians)
                Dim cos_theta As Single = System.Math.Cos(radians)
                Dim old_x As Single
                Dim old_y As Single
                For j = 0 To 3
                    old_x = corners(j).X
                    old_y = corners(j).Y
                    corners(j).X = CInt(old_x * cos_theta + old_y * sin_theta)
                    corners(j).Y = CInt(-old_x * sin_theta + old_y * cos_theta)
                Next
                ' The minimum coordinates give both the shift to non-negative coordinates and the
                ' size of the target bitmap; in the case above, min_X is -5 and min_Y is -10.
                Dim min_X As Single = corners(0).X
                Dim min_Y As Single = corners(0).Y
                For j = 1 To 3
                    If min_X > corners(j).X Then min_X = corners(j).X
                    If min_Y > corners(j).Y Then min_Y = corners(j).Y
                Next
                '## translate so X >= 0 and Y >= 0 for all corners
                For j = 0 To 3
                    corners(j).X -= min_X
                    corners(j).Y -= min_Y
                Next


                '######################rotozoom
                Dim bm_to As New Bitmap(CInt(-2 * min_X), CInt(-2 * min_Y))
                Dim gr_to As Graphics = Graphics.FromImage(bm_to)

                ' DrawImage with a Point array takes exactly three points, the targets of the
                ' upper-left, upper-right and lower-left corners, and works out the fourth. In the
                ' example they are (0,20), (0,0) and (10,20).
                ReDim Preserve corners(2)

                '## draw it


                'This is where to change your draw line to the ROTATED SIZE
                gr_to.DrawImage(bm_from, corners)

                Dim fm As Graphics
                fm = BackG.CreateGraphics
                ' X and Y place the top-left of the rotated bounding box, not the centre of the
                ' part, so the offsets in GetPositions are measured to that corner.
                fm.DrawImage(bm_to, X, Y)
                fm.Dispose()
                gr_to.Dispose()
                bm_to.Dispose()
                gr_from.Dispose()
                bm_from.Dispose()
            Else 'no rotation needed, draw it normally
                Dim fm As Graphics
                fm = BackG.CreateGraphics
                ' Pictures that are neither scaled nor rotated are drawn at their own size; only
                ' the weapons preview reaches this path.
                fm.DrawImage(B, X, Y)
                fm.Dispose()
            End If
        End If
        B.Dispose()
    End Sub

    ''' <summary>
    ''' Top-level texture files of a picked mod go into the game's own textures folder, while edges
    ''' and objects go into CUSTOM. Picking Default restores the game's textures folder from the
    ''' BACKUP copy made by PrepareGameFolder.
    ''' </summary>
    Private Sub ApplyTextures() 'Clears the textures directory in the CUSTOM folder and copies the selected Textures into it.
        ClearFolder(modFolder & "CUSTOM\textures\edges\")
        ClearFolder(modFolder & "CUSTOM\textures\objects\")
        ClearFolder(modFolder & "CUSTOM\textures\")
        If Not TextureList.SelectedItem = "Default" Then
            ' Copies with overWrite True, so files of the same name are replaced. Only files lying
            ' directly in the mod's textures folder are copied, because fRecursive is False.
            RecursiveCopyFiles(modFolder & TextureList.SelectedItem & "\textures\", SolFolder & "\textures\", False, True)
            If Directory.Exists(modFolder & TextureList.SelectedItem & "\textures\edges") Then
                RecursiveCopyFiles(modFolder & TextureList.SelectedItem & "\textures\edges", modFolder & "CUSTOM\textures\edges", False, True)
            End If
            If Directory.Exists(modFolder & TextureList.SelectedItem & "\textures\objects") Then
                RecursiveCopyFiles(modFolder & TextureList.SelectedItem & "\textures\objects", modFolder & "CUSTOM\textures\objects", False, True)
            End If
        Else 'Copy the original textures from the backup folder
            RecursiveCopyFiles(SolFolder & "\textures\BACKUP\", SolFolder & "\textures\", False, True)
        End If
        ' Clearing slot 1 stops Play from asking about textures; SaveSettings then records the
        ' pick.
        changed(1) = ""
        SaveSettings()
    End Sub
    Private Sub ApplySounds() 'clears the sfx files in the custom mod and copies in the selected sounds
        ClearFolder(modFolder & "CUSTOM\sfx\")
        ClearFolder(modFolder & "CUSTOM\sfx\modules")
        ' With Default picked, nothing is copied and the CUSTOM sfx folders stay empty after the
        ' clear.
        If Not SoundList.SelectedItem = "Default" Then
            ' Only mods with an sfx folder enter SoundList, so this copy has a source. The modules
            ' folder is optional and is checked first.
            RecursiveCopyFiles(modFolder & SoundList.SelectedItem & "\sfx\", modFolder & "CUSTOM\sfx\", False, True)
            If Directory.Exists(modFolder & SoundList.SelectedItem & "\sfx\modules") Then
                RecursiveCopyFiles(modFolder & SoundList.SelectedItem & "\sfx\modules", modFolder & "CUSTOM\sfx\modules", False, True)
            End If

        End If
        SaveSettings()
        changed(2) = ""
    End Sub
    Private Sub ApplyWeapons() 'clears the Weapon and weapon texts and sounds from the custom folder and adds the selected ones
        ClearFolder(modFolder & "CUSTOM\weapons-gfx\")
        ClearFolder(modFolder & "CUSTOM\txt\")
        ClearFolder(modFolder & "CUSTOM\sparks-gfx\explosion")
        ClearFolder(modFolder & "CUSTOM\sparks-gfx\flames")
        ClearFolder(modFolder & "CUSTOM\sparks-gfx\")
        ClearFolder(modFolder & "CUSTOM\interface-gfx\guns")
        ClearFolder(modFolder & "CUSTOM\interface-gfx\")
        ' ClearFolder on the folders below CUSTOM never reaches files in CUSTOM itself, so the
        ' previous weapons.ini is removed here.
        If File.Exists(modFolder & "CUSTOM\weapons.ini") Then
            File.Delete(modFolder & "CUSTOM\weapons.ini")
        End If

        If Not WeaponList.SelectedItem = "Default" Then
            ' WeaponList holds only mods with weapons-gfx, so this copy needs no check. The
            ' sparks, interface and txt folders and weapons.ini are optional and are copied only
            ' when present.
            RecursiveCopyFiles(modFolder & WeaponList.SelectedItem & "\weapons-gfx\", modFolder & "CUSTOM\weapons-gfx\", False, True)
            If Directory.Exists(modFolder & WeaponList.SelectedItem & "\sparks-gfx\") Then
                RecursiveCopyFiles(modFolder & WeaponList.SelectedItem & "\sparks-gfx\", modFolder & "CUSTOM\sparks-gfx\", False, True)
            End If
            If Directory.Exists(modFolder & WeaponList.SelectedItem & "\sparks-gfx\explosion") Then
                RecursiveCopyFiles(modFolder & WeaponList.SelectedItem & "\sparks-gfx\explosion", modFolder & "CUSTOM\sparks-gfx\explosion", False, True)
            End If
            If Directory.Exists(modFolder & WeaponList.SelectedItem & "\sparks-gfx\flames") Then
                RecursiveCopyFiles(modFolder & WeaponList.SelectedItem & "\sparks-gfx\flames", modFolder & "CUSTOM\sparks-gfx\flames", False, True)
            End If
            If Directory.Exists(modFolder & WeaponList.SelectedItem & "\interface-gfx\guns") Then
                RecursiveCopyFiles(modFolder & WeaponList.SelectedItem & "\interface-gfx\guns", modFolder & "CUSTOM\interface-gfx\guns", False, True)
            End If
            ' As fRecursive is False, each call copies only the files at its own level, so copying
            ' interface-gfx after its guns subfolder does not repeat any file.
            If Directory.Exists(modFolder & WeaponList.SelectedItem & "\interface-gfx") Then
                RecursiveCopyFiles(modFolder & WeaponList.SelectedItem & "\interface-gfx", modFolder & "CUSTOM\interface-gfx", False, True)
            End If
            If Directory.Exists(modFolder & WeaponList.SelectedItem & "\txt") Then
                RecursiveCopyFiles(modFolder & WeaponList.SelectedItem & "\txt", modFolder & "CUSTOM\txt", False, True)
            End If
            If File.Exists(modFolder & WeaponList.SelectedItem & "\weapons.ini") Then
                ' True replaces any existing weapons.ini. UpdatePictureWeapons shows WMlabel for
                ' mods that carry this file.
                File.Copy(modFolder & WeaponList.SelectedItem & "\weapons.ini", modFolder & "CUSTOM\weapons.ini", True)
            End If

        End If
        changed(0) = ""
        SaveSettings()
    End Sub
    ''' <summary>
    ''' Alpha's files go straight into CUSTOM\gostek-gfx and Bravo's into its Team2 subfolder, each
    ''' with a ranny subfolder. A team left on Default gets no files there.
    ''' </summary>
    Private Sub ApplyGosteks() 'Copies all of the gosteks into the CUSTOM folder
        ClearFolder(modFolder & "CUSTOM\gostek-gfx\Team2\ranny")
        ' Clearing deletes files only, so clearing Team2 after Team2\ranny keeps the subfolder the
        ' next copy needs.
        ClearFolder(modFolder & "CUSTOM\gostek-gfx\Team2")
        ClearFolder(modFolder & "CUSTOM\gostek-gfx\ranny")
        ClearFolder(modFolder & "CUSTOM\gostek-gfx\")
        If Not AlphaList.SelectedItem = "Default" Then
            RecursiveCopyFiles(modFolder & AlphaList.SelectedItem & "\gostek-gfx\", modFolder & "CUSTOM\gostek-gfx\", False, True)
            If Directory.Exists(modFolder & AlphaList.SelectedItem & "\gostek-gfx\ranny") Then
                RecursiveCopyFiles(modFolder & AlphaList.SelectedItem & "\gostek-gfx\ranny", modFolder & "CUSTOM\gostek-gfx\ranny", False, True)
            End If
        End If
        If Not BravoList.SelectedItem = "Default" Then
            RecursiveCopyFiles(modFolder & BravoList.SelectedItem & "\gostek-gfx\", modFolder & "CUSTOM\gostek-gfx\Team2", False, True)
            If Directory.Exists(modFolder & BravoList.SelectedItem & "\gostek-gfx\ranny") Then
                RecursiveCopyFiles(modFolder & BravoList.SelectedItem & "\gostek-gfx\ranny", modFolder & "CUSTOM\gostek-gfx\Team2\ranny", False, True)
            End If

        End If
        changed(3) = ""
        SaveSettings()
    End Sub
    ''' <summary>
    ''' Runs all four Apply routines in a fixed order with the form disabled. Each routine clears
    ''' its own slot and saves the settings. All three previews are drawn again afterwards, because
    ''' drawings made through CreateGraphics do not survive a repaint.
    ''' </summary>
    Private Sub Buttonapply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click 'Apply everything
        If Directory.Exists(modFolder) Then
            Dim msg As MsgBoxResult = MsgBox("Apply all settings?", MsgBoxStyle.YesNo, "Confirm change")
            If msg = MsgBoxResult.Yes Then
                Me.Enabled = False
                ApplyGosteks()
                ApplyTextures()
                ApplyWeapons()
                ApplySounds()
                MsgBox("The settings have heen applied", MsgBoxStyle.Information, "Done")
                Me.Enabled = True
                UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePictureWeapons()
                Dim i As Integer
                For i = 0 To 3
                    changed(i) = ""
                Next i
            End If
        Else
            MsgBox("Mod folder not found, check Soldat folder", MsgBoxStyle.Exclamation, "Mod folder not found")
        End If
    End Sub
    ''' <summary>
    ''' Copies the files of sourceDir into destDir; when fRecursive is True, it first recreates and
    ''' copies each subfolder the same way. Every call in this form passes fRecursive False, so only
    ''' one level is copied. destDir must already exist, which the CUSTOM copies get from
    ''' PrepareGameFolder.
    ''' </summary>
    Private Sub RecursiveCopyFiles( _
         ByVal sourceDir As String, _
         ByVal destDir As String, _
         ByVal fRecursive As Boolean, _
          ByVal overWrite As Boolean) 'recursively copy the directory from one directory to another
        ' A trailing separator is added to both paths so names can be appended directly, since
        ' callers pass paths both with and without one.
        If sourceDir.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) = False Then
            sourceDir &= System.IO.Path.DirectorySeparatorChar
        End If

        If destDir.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) = False Then
            destDir &= System.IO.Path.DirectorySeparatorChar
        End If

        If fRecursive Then
            Dim arrFolders As String() = _
                Directory.GetDirectories(sourceDir)
            Dim intFolder As Integer
            For intFolder = 0 To arrFolders.GetUpperBound(0)
                ' The folder name is whatever follows the last separator; for example,
                ' ...\sfx\modules gives modules.
                Dim startIndex As Integer = _
                    arrFolders(intFolder).LastIndexOf(System.IO.Path.DirectorySeparatorChar)
                Dim fName As String = _
                    arrFolders(intFolder).Substring( _
                        startIndex + 1, _
                        arrFolders(intFolder).Length - _
                            (startIndex + 1))
                Directory.CreateDirectory(destDir & fName)
                'recursive copy
                RecursiveCopyFiles( _
                    arrFolders(intFolder), _
                    destDir & fName, _
                    fRecursive, _
                    overWrite)
            Next intFolder
        End If

        Dim arrFiles As String() _
            = Directory.GetFiles(sourceDir)
        Dim intFile As Integer
        For intFile = 0 To arrFiles.GetUpperBound(0)
            ' Same name extraction as for folders: ...\sfx\hit.wav gives hit.wav.
            Dim startIndex As Integer = _
                arrFiles(intFile).LastIndexOf(System.IO.Path.DirectorySeparatorChar)
            Dim fName As String = arrFiles(intFile). _
                Substring(startIndex + 1, _
                arrFiles(intFile).Length - _
                (startIndex + 1))
            Try
                'Fix to make function work even if source file is read only.

                If (File.GetAttributes(arrFiles(intFile)) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    ' Setting the attributes to 0 clears every attribute on the source file, not
                    ' only read-only, and it changes the source rather than the copy.
                    File.SetAttributes(arrFiles(intFile), CType(0, FileAttributes))
                End If
                ' The first copy never overwrites. When it throws, for example because the target
                ' exists, the file is copied again with overwrite if overWrite is True, and
                ' otherwise skipped without notice. An error in the second copy reaches the
                ' caller.
                File.Copy(arrFiles(intFile), destDir & fName, False)

            Catch ex As Exception
                If overWrite Then
                    File.Copy(arrFiles(intFile), destDir & fName, True)
                End If
            End Try


        Next intFile
    End Sub

    ''' <summary>
    ''' Asks about each pending group in slot order (Weapons, Textures, Sounds, Gosteks) and applies
    ''' those confirmed. Every slot is then cleared, so a declined group is not asked about again
    ''' until its list changes. soldat.exe is started with -mod CUSTOM, and this form does not wait
    ''' for it.
    ''' </summary>
    Private Sub ButtonPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlay.Click 'Check if anything has changed if so ask if you want to apply the change. Then run Soldat in mod custom
        Me.Enabled = False
        Dim l As Integer
        For l = 0 To 3
            If Not changed(l) = "" Then
                Dim msg As MsgBoxResult = MsgBox("Apply " & changed(l) & "?", MsgBoxStyle.YesNo, changed(l) & " Settings Changed")
                If msg = MsgBoxResult.Yes Then
                    Select Case changed(l)
                        Case "Weapons"
                            ApplyWeapons()
                        Case "Textures"
                            ApplyTextures()
                        Case "Sounds"
                            ApplySounds()
                        Case "Gosteks"
                            ApplyGosteks()
                    End Select
                End If

            End If
        Next l
        For l = 0 To 3
            changed(l) = ""
        Next l

        If File.Exists(SoldatFolder.Text & "\soldat.exe") Then
            ' The doubled quotes wrap the executable path in quotes so a folder with spaces still
            ' works; Shell returns once the process starts.
            Shell("""" & SoldatFolder.Text & "\soldat.exe"" -mod CUSTOM", AppWinStyle.NormalFocus)
            Me.Enabled = True

        Else
            MsgBox("Soldat.exe not found, check Soldat folder", MsgBoxStyle.Exclamation, "Soldat.exe not found")
            Me.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Runs whenever the text box loses focus. It adds the trailing backslash, checks for
    ''' soldat.exe, and reopens the folder dialog only when the file is missing. It then rebuilds
    ''' the folders and lists, which reselects the saved picks and marks every group changed.
    ''' </summary>
    Private Sub SoldatFolder_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoldatFolder.LostFocus
        If Not SoldatFolder.Text.EndsWith("\") Then SoldatFolder.Text = SoldatFolder.Text & "\"
        Dim inputT As Single = 0
        If File.Exists(SoldatFolder.Text & "soldat.exe") Then
            inputT = 1
        Else
            MsgBox("Soldat.exe not found, please select soldat folder", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")

        End If
        Do While inputT = 0
            FolderBrowserDialog1.SelectedPath = SoldatFolder.Text
            FolderBrowserDialog1.ShowDialog()
            SoldatFolder.Text = FolderBrowserDialog1.SelectedPath & "\"
            If File.Exists(SoldatFolder.Text & "soldat.exe") Then
                inputT = 1
            Else
                MsgBox("Soldat.exe not found, please select soldat folder", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            End If

        Loop
        SolFolder = SoldatFolder.Text
        modFolder = SoldatFolder.Text & "mods\"
        PrepareGameFolder()
        PopulateTheLists()

        SolFolder = SoldatFolder.Text
        modFolder = SoldatFolder.Text & "mods\"

    End Sub

    ''' <summary>
    ''' Same pattern as the other apply buttons: confirm, disable the form while copying, then
    ''' redraw all previews, because CreateGraphics drawings are lost on repaint.
    ''' </summary>
    Private Sub ButtonSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSounds.Click 'apply the sounds
        If Directory.Exists(modFolder) Then
            Dim msg As MsgBoxResult = MsgBox("Apply " & SoundList.SelectedItem & " sounds?", MsgBoxStyle.YesNo, "Confirm change")
            If msg = MsgBoxResult.Yes Then
                Me.Enabled = False
                ApplySounds()
                MsgBox("The sounds have heen applied", MsgBoxStyle.Information, "Done")
                Me.Enabled = True
                UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePictureWeapons()
            End If
        Else
            MsgBox("Mod folder not found, check Soldat folder", MsgBoxStyle.Exclamation, "Mod folder not found")
        End If

    End Sub

    ''' <summary>
    ''' Applies only the weapons group and does not ask about other pending groups; slot 0 is
    ''' cleared inside ApplyWeapons.
    ''' </summary>
    Private Sub ButtonWeapons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWeapons.Click 'Apply the weapons
        If Directory.Exists(modFolder) Then
            Dim msg As MsgBoxResult = MsgBox("Apply " & WeaponList.SelectedItem & " weapons?", MsgBoxStyle.YesNo, "Confirm change")
            If msg = MsgBoxResult.Yes Then
                Me.Enabled = False
                ApplyWeapons()
                MsgBox("The weapons have heen applied", MsgBoxStyle.Information, "Done")
                Me.Enabled = True
                UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePictureWeapons()


            End If
        Else
            MsgBox("Mod folder not found, check Soldat folder", MsgBoxStyle.Exclamation, "Mod folder not found")
        End If
    End Sub

    ''' <summary>
    ''' ApplyTextures writes into the game's textures folder as well as into CUSTOM, so this changes
    ''' the game's own files.
    ''' </summary>
    Private Sub ButtonTextures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTextures.Click 'Apply the textures
        If Directory.Exists(modFolder) Then
            Dim msg As MsgBoxResult = MsgBox("Apply " & TextureList.SelectedItem & " textures?", MsgBoxStyle.YesNo, "Confirm change")
            If msg = MsgBoxResult.Yes Then
                Me.Enabled = False
                ApplyTextures()
                MsgBox("The textures have heen applied", MsgBoxStyle.Information, "Done")
                Me.Enabled = True
                UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePictureWeapons()
            End If
        Else
            MsgBox("Mod folder not found, check Soldat folder", MsgBoxStyle.Exclamation, "Mod folder not found")
        End If
    End Sub
    ''' <summary>
    ''' Applies both teams at once, as ApplyGosteks copies the Alpha and Bravo picks together.
    ''' </summary>
    Private Sub ButtonApplyGosteks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApplyGosteks.Click 'apply the gosteks
        If Directory.Exists(modFolder) Then
            Dim msg As MsgBoxResult = MsgBox("Apply gosteks?", MsgBoxStyle.YesNo, "Confirm change")
            If msg = MsgBoxResult.Yes Then
                Me.Enabled = False
                ApplyGosteks()
                MsgBox("The gosteks have heen applied", MsgBoxStyle.Information, "Done")
                Me.Enabled = True
                UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                UpdatePictureWeapons()

            End If
        Else
            MsgBox("Mod folder not found, check Soldat folder", MsgBoxStyle.Exclamation, "Mod folder not found")
        End If
    End Sub

    ''' <summary>
    ''' Form2 is the project's default instance, and its PopulateTheList is called each time it is
    ''' shown.
    ''' </summary>
    Private Sub ButtonMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMod.Click 'select a mod to play
        Form2.Visible = True
        Form2.PopulateTheList()
    End Sub

    ''' <summary>
    ''' Anything drawn through CreateGraphics is lost when the form repaints, so this handler
    ''' redraws every preview. While FormProfile is open, the gosteks use its colour boxes. The
    ''' shirt colour is passed as is and UpdatePicture subtracts it from 255, while pants and skin
    ''' are passed already subtracted from 255. Either way, a white pixel ends up the exact box
    ''' colour.
    ''' </summary>
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If FormProfile.Visible Then
            UpdatePicture("Custom", FormProfile.BoxShirt.BackColor.R, FormProfile.BoxShirt.BackColor.G, FormProfile.BoxShirt.BackColor.B, 255 - FormProfile.BoxPants.BackColor.R, 255 - FormProfile.BoxSkin.BackColor.R, 255 - FormProfile.BoxPants.BackColor.G, 255 - FormProfile.BoxSkin.BackColor.G, 255 - FormProfile.BoxPants.BackColor.B, 255 - FormProfile.BoxSkin.BackColor.B)

        Else
            UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
            UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
        End If
        UpdatePictureWeapons()
    End Sub
    ''' <summary>
    ''' For each row it draws the picked mod's file when present and the game's own file otherwise.
    ''' It draws the icons for rows 0 to 13 first, then the weapon pictures for rows 0 to 15, 90
    ''' pixels to the right. Tint 0, angle 0 and scale 1 keep each picture's colours and size.
    ''' </summary>
    Public Sub UpdatePictureWeapons() 'updates the weapons preview
        If Directory.Exists(modFolder) Then
            PictureBox3.Refresh() 'clear the box so we dont draw a stack of pics
            Dim i As Integer
            For i = 0 To 13
                If File.Exists(modFolder & WeaponList.SelectedItem & weapon(i, 0)) Then 'draw the weapons icons first
                    DrawTransparent(modFolder & WeaponList.SelectedItem & weapon(i, 0), PictureBox3, Val(weapon(i, 2)), Val(weapon(i, 3)), 0, 0, 0, 0, 1)
                Else
                    DrawTransparent(SolFolder & weapon(i, 0), PictureBox3, Val(weapon(i, 2)), Val(weapon(i, 3)), 0, 0, 0, 0, 1) 'the item does not have the weapons icon, draw the default
                End If
            Next
            For i = 0 To 15
                If File.Exists(modFolder & WeaponList.SelectedItem & weapon(i, 1)) Then 'draw the weapons themselves offset by 90 pixels
                    DrawTransparent(modFolder & WeaponList.SelectedItem & weapon(i, 1), PictureBox3, Val(weapon(i, 2)) + 90, Val(weapon(i, 3)), 0, 0, 0, 0, 1)
                Else
                    DrawTransparent(SolFolder & weapon(i, 1), PictureBox3, Val(weapon(i, 2)) + 90, Val(weapon(i, 3)), 0, 0, 0, 0, 1) 'the item does not have the weapons, draw the default
                End If

            Next
            ' WMlabel shows whether the picked mod has its own weapons.ini, which ApplyWeapons
            ' copies into CUSTOM.
            If File.Exists(modFolder & WeaponList.SelectedItem & "\weapons.ini") Then
                WMlabel.Visible = True
            Else
                WMlabel.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Redraws only the weapons preview; files are copied only when the group is applied.
    ''' </summary>
    Private Sub WeaponList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeaponList.SelectedIndexChanged
        UpdatePictureWeapons()
        changed(0) = "Weapons"
    End Sub

    ''' <summary>
    ''' While FormProfile is visible, Form1_Paint draws the custom colour preview instead of the
    ''' team colours.
    ''' </summary>
    Private Sub ButtonProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProfile.Click 'run the profile editor
        FormProfile.Visible = True
        FormProfile.PopulateTheList()
    End Sub

    Private Sub BtnPreviewSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviewSounds.Click 'Preview the sounds
        FormSounds.Visible = True
        FormSounds.PopulateTheList()
    End Sub

    Private Sub ButtonTaunts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTaunts.Click 'open the taunt editor
        FormTaunt.Show()
    End Sub

    ''' <summary>
    ''' Textures and sounds have no preview here, so their handlers only mark the group for
    ''' ButtonPlay_Click.
    ''' </summary>
    Private Sub TextureList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextureList.SelectedIndexChanged
        changed(1) = "Textures"
    End Sub

    Private Sub SoundList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundList.SelectedIndexChanged
        changed(2) = "Sounds"
    End Sub

    ''' <summary>
    ''' Index 0 is Default, so a random pick can choose the game's own files. All four groups are
    ''' applied and the game started without any prompt, and each Apply routine clears its own slot,
    ''' so no group is left pending.
    ''' </summary>
    Private Sub ButtonRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRandom.Click 'select random selections and run soldat
        ' Setting SelectedIndex fires the list handlers, which redraw previews and mark groups
        ' before the Apply calls below clear the marks.
        TextureList.SelectedIndex = GetRandomNumber(0, TextureList.Items.Count - 1)
        WeaponList.SelectedIndex = GetRandomNumber(0, WeaponList.Items.Count - 1)
        AlphaList.SelectedIndex = GetRandomNumber(0, AlphaList.Items.Count - 1)
        BravoList.SelectedIndex = GetRandomNumber(0, BravoList.Items.Count - 1)
        SoundList.SelectedIndex = GetRandomNumber(0, SoundList.Items.Count - 1)


        ApplyGosteks()
        ApplyTextures()
        ApplyWeapons()
        ApplySounds()

        If File.Exists(SoldatFolder.Text & "\soldat.exe") Then
            Shell("""" & SoldatFolder.Text & "\soldat.exe"" -mod CUSTOM", AppWinStyle.NormalFocus)
        Else
            MsgBox("Soldat.exe not found, check Soldat folder", MsgBoxStyle.Exclamation, "Soldat.exe not found")

        End If


    End Sub

    ''' <summary>
    ''' Redraws both team previews. When checked, UpdatePicture ignores the zeros passed here and
    ''' draws random colours; when unchecked, pants and skin return to their file colours.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged 'use a random pants and skin colour
        UpdatePicture("Alpha", 0, 0, 0, 0, 0, 0, 0, 0, 0)
        UpdatePicture("Bravo", 0, 0, 0, 0, 0, 0, 0, 0, 0)
    End Sub

End Class
