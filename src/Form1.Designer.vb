<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SoldatFolder = New System.Windows.Forms.TextBox()
        Me.ButtonSelect = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonPlay = New System.Windows.Forms.Button()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.AlphaList = New System.Windows.Forms.ListBox()
        Me.BravoList = New System.Windows.Forms.ListBox()
        Me.TextureList = New System.Windows.Forms.ListBox()
        Me.WeaponList = New System.Windows.Forms.ListBox()
        Me.SoundList = New System.Windows.Forms.ListBox()
        Me.ButtonTaunts = New System.Windows.Forms.Button()
        Me.ButtonTextures = New System.Windows.Forms.Button()
        Me.ButtonWeapons = New System.Windows.Forms.Button()
        Me.ButtonSounds = New System.Windows.Forms.Button()
        Me.ButtonApplyGosteks = New System.Windows.Forms.Button()
        Me.ButtonMod = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnPreviewSounds = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.WMlabel = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonProfile = New System.Windows.Forms.Button()
        Me.ButtonRandom = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SoldatFolder
        '
        Me.SoldatFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.SoldatFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SoldatFolder.ForeColor = System.Drawing.Color.White
        Me.SoldatFolder.Location = New System.Drawing.Point(7, 23)
        Me.SoldatFolder.Name = "SoldatFolder"
        Me.SoldatFolder.Size = New System.Drawing.Size(207, 20)
        Me.SoldatFolder.TabIndex = 0
        Me.SoldatFolder.Text = "c:\games\soldat\"
        '
        'ButtonSelect
        '
        Me.ButtonSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonSelect.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelect.ForeColor = System.Drawing.Color.White
        Me.ButtonSelect.Location = New System.Drawing.Point(224, 18)
        Me.ButtonSelect.Name = "ButtonSelect"
        Me.ButtonSelect.Size = New System.Drawing.Size(83, 27)
        Me.ButtonSelect.TabIndex = 2
        Me.ButtonSelect.Text = "Browse"
        Me.ButtonSelect.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(3, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Alpha Team"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(181, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Bravo Team"
        '
        'ButtonPlay
        '
        Me.ButtonPlay.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonPlay.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPlay.ForeColor = System.Drawing.Color.White
        Me.ButtonPlay.Location = New System.Drawing.Point(336, 290)
        Me.ButtonPlay.Name = "ButtonPlay"
        Me.ButtonPlay.Size = New System.Drawing.Size(229, 51)
        Me.ButtonPlay.TabIndex = 5
        Me.ButtonPlay.Text = "Play Custom Soldat!"
        Me.ButtonPlay.UseVisualStyleBackColor = False
        '
        'ButtonApply
        '
        Me.ButtonApply.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonApply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonApply.ForeColor = System.Drawing.Color.White
        Me.ButtonApply.Location = New System.Drawing.Point(251, 317)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(79, 24)
        Me.ButtonApply.TabIndex = 6
        Me.ButtonApply.Text = "APPLY ALL"
        Me.ButtonApply.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(122, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 42)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "VS"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonUpdate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdate.ForeColor = System.Drawing.Color.White
        Me.ButtonUpdate.Location = New System.Drawing.Point(104, 290)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(91, 24)
        Me.ButtonUpdate.TabIndex = 11
        Me.ButtonUpdate.Text = "Update Lists"
        Me.ButtonUpdate.UseVisualStyleBackColor = False
        '
        'AlphaList
        '
        Me.AlphaList.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.AlphaList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlphaList.ForeColor = System.Drawing.Color.White
        Me.AlphaList.FormattingEnabled = True
        Me.AlphaList.Location = New System.Drawing.Point(9, 123)
        Me.AlphaList.Name = "AlphaList"
        Me.AlphaList.Size = New System.Drawing.Size(142, 80)
        Me.AlphaList.TabIndex = 12
        '
        'BravoList
        '
        Me.BravoList.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.BravoList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BravoList.ForeColor = System.Drawing.Color.White
        Me.BravoList.FormattingEnabled = True
        Me.BravoList.Location = New System.Drawing.Point(158, 123)
        Me.BravoList.Name = "BravoList"
        Me.BravoList.Size = New System.Drawing.Size(149, 80)
        Me.BravoList.TabIndex = 13
        '
        'TextureList
        '
        Me.TextureList.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.TextureList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextureList.ForeColor = System.Drawing.Color.White
        Me.TextureList.FormattingEnabled = True
        Me.TextureList.Location = New System.Drawing.Point(6, 17)
        Me.TextureList.Name = "TextureList"
        Me.TextureList.Size = New System.Drawing.Size(143, 54)
        Me.TextureList.TabIndex = 18
        '
        'WeaponList
        '
        Me.WeaponList.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.WeaponList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WeaponList.ForeColor = System.Drawing.Color.White
        Me.WeaponList.FormattingEnabled = True
        Me.WeaponList.Location = New System.Drawing.Point(6, 17)
        Me.WeaponList.Name = "WeaponList"
        Me.WeaponList.Size = New System.Drawing.Size(143, 54)
        Me.WeaponList.TabIndex = 20
        '
        'SoundList
        '
        Me.SoundList.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.SoundList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SoundList.ForeColor = System.Drawing.Color.White
        Me.SoundList.FormattingEnabled = True
        Me.SoundList.Location = New System.Drawing.Point(6, 14)
        Me.SoundList.Name = "SoundList"
        Me.SoundList.Size = New System.Drawing.Size(143, 80)
        Me.SoundList.TabIndex = 22
        '
        'ButtonTaunts
        '
        Me.ButtonTaunts.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonTaunts.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonTaunts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTaunts.ForeColor = System.Drawing.Color.White
        Me.ButtonTaunts.Location = New System.Drawing.Point(68, 317)
        Me.ButtonTaunts.Name = "ButtonTaunts"
        Me.ButtonTaunts.Size = New System.Drawing.Size(57, 24)
        Me.ButtonTaunts.TabIndex = 24
        Me.ButtonTaunts.Text = "Taunts"
        Me.ButtonTaunts.UseVisualStyleBackColor = False
        '
        'ButtonTextures
        '
        Me.ButtonTextures.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonTextures.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonTextures.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTextures.ForeColor = System.Drawing.Color.White
        Me.ButtonTextures.Location = New System.Drawing.Point(155, 17)
        Me.ButtonTextures.Name = "ButtonTextures"
        Me.ButtonTextures.Size = New System.Drawing.Size(68, 54)
        Me.ButtonTextures.TabIndex = 25
        Me.ButtonTextures.Text = "Apply Textures"
        Me.ButtonTextures.UseVisualStyleBackColor = False
        '
        'ButtonWeapons
        '
        Me.ButtonWeapons.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonWeapons.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonWeapons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWeapons.ForeColor = System.Drawing.Color.White
        Me.ButtonWeapons.Location = New System.Drawing.Point(155, 19)
        Me.ButtonWeapons.Name = "ButtonWeapons"
        Me.ButtonWeapons.Size = New System.Drawing.Size(70, 52)
        Me.ButtonWeapons.TabIndex = 26
        Me.ButtonWeapons.Text = "Apply Weapons"
        Me.ButtonWeapons.UseVisualStyleBackColor = False
        '
        'ButtonSounds
        '
        Me.ButtonSounds.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonSounds.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonSounds.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSounds.ForeColor = System.Drawing.Color.White
        Me.ButtonSounds.Location = New System.Drawing.Point(155, 57)
        Me.ButtonSounds.Name = "ButtonSounds"
        Me.ButtonSounds.Size = New System.Drawing.Size(69, 37)
        Me.ButtonSounds.TabIndex = 27
        Me.ButtonSounds.Text = "Apply Sounds"
        Me.ButtonSounds.UseVisualStyleBackColor = False
        '
        'ButtonApplyGosteks
        '
        Me.ButtonApplyGosteks.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonApplyGosteks.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonApplyGosteks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonApplyGosteks.ForeColor = System.Drawing.Color.White
        Me.ButtonApplyGosteks.Location = New System.Drawing.Point(10, 290)
        Me.ButtonApplyGosteks.Name = "ButtonApplyGosteks"
        Me.ButtonApplyGosteks.Size = New System.Drawing.Size(88, 24)
        Me.ButtonApplyGosteks.TabIndex = 28
        Me.ButtonApplyGosteks.Text = "Apply Gosteks"
        Me.ButtonApplyGosteks.UseVisualStyleBackColor = False
        '
        'ButtonMod
        '
        Me.ButtonMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonMod.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonMod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMod.ForeColor = System.Drawing.Color.White
        Me.ButtonMod.Location = New System.Drawing.Point(201, 290)
        Me.ButtonMod.Name = "ButtonMod"
        Me.ButtonMod.Size = New System.Drawing.Size(129, 24)
        Me.ButtonMod.TabIndex = 29
        Me.ButtonMod.Text = "Select A Mod To Play"
        Me.ButtonMod.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonSelect)
        Me.GroupBox1.Controls.Add(Me.SoldatFolder)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(10, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(316, 58)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Your Soldat Folder"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonTextures)
        Me.GroupBox2.Controls.Add(Me.TextureList)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(336, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 80)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Textures"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonWeapons)
        Me.GroupBox3.Controls.Add(Me.WeaponList)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(334, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(230, 81)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Weapons"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnPreviewSounds)
        Me.GroupBox4.Controls.Add(Me.ButtonSounds)
        Me.GroupBox4.Controls.Add(Me.SoundList)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(334, 184)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(230, 100)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sounds"
        '
        'BtnPreviewSounds
        '
        Me.BtnPreviewSounds.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnPreviewSounds.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnPreviewSounds.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreviewSounds.ForeColor = System.Drawing.Color.White
        Me.BtnPreviewSounds.Location = New System.Drawing.Point(155, 14)
        Me.BtnPreviewSounds.Name = "BtnPreviewSounds"
        Me.BtnPreviewSounds.Size = New System.Drawing.Size(69, 37)
        Me.BtnPreviewSounds.TabIndex = 28
        Me.BtnPreviewSounds.Text = "Preview Sounds"
        Me.BtnPreviewSounds.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox1)
        Me.GroupBox5.Controls.Add(Me.PictureBox2)
        Me.GroupBox5.Controls.Add(Me.BravoList)
        Me.GroupBox5.Controls.Add(Me.AlphaList)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(10, 75)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(316, 209)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Gosteks"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(64, 106)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(182, 17)
        Me.CheckBox1.TabIndex = 15
        Me.CheckBox1.Text = "Use Random Skin/Pants Colours"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(224, 40)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 60)
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(39, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.WMlabel)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(571, 11)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(140, 329)
        Me.GroupBox6.TabIndex = 35
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Weapon Preview"
        '
        'WMlabel
        '
        Me.WMlabel.AutoSize = True
        Me.WMlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WMlabel.Location = New System.Drawing.Point(21, 315)
        Me.WMlabel.Name = "WMlabel"
        Me.WMlabel.Size = New System.Drawing.Size(99, 12)
        Me.WMlabel.TabIndex = 1
        Me.WMlabel.Text = "Contains Weapon Mod"
        Me.WMlabel.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Location = New System.Drawing.Point(0, 17)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(140, 311)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'ButtonProfile
        '
        Me.ButtonProfile.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonProfile.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonProfile.ForeColor = System.Drawing.Color.White
        Me.ButtonProfile.Location = New System.Drawing.Point(10, 317)
        Me.ButtonProfile.Name = "ButtonProfile"
        Me.ButtonProfile.Size = New System.Drawing.Size(54, 24)
        Me.ButtonProfile.TabIndex = 36
        Me.ButtonProfile.Text = "Profiles"
        Me.ButtonProfile.UseVisualStyleBackColor = False
        '
        'ButtonRandom
        '
        Me.ButtonRandom.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.ButtonRandom.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.ButtonRandom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRandom.ForeColor = System.Drawing.Color.White
        Me.ButtonRandom.Location = New System.Drawing.Point(129, 317)
        Me.ButtonRandom.Name = "ButtonRandom"
        Me.ButtonRandom.Size = New System.Drawing.Size(118, 24)
        Me.ButtonRandom.TabIndex = 37
        Me.ButtonRandom.Text = "Play Random"
        Me.ButtonRandom.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(718, 351)
        Me.Controls.Add(Me.ButtonRandom)
        Me.Controls.Add(Me.ButtonProfile)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonMod)
        Me.Controls.Add(Me.ButtonApplyGosteks)
        Me.Controls.Add(Me.ButtonTaunts)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonApply)
        Me.Controls.Add(Me.ButtonPlay)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(726, 381)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(726, 381)
        Me.Name = "Form1"
        Me.Text = "Soldat Mod Mixer v2.5 by Teldenix"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SoldatFolder As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSelect As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonPlay As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents AlphaList As System.Windows.Forms.ListBox
    Friend WithEvents BravoList As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextureList As System.Windows.Forms.ListBox
    Friend WithEvents WeaponList As System.Windows.Forms.ListBox
    Friend WithEvents SoundList As System.Windows.Forms.ListBox
    Friend WithEvents ButtonTaunts As System.Windows.Forms.Button
    Friend WithEvents ButtonTextures As System.Windows.Forms.Button
    Friend WithEvents ButtonWeapons As System.Windows.Forms.Button
    Friend WithEvents ButtonSounds As System.Windows.Forms.Button
    Friend WithEvents ButtonApplyGosteks As System.Windows.Forms.Button
    Friend WithEvents ButtonMod As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonProfile As System.Windows.Forms.Button
    Friend WithEvents BtnPreviewSounds As System.Windows.Forms.Button
    Friend WithEvents ButtonRandom As System.Windows.Forms.Button
    Friend WithEvents WMlabel As System.Windows.Forms.Label

End Class
