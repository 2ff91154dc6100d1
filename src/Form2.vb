' Fills ModList with the names of the subfolders in Form1's mod folder and selects the first one.
' Play then starts soldat.exe from Form1's Soldat folder, passing the selected folder name as its
' -mod argument. Play relies on ModList having been filled by PopulateTheList. Cancel only hides
' the form.
Imports System.IO

Public Class Form2
    Sub PopulateTheList()
        ' clear the list and rebuild with the mod subfolders found
        Dim modFolderString As String = Form1.modFolder
        Dim folders As String()
        ModList.Items.Clear()
        ' GetDirectories returns full paths of the immediate subfolders only, and it throws if the
        ' folder does not exist.
        folders = System.IO.Directory.GetDirectories(modFolderString)
        For Each stringname As String In folders
            ' Path.GetFileName leaves only the subfolder name, e.g. "C:\mods\ctf" gives "ctf".
            ModList.Items.Add(Path.GetFileName(stringname))
        Next
        ' Setting SelectedIndex to 0 on an empty list would throw, so it is only set when at least
        ' one folder was found.
        If ModList.Items.Count > 0 Then
            ModList.SelectedIndex = 0
        End If
    End Sub
    Private Sub ButtonPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlay.Click
        Dim solFolderString As String = Form1.SolFolder
        ' The folder and file name are joined without a separator, so SolFolder must end with a
        ' backslash.
        If File.Exists(solFolderString & "soldat.exe") Then
            ' Chr(34) is a double quote, so a name with spaces stays one argument, e.g. -mod "my
            ' mod".
            Shell(solFolderString & "soldat.exe -mod " & Chr(34) & ModList.SelectedItem & Chr(34), AppWinStyle.NormalFocus)
        Else
            MsgBox("Soldat.exe not found, check Soldat folder", MsgBoxStyle.Exclamation, "Soldat.exe not found")
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' The form is hidden rather than closed, so its instance and list are kept.
        Me.Visible = False
    End Sub
End Class
