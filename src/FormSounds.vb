''' <summary>
''' Lists the .wav files of the sound set chosen in Form1 and plays the one picked here;
''' PopulateTheList must run first, since it sets sfxfolder.
''' </summary>
Public Class FormSounds

    Dim sfxfolder As String

    Sub PopulateTheList()

        Dim SoundFile As String

        Me.Text = Form1.SoundList.SelectedItem & " Sounds"

        ' A set named "Default" uses SolFolder's sfx folder; any other name X uses modFolder &
        ' "X\sfx\".
        If Form1.SoundList.SelectedItem = "Default" Then
            sfxfolder = Form1.SolFolder & "sfx\"
        Else
            sfxfolder = Form1.modFolder & Form1.SoundList.SelectedItem & "\sfx\"
        End If


        SoundList.Items.Clear()
        For Each SoundFile In IO.Directory.GetFiles(sfxfolder)
            ' EndsWith is case-sensitive here, so names ending ".WAV" are skipped.
            If SoundFile.EndsWith(".wav") Then
                SoundList.Items.Add(IO.Path.GetFileName(SoundFile))
            End If
        Next SoundFile

    End Sub

    Private Sub BtnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlay.Click

        If SoundList.SelectedItem IsNot Nothing Then Sound.PlayWaveFile(sfxfolder & SoundList.SelectedItem)

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' The form is hidden rather than closed, so it can be shown again.
        Me.Visible = False
    End Sub
End Class
