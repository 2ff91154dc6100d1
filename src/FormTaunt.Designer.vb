<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTaunt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTaunt))
        Me.BtnQ = New System.Windows.Forms.Button
        Me.BtnW = New System.Windows.Forms.Button
        Me.BtnE = New System.Windows.Forms.Button
        Me.BtnR = New System.Windows.Forms.Button
        Me.BtnT = New System.Windows.Forms.Button
        Me.BtnY = New System.Windows.Forms.Button
        Me.BtnU = New System.Windows.Forms.Button
        Me.BtnI = New System.Windows.Forms.Button
        Me.BtnO = New System.Windows.Forms.Button
        Me.BtnP = New System.Windows.Forms.Button
        Me.BtnL = New System.Windows.Forms.Button
        Me.BtnK = New System.Windows.Forms.Button
        Me.BtnJ = New System.Windows.Forms.Button
        Me.BtnH = New System.Windows.Forms.Button
        Me.BtnG = New System.Windows.Forms.Button
        Me.BtnF = New System.Windows.Forms.Button
        Me.BtnD = New System.Windows.Forms.Button
        Me.BtnS = New System.Windows.Forms.Button
        Me.BtnA = New System.Windows.Forms.Button
        Me.BtnM = New System.Windows.Forms.Button
        Me.BtnN = New System.Windows.Forms.Button
        Me.BtnB = New System.Windows.Forms.Button
        Me.BtnV = New System.Windows.Forms.Button
        Me.BtnC = New System.Windows.Forms.Button
        Me.BtnX = New System.Windows.Forms.Button
        Me.BtnZ = New System.Windows.Forms.Button
        Me.Btn0 = New System.Windows.Forms.Button
        Me.Btn9 = New System.Windows.Forms.Button
        Me.Btn8 = New System.Windows.Forms.Button
        Me.Btn7 = New System.Windows.Forms.Button
        Me.Btn6 = New System.Windows.Forms.Button
        Me.Btn5 = New System.Windows.Forms.Button
        Me.Btn4 = New System.Windows.Forms.Button
        Me.Btn3 = New System.Windows.Forms.Button
        Me.Btn2 = New System.Windows.Forms.Button
        Me.Btn1 = New System.Windows.Forms.Button
        Me.TxtTaunt = New System.Windows.Forms.TextBox
        Me.ProfileList = New System.Windows.Forms.ListBox
        Me.BtnLoad = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.LblTaunt = New System.Windows.Forms.Label
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'BtnQ
        '
        Me.BtnQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnQ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnQ.ForeColor = System.Drawing.Color.White
        Me.BtnQ.Location = New System.Drawing.Point(18, 129)
        Me.BtnQ.Name = "BtnQ"
        Me.BtnQ.Size = New System.Drawing.Size(32, 27)
        Me.BtnQ.TabIndex = 26
        Me.BtnQ.Text = "Q"
        Me.BtnQ.UseVisualStyleBackColor = False
        '
        'BtnW
        '
        Me.BtnW.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnW.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnW.ForeColor = System.Drawing.Color.White
        Me.BtnW.Location = New System.Drawing.Point(56, 129)
        Me.BtnW.Name = "BtnW"
        Me.BtnW.Size = New System.Drawing.Size(32, 27)
        Me.BtnW.TabIndex = 27
        Me.BtnW.Text = "W"
        Me.BtnW.UseVisualStyleBackColor = False
        '
        'BtnE
        '
        Me.BtnE.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnE.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnE.ForeColor = System.Drawing.Color.White
        Me.BtnE.Location = New System.Drawing.Point(94, 129)
        Me.BtnE.Name = "BtnE"
        Me.BtnE.Size = New System.Drawing.Size(32, 27)
        Me.BtnE.TabIndex = 28
        Me.BtnE.Text = "E"
        Me.BtnE.UseVisualStyleBackColor = False
        '
        'BtnR
        '
        Me.BtnR.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnR.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnR.ForeColor = System.Drawing.Color.White
        Me.BtnR.Location = New System.Drawing.Point(132, 129)
        Me.BtnR.Name = "BtnR"
        Me.BtnR.Size = New System.Drawing.Size(32, 27)
        Me.BtnR.TabIndex = 29
        Me.BtnR.Text = "R"
        Me.BtnR.UseVisualStyleBackColor = False
        '
        'BtnT
        '
        Me.BtnT.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnT.ForeColor = System.Drawing.Color.White
        Me.BtnT.Location = New System.Drawing.Point(170, 129)
        Me.BtnT.Name = "BtnT"
        Me.BtnT.Size = New System.Drawing.Size(32, 27)
        Me.BtnT.TabIndex = 30
        Me.BtnT.Text = "T"
        Me.BtnT.UseVisualStyleBackColor = False
        '
        'BtnY
        '
        Me.BtnY.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnY.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnY.ForeColor = System.Drawing.Color.White
        Me.BtnY.Location = New System.Drawing.Point(208, 129)
        Me.BtnY.Name = "BtnY"
        Me.BtnY.Size = New System.Drawing.Size(32, 27)
        Me.BtnY.TabIndex = 31
        Me.BtnY.Text = "Y"
        Me.BtnY.UseVisualStyleBackColor = False
        '
        'BtnU
        '
        Me.BtnU.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnU.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnU.ForeColor = System.Drawing.Color.White
        Me.BtnU.Location = New System.Drawing.Point(246, 129)
        Me.BtnU.Name = "BtnU"
        Me.BtnU.Size = New System.Drawing.Size(32, 27)
        Me.BtnU.TabIndex = 32
        Me.BtnU.Text = "U"
        Me.BtnU.UseVisualStyleBackColor = False
        '
        'BtnI
        '
        Me.BtnI.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnI.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnI.ForeColor = System.Drawing.Color.White
        Me.BtnI.Location = New System.Drawing.Point(284, 129)
        Me.BtnI.Name = "BtnI"
        Me.BtnI.Size = New System.Drawing.Size(32, 27)
        Me.BtnI.TabIndex = 33
        Me.BtnI.Text = "I"
        Me.BtnI.UseVisualStyleBackColor = False
        '
        'BtnO
        '
        Me.BtnO.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnO.ForeColor = System.Drawing.Color.White
        Me.BtnO.Location = New System.Drawing.Point(322, 129)
        Me.BtnO.Name = "BtnO"
        Me.BtnO.Size = New System.Drawing.Size(32, 27)
        Me.BtnO.TabIndex = 34
        Me.BtnO.Text = "O"
        Me.BtnO.UseVisualStyleBackColor = False
        '
        'BtnP
        '
        Me.BtnP.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnP.ForeColor = System.Drawing.Color.White
        Me.BtnP.Location = New System.Drawing.Point(360, 129)
        Me.BtnP.Name = "BtnP"
        Me.BtnP.Size = New System.Drawing.Size(32, 27)
        Me.BtnP.TabIndex = 35
        Me.BtnP.Text = "P"
        Me.BtnP.UseVisualStyleBackColor = False
        '
        'BtnL
        '
        Me.BtnL.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnL.ForeColor = System.Drawing.Color.White
        Me.BtnL.Location = New System.Drawing.Point(334, 162)
        Me.BtnL.Name = "BtnL"
        Me.BtnL.Size = New System.Drawing.Size(32, 27)
        Me.BtnL.TabIndex = 46
        Me.BtnL.Text = "L"
        Me.BtnL.UseVisualStyleBackColor = False
        '
        'BtnK
        '
        Me.BtnK.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnK.ForeColor = System.Drawing.Color.White
        Me.BtnK.Location = New System.Drawing.Point(296, 162)
        Me.BtnK.Name = "BtnK"
        Me.BtnK.Size = New System.Drawing.Size(32, 27)
        Me.BtnK.TabIndex = 45
        Me.BtnK.Text = "K"
        Me.BtnK.UseVisualStyleBackColor = False
        '
        'BtnJ
        '
        Me.BtnJ.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnJ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnJ.ForeColor = System.Drawing.Color.White
        Me.BtnJ.Location = New System.Drawing.Point(258, 162)
        Me.BtnJ.Name = "BtnJ"
        Me.BtnJ.Size = New System.Drawing.Size(32, 27)
        Me.BtnJ.TabIndex = 44
        Me.BtnJ.Text = "J"
        Me.BtnJ.UseVisualStyleBackColor = False
        '
        'BtnH
        '
        Me.BtnH.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnH.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnH.ForeColor = System.Drawing.Color.White
        Me.BtnH.Location = New System.Drawing.Point(220, 162)
        Me.BtnH.Name = "BtnH"
        Me.BtnH.Size = New System.Drawing.Size(32, 27)
        Me.BtnH.TabIndex = 43
        Me.BtnH.Text = "H"
        Me.BtnH.UseVisualStyleBackColor = False
        '
        'BtnG
        '
        Me.BtnG.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnG.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnG.ForeColor = System.Drawing.Color.White
        Me.BtnG.Location = New System.Drawing.Point(182, 162)
        Me.BtnG.Name = "BtnG"
        Me.BtnG.Size = New System.Drawing.Size(32, 27)
        Me.BtnG.TabIndex = 42
        Me.BtnG.Text = "G"
        Me.BtnG.UseVisualStyleBackColor = False
        '
        'BtnF
        '
        Me.BtnF.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnF.ForeColor = System.Drawing.Color.White
        Me.BtnF.Location = New System.Drawing.Point(144, 162)
        Me.BtnF.Name = "BtnF"
        Me.BtnF.Size = New System.Drawing.Size(32, 27)
        Me.BtnF.TabIndex = 41
        Me.BtnF.Text = "F"
        Me.BtnF.UseVisualStyleBackColor = False
        '
        'BtnD
        '
        Me.BtnD.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnD.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnD.ForeColor = System.Drawing.Color.White
        Me.BtnD.Location = New System.Drawing.Point(106, 162)
        Me.BtnD.Name = "BtnD"
        Me.BtnD.Size = New System.Drawing.Size(32, 27)
        Me.BtnD.TabIndex = 40
        Me.BtnD.Text = "D"
        Me.BtnD.UseVisualStyleBackColor = False
        '
        'BtnS
        '
        Me.BtnS.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnS.ForeColor = System.Drawing.Color.White
        Me.BtnS.Location = New System.Drawing.Point(68, 162)
        Me.BtnS.Name = "BtnS"
        Me.BtnS.Size = New System.Drawing.Size(32, 27)
        Me.BtnS.TabIndex = 39
        Me.BtnS.Text = "S"
        Me.BtnS.UseVisualStyleBackColor = False
        '
        'BtnA
        '
        Me.BtnA.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnA.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnA.ForeColor = System.Drawing.Color.White
        Me.BtnA.Location = New System.Drawing.Point(30, 162)
        Me.BtnA.Name = "BtnA"
        Me.BtnA.Size = New System.Drawing.Size(32, 27)
        Me.BtnA.TabIndex = 38
        Me.BtnA.Text = "A"
        Me.BtnA.UseVisualStyleBackColor = False
        '
        'BtnM
        '
        Me.BtnM.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnM.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnM.ForeColor = System.Drawing.Color.White
        Me.BtnM.Location = New System.Drawing.Point(272, 195)
        Me.BtnM.Name = "BtnM"
        Me.BtnM.Size = New System.Drawing.Size(32, 27)
        Me.BtnM.TabIndex = 55
        Me.BtnM.Text = "M"
        Me.BtnM.UseVisualStyleBackColor = False
        '
        'BtnN
        '
        Me.BtnN.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnN.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnN.ForeColor = System.Drawing.Color.White
        Me.BtnN.Location = New System.Drawing.Point(234, 195)
        Me.BtnN.Name = "BtnN"
        Me.BtnN.Size = New System.Drawing.Size(32, 27)
        Me.BtnN.TabIndex = 54
        Me.BtnN.Text = "N"
        Me.BtnN.UseVisualStyleBackColor = False
        '
        'BtnB
        '
        Me.BtnB.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnB.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnB.ForeColor = System.Drawing.Color.White
        Me.BtnB.Location = New System.Drawing.Point(196, 195)
        Me.BtnB.Name = "BtnB"
        Me.BtnB.Size = New System.Drawing.Size(32, 27)
        Me.BtnB.TabIndex = 53
        Me.BtnB.Text = "B"
        Me.BtnB.UseVisualStyleBackColor = False
        '
        'BtnV
        '
        Me.BtnV.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnV.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnV.ForeColor = System.Drawing.Color.White
        Me.BtnV.Location = New System.Drawing.Point(158, 195)
        Me.BtnV.Name = "BtnV"
        Me.BtnV.Size = New System.Drawing.Size(32, 27)
        Me.BtnV.TabIndex = 52
        Me.BtnV.Text = "V"
        Me.BtnV.UseVisualStyleBackColor = False
        '
        'BtnC
        '
        Me.BtnC.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnC.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnC.ForeColor = System.Drawing.Color.White
        Me.BtnC.Location = New System.Drawing.Point(120, 195)
        Me.BtnC.Name = "BtnC"
        Me.BtnC.Size = New System.Drawing.Size(32, 27)
        Me.BtnC.TabIndex = 51
        Me.BtnC.Text = "C"
        Me.BtnC.UseVisualStyleBackColor = False
        '
        'BtnX
        '
        Me.BtnX.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnX.ForeColor = System.Drawing.Color.White
        Me.BtnX.Location = New System.Drawing.Point(82, 195)
        Me.BtnX.Name = "BtnX"
        Me.BtnX.Size = New System.Drawing.Size(32, 27)
        Me.BtnX.TabIndex = 50
        Me.BtnX.Text = "X"
        Me.BtnX.UseVisualStyleBackColor = False
        '
        'BtnZ
        '
        Me.BtnZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnZ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnZ.ForeColor = System.Drawing.Color.White
        Me.BtnZ.Location = New System.Drawing.Point(44, 195)
        Me.BtnZ.Name = "BtnZ"
        Me.BtnZ.Size = New System.Drawing.Size(32, 27)
        Me.BtnZ.TabIndex = 49
        Me.BtnZ.Text = "Z"
        Me.BtnZ.UseVisualStyleBackColor = False
        '
        'Btn0
        '
        Me.Btn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn0.ForeColor = System.Drawing.Color.White
        Me.Btn0.Location = New System.Drawing.Point(355, 96)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(32, 27)
        Me.Btn0.TabIndex = 68
        Me.Btn0.Text = "0"
        Me.Btn0.UseVisualStyleBackColor = False
        '
        'Btn9
        '
        Me.Btn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn9.ForeColor = System.Drawing.Color.White
        Me.Btn9.Location = New System.Drawing.Point(317, 96)
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(32, 27)
        Me.Btn9.TabIndex = 67
        Me.Btn9.Text = "9"
        Me.Btn9.UseVisualStyleBackColor = False
        '
        'Btn8
        '
        Me.Btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn8.ForeColor = System.Drawing.Color.White
        Me.Btn8.Location = New System.Drawing.Point(279, 96)
        Me.Btn8.Name = "Btn8"
        Me.Btn8.Size = New System.Drawing.Size(32, 27)
        Me.Btn8.TabIndex = 66
        Me.Btn8.Text = "8"
        Me.Btn8.UseVisualStyleBackColor = False
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn7.ForeColor = System.Drawing.Color.White
        Me.Btn7.Location = New System.Drawing.Point(241, 96)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(32, 27)
        Me.Btn7.TabIndex = 65
        Me.Btn7.Text = "7"
        Me.Btn7.UseVisualStyleBackColor = False
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn6.ForeColor = System.Drawing.Color.White
        Me.Btn6.Location = New System.Drawing.Point(203, 96)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(32, 27)
        Me.Btn6.TabIndex = 64
        Me.Btn6.Text = "6"
        Me.Btn6.UseVisualStyleBackColor = False
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn5.ForeColor = System.Drawing.Color.White
        Me.Btn5.Location = New System.Drawing.Point(165, 96)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(32, 27)
        Me.Btn5.TabIndex = 63
        Me.Btn5.Text = "5"
        Me.Btn5.UseVisualStyleBackColor = False
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn4.ForeColor = System.Drawing.Color.White
        Me.Btn4.Location = New System.Drawing.Point(127, 96)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(32, 27)
        Me.Btn4.TabIndex = 62
        Me.Btn4.Text = "4"
        Me.Btn4.UseVisualStyleBackColor = False
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn3.ForeColor = System.Drawing.Color.White
        Me.Btn3.Location = New System.Drawing.Point(89, 96)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(32, 27)
        Me.Btn3.TabIndex = 61
        Me.Btn3.Text = "3"
        Me.Btn3.UseVisualStyleBackColor = False
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn2.ForeColor = System.Drawing.Color.White
        Me.Btn2.Location = New System.Drawing.Point(51, 96)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(32, 27)
        Me.Btn2.TabIndex = 60
        Me.Btn2.Text = "2"
        Me.Btn2.UseVisualStyleBackColor = False
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.Btn1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.Btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn1.ForeColor = System.Drawing.Color.White
        Me.Btn1.Location = New System.Drawing.Point(13, 96)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(32, 27)
        Me.Btn1.TabIndex = 59
        Me.Btn1.Text = "1"
        Me.Btn1.UseVisualStyleBackColor = False
        '
        'TxtTaunt
        '
        Me.TxtTaunt.Location = New System.Drawing.Point(15, 256)
        Me.TxtTaunt.Name = "TxtTaunt"
        Me.TxtTaunt.Size = New System.Drawing.Size(377, 20)
        Me.TxtTaunt.TabIndex = 71
        '
        'ProfileList
        '
        Me.ProfileList.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ProfileList.ForeColor = System.Drawing.Color.White
        Me.ProfileList.FormattingEnabled = True
        Me.ProfileList.Location = New System.Drawing.Point(15, 12)
        Me.ProfileList.Name = "ProfileList"
        Me.ProfileList.Size = New System.Drawing.Size(149, 69)
        Me.ProfileList.TabIndex = 72
        '
        'BtnLoad
        '
        Me.BtnLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnLoad.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLoad.ForeColor = System.Drawing.Color.White
        Me.BtnLoad.Location = New System.Drawing.Point(170, 12)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(84, 31)
        Me.BtnLoad.TabIndex = 73
        Me.BtnLoad.Text = "Load"
        Me.BtnLoad.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSave.ForeColor = System.Drawing.Color.White
        Me.BtnSave.Location = New System.Drawing.Point(170, 49)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 32)
        Me.BtnSave.TabIndex = 74
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'LblTaunt
        '
        Me.LblTaunt.AutoSize = True
        Me.LblTaunt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaunt.ForeColor = System.Drawing.Color.White
        Me.LblTaunt.Location = New System.Drawing.Point(19, 233)
        Me.LblTaunt.Name = "LblTaunt"
        Me.LblTaunt.Size = New System.Drawing.Size(0, 20)
        Me.LblTaunt.TabIndex = 75
        Me.LblTaunt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.ForeColor = System.Drawing.Color.White
        Me.BtnCancel.Location = New System.Drawing.Point(284, 26)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(91, 39)
        Me.BtnCancel.TabIndex = 76
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'FormTaunt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(404, 288)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.LblTaunt)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.ProfileList)
        Me.Controls.Add(Me.TxtTaunt)
        Me.Controls.Add(Me.Btn0)
        Me.Controls.Add(Me.Btn9)
        Me.Controls.Add(Me.Btn8)
        Me.Controls.Add(Me.Btn7)
        Me.Controls.Add(Me.Btn6)
        Me.Controls.Add(Me.Btn5)
        Me.Controls.Add(Me.Btn4)
        Me.Controls.Add(Me.Btn3)
        Me.Controls.Add(Me.Btn2)
        Me.Controls.Add(Me.Btn1)
        Me.Controls.Add(Me.BtnM)
        Me.Controls.Add(Me.BtnN)
        Me.Controls.Add(Me.BtnB)
        Me.Controls.Add(Me.BtnV)
        Me.Controls.Add(Me.BtnC)
        Me.Controls.Add(Me.BtnX)
        Me.Controls.Add(Me.BtnZ)
        Me.Controls.Add(Me.BtnL)
        Me.Controls.Add(Me.BtnK)
        Me.Controls.Add(Me.BtnJ)
        Me.Controls.Add(Me.BtnH)
        Me.Controls.Add(Me.BtnG)
        Me.Controls.Add(Me.BtnF)
        Me.Controls.Add(Me.BtnD)
        Me.Controls.Add(Me.BtnS)
        Me.Controls.Add(Me.BtnA)
        Me.Controls.Add(Me.BtnP)
        Me.Controls.Add(Me.BtnO)
        Me.Controls.Add(Me.BtnI)
        Me.Controls.Add(Me.BtnU)
        Me.Controls.Add(Me.BtnY)
        Me.Controls.Add(Me.BtnT)
        Me.Controls.Add(Me.BtnR)
        Me.Controls.Add(Me.BtnE)
        Me.Controls.Add(Me.BtnW)
        Me.Controls.Add(Me.BtnQ)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTaunt"
        Me.Text = "Taunt Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnQ As System.Windows.Forms.Button
    Friend WithEvents BtnW As System.Windows.Forms.Button
    Friend WithEvents BtnE As System.Windows.Forms.Button
    Friend WithEvents BtnR As System.Windows.Forms.Button
    Friend WithEvents BtnT As System.Windows.Forms.Button
    Friend WithEvents BtnY As System.Windows.Forms.Button
    Friend WithEvents BtnU As System.Windows.Forms.Button
    Friend WithEvents BtnI As System.Windows.Forms.Button
    Friend WithEvents BtnO As System.Windows.Forms.Button
    Friend WithEvents BtnP As System.Windows.Forms.Button
    Friend WithEvents BtnL As System.Windows.Forms.Button
    Friend WithEvents BtnK As System.Windows.Forms.Button
    Friend WithEvents BtnJ As System.Windows.Forms.Button
    Friend WithEvents BtnH As System.Windows.Forms.Button
    Friend WithEvents BtnG As System.Windows.Forms.Button
    Friend WithEvents BtnF As System.Windows.Forms.Button
    Friend WithEvents BtnD As System.Windows.Forms.Button
    Friend WithEvents BtnS As System.Windows.Forms.Button
    Friend WithEvents BtnA As System.Windows.Forms.Button
    Friend WithEvents BtnM As System.Windows.Forms.Button
    Friend WithEvents BtnN As System.Windows.Forms.Button
    Friend WithEvents BtnB As System.Windows.Forms.Button
    Friend WithEvents BtnV As System.Windows.Forms.Button
    Friend WithEvents BtnC As System.Windows.Forms.Button
    Friend WithEvents BtnX As System.Windows.Forms.Button
    Friend WithEvents BtnZ As System.Windows.Forms.Button
    Friend WithEvents Btn0 As System.Windows.Forms.Button
    Friend WithEvents Btn9 As System.Windows.Forms.Button
    Friend WithEvents Btn8 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents TxtTaunt As System.Windows.Forms.TextBox
    Friend WithEvents ProfileList As System.Windows.Forms.ListBox
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents LblTaunt As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button


End Class
