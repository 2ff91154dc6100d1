<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProfile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProfile))
        Me.ProfileList = New System.Windows.Forms.ListBox()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.LblShirt = New System.Windows.Forms.Label()
        Me.LblPants = New System.Windows.Forms.Label()
        Me.LblSkin = New System.Windows.Forms.Label()
        Me.BoxShirt = New System.Windows.Forms.Button()
        Me.BoxPants = New System.Windows.Forms.Button()
        Me.BoxSkin = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'ProfileList
        '
        Me.ProfileList.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ProfileList.ForeColor = System.Drawing.Color.White
        Me.ProfileList.FormattingEnabled = True
        Me.ProfileList.Location = New System.Drawing.Point(15, 12)
        Me.ProfileList.Name = "ProfileList"
        Me.ProfileList.Size = New System.Drawing.Size(149, 69)
        Me.ProfileList.TabIndex = 0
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
        Me.BtnLoad.TabIndex = 1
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
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.ForeColor = System.Drawing.Color.White
        Me.BtnCancel.Location = New System.Drawing.Point(270, 26)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(91, 39)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'LblShirt
        '
        Me.LblShirt.AutoSize = True
        Me.LblShirt.ForeColor = System.Drawing.Color.White
        Me.LblShirt.Location = New System.Drawing.Point(15, 95)
        Me.LblShirt.Name = "LblShirt"
        Me.LblShirt.Size = New System.Drawing.Size(28, 13)
        Me.LblShirt.TabIndex = 4
        Me.LblShirt.Text = "Shirt"
        '
        'LblPants
        '
        Me.LblPants.AutoSize = True
        Me.LblPants.ForeColor = System.Drawing.Color.White
        Me.LblPants.Location = New System.Drawing.Point(135, 95)
        Me.LblPants.Name = "LblPants"
        Me.LblPants.Size = New System.Drawing.Size(34, 13)
        Me.LblPants.TabIndex = 5
        Me.LblPants.Text = "Pants"
        '
        'LblSkin
        '
        Me.LblSkin.AutoSize = True
        Me.LblSkin.ForeColor = System.Drawing.Color.White
        Me.LblSkin.Location = New System.Drawing.Point(255, 95)
        Me.LblSkin.Name = "LblSkin"
        Me.LblSkin.Size = New System.Drawing.Size(28, 13)
        Me.LblSkin.TabIndex = 6
        Me.LblSkin.Text = "Skin"
        '
        'BoxShirt
        '
        Me.BoxShirt.BackColor = System.Drawing.Color.White
        Me.BoxShirt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BoxShirt.Location = New System.Drawing.Point(15, 113)
        Me.BoxShirt.Name = "BoxShirt"
        Me.BoxShirt.Size = New System.Drawing.Size(106, 30)
        Me.BoxShirt.TabIndex = 7
        Me.BoxShirt.UseVisualStyleBackColor = False
        '
        'BoxPants
        '
        Me.BoxPants.BackColor = System.Drawing.Color.White
        Me.BoxPants.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BoxPants.Location = New System.Drawing.Point(135, 113)
        Me.BoxPants.Name = "BoxPants"
        Me.BoxPants.Size = New System.Drawing.Size(106, 30)
        Me.BoxPants.TabIndex = 8
        Me.BoxPants.UseVisualStyleBackColor = False
        '
        'BoxSkin
        '
        Me.BoxSkin.BackColor = System.Drawing.Color.White
        Me.BoxSkin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BoxSkin.Location = New System.Drawing.Point(255, 113)
        Me.BoxSkin.Name = "BoxSkin"
        Me.BoxSkin.Size = New System.Drawing.Size(106, 30)
        Me.BoxSkin.TabIndex = 9
        Me.BoxSkin.UseVisualStyleBackColor = False
        '
        'FormProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(376, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.BoxSkin)
        Me.Controls.Add(Me.BoxPants)
        Me.Controls.Add(Me.BoxShirt)
        Me.Controls.Add(Me.LblSkin)
        Me.Controls.Add(Me.LblPants)
        Me.Controls.Add(Me.LblShirt)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.ProfileList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormProfile"
        Me.Text = "Profile Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProfileList As System.Windows.Forms.ListBox
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents LblShirt As System.Windows.Forms.Label
    Friend WithEvents LblPants As System.Windows.Forms.Label
    Friend WithEvents LblSkin As System.Windows.Forms.Label
    Friend WithEvents BoxShirt As System.Windows.Forms.Button
    Friend WithEvents BoxPants As System.Windows.Forms.Button
    Friend WithEvents BoxSkin As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
