Imports System.IO

''' <summary>
''' Edits the player's shirt, pants and skin colours of the chosen profile file. While it is
''' visible, Form1 draws both gostek previews in these colours.
''' </summary>
Public Class FormProfile

    Sub PopulateTheList()
        ' SolFolder is joined with no separator, so it must end with a backslash.
        If Not System.IO.Directory.Exists(Form1.SolFolder & "Profiles\") Then System.IO.Directory.CreateDirectory(Form1.SolFolder & "Profiles\")

        Dim d As String = Form1.SolFolder & "Profiles\"
        Dim f As String
        ProfileList.Items.Clear()
        ProfileList.Items.Add("default")
        'search for ini files in the directory
        For Each f In System.IO.Directory.GetFiles(d)
            ' The file name is listed with its .ini kept, as loading and saving append it to the
            ' Profiles folder.
            If f.EndsWith(".ini") Then ProfileList.Items.Add(Path.GetFileName(f))
        Next f
        ProfileList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' "default" is the game's own soldat.ini; any other entry is a file under Profiles.
    ''' </summary>
    Private Function ProfileFile() As String
        If ProfileList.SelectedItem = "default" Then
            Return Form1.SolFolder & "soldat.ini"
        Else
            Return Form1.SolFolder & "Profiles\" & ProfileList.SelectedItem
        End If
    End Function

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        Dim ini As New IniFile(ProfileFile())
        LoadColour(ini, "Color1", BoxShirt)
        LoadColour(ini, "Color2", BoxPants)
        LoadColour(ini, "SkinColor", BoxSkin)
        Form1.Refresh()
    End Sub

    ''' <summary>
    ''' Colours are kept as "$00BBGGRR", the Win32 colour order in hexadecimal. A missing key
    ''' leaves the box as it is.
    ''' </summary>
    Private Sub LoadColour(ByVal ini As IniFile, ByVal key As String, ByVal box As Button)
        Dim value As String = ini.GetString("Player", key, "")
        If value <> "" Then box.BackColor = ColorTranslator.FromWin32(Convert.ToInt32(value.TrimStart("$"c), 16))
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        'confirm
        Dim result As DialogResult = MsgBox("Save " & ProfileList.SelectedItem & "?", MsgBoxStyle.YesNo, "Save Profile")
        If result = Windows.Forms.DialogResult.Yes Then
            Dim ini As New IniFile(ProfileFile())
            ini.WriteString("Player", "Color1", "$" & ColorTranslator.ToWin32(BoxShirt.BackColor).ToString("X8"))
            ini.WriteString("Player", "Color2", "$" & ColorTranslator.ToWin32(BoxPants.BackColor).ToString("X8"))
            ini.WriteString("Player", "SkinColor", "$" & ColorTranslator.ToWin32(BoxSkin.BackColor).ToString("X8"))
        End If
    End Sub

    Private Sub Box_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoxShirt.Click, BoxPants.Click, BoxSkin.Click
        Dim box As Button = CType(sender, Button)
        ColorDialog1.Color = box.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            box.BackColor = ColorDialog1.Color
            Form1.Refresh()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Form1 repaints with the team colours once this form is hidden.
        Me.Visible = False
        Form1.Refresh()
    End Sub
End Class
