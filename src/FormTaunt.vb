' Edits a table of 36 text lines, one per button 0 to 9 and A to Z, held in the key array and
' stored as a plain text file. The file is either taunts.txt directly under Form1.SolFolder,
' chosen by the "default" entry, or a .txt file in its Profiles subfolder. On load the profile
' list is filled; a button click shows its slot's line in TxtTaunt and records the slot in
' selected, and losing focus writes the edited text back into that slot. BtnLoad reads the chosen
' file into key and BtnSave writes slots 0 to 35 back, so edits reach disk only through Save.
Imports System.IO

Public Class FormTaunt
    ''' <summary>
    ''' Declares indexes 0 to 42, 43 slots in all; buttons and Save use only 0 to 35, while Load
    ''' fills as many slots as the file has lines.
    ''' </summary>
    Dim key(42) As String
    ''' <summary>
    ''' Slot currently shown in TxtTaunt, starting at 0; any value outside 0 to 35, such as the 37
    ''' set after a load, stops LostFocus from writing into the array.
    ''' </summary>
    Dim selected As Integer

    Sub PopulateTheList()
        ' Creating the Profiles folder first keeps Directory.GetFiles below from failing when the
        ' folder does not exist yet.
        If Not System.IO.Directory.Exists(Form1.SolFolder & "Profiles\") Then System.IO.Directory.CreateDirectory(Form1.SolFolder & "Profiles\")

        Dim d As String = Form1.SolFolder & "Profiles\"
        Dim f As String
        ProfileList.Items.Clear()
        ' "default" is always the first entry and stands for taunts.txt rather than a file in
        ' Profiles, so index 0 below is always valid.
        ProfileList.Items.Add("default")
        'search for txt files in the directory 
        For Each f In System.IO.Directory.GetFiles(d) 

            ' Only the bare file name is listed, because Load and Save prepend the Profiles path
            ' again; the EndsWith test is case-sensitive, so a file ending in ".TXT" is left out.
            If f.EndsWith(".txt") Then ProfileList.Items.Add(Path.GetFileName(f))
        Next f
        ProfileList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Every button handler follows this pattern: digits map to slots 0 to 9 and letters to slots
    ''' 10 to 35 (A is 10, Z is 35). Because the button takes focus before Click runs, TxtTaunt's
    ''' LostFocus has already stored the previous slot's edit before selected changes.
    ''' </summary>
    Private Sub Btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1.Click
        TxtTaunt.Text = key(1)
        selected = 1
        LblTaunt.Text = "Taunt for button: 1"
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        Dim i As Integer
        Dim Location As String

        ' Path choice matches the one in BtnSave, so a profile is written back to the same file it
        ' was read from.
        If ProfileList.SelectedItem = "default" Then
            Location = Form1.SolFolder & "taunts.txt"
        Else
            ' SelectedItem already includes the ".txt" extension, for example "match.txt" gives
            ' SolFolder & "Profiles\match.txt".
            Location = Form1.SolFolder & "Profiles\" & ProfileList.SelectedItem

        End If

        Dim fstream As New System.IO.StreamReader(Location)
        i = 0
        ' Peek returns -1 at end of file; line n of the file, counted from 0, lands in key(n), so
        ' the third line becomes button 2's text. Slots past the file's last line keep whatever
        ' they held before.
        While fstream.Peek <> -1
            key(i) = fstream.ReadLine
            i = i + 1
        End While
        fstream.Close()
        ' Moving selected out of the 0 to 35 range means the LostFocus that follows clearing the
        ' text box cannot overwrite a freshly loaded slot with an empty string.
        selected = 37
        LblTaunt.Text = ProfileList.SelectedItem & " Loaded"
        TxtTaunt.Text = ""
    End Sub

    Private Sub FormTaunt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs each time the form loads, so profile files added to the folder since then appear
        ' only after the form is loaded again.
        PopulateTheList()
    End Sub

    Private Sub Btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn2.Click
        TxtTaunt.Text = key(2)
        selected = 2
        LblTaunt.Text = "Taunt for button: 2"
    End Sub

    Private Sub Btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn3.Click
        TxtTaunt.Text = key(3)
        selected = 3
        LblTaunt.Text = "Taunt for button: 3"
    End Sub

    Private Sub Btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn4.Click
        TxtTaunt.Text = key(4)
        selected = 4
        LblTaunt.Text = "Taunt for button: 4"
    End Sub

    Private Sub Btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn5.Click
        TxtTaunt.Text = key(5)
        selected = 5
        LblTaunt.Text = "Taunt for button: 5"
    End Sub

    Private Sub Btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn6.Click
        TxtTaunt.Text = key(6)
        selected = 6
        LblTaunt.Text = "Taunt for button: 6"
    End Sub

    Private Sub Btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn7.Click
        TxtTaunt.Text = key(7)
        selected = 7
        LblTaunt.Text = "Taunt for button: 7"
    End Sub

    Private Sub Btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn8.Click
        TxtTaunt.Text = key(8)
        selected = 8
        LblTaunt.Text = "Taunt for button: 8"
    End Sub

    Private Sub Btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn9.Click
        TxtTaunt.Text = key(9)
        selected = 9
        LblTaunt.Text = "Taunt for button: 9"
    End Sub

    Private Sub Btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0.Click
        ' Button 0 reads the first line of the file, slot 0, which is why digits line up with slot
        ' numbers.
        TxtTaunt.Text = key(0)
        selected = 0
        LblTaunt.Text = "Taunt for button: 0"
    End Sub
    Private Sub BtnA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnA.Click
        ' Letter buttons start right after the ten digits, so A is slot 10.
        TxtTaunt.Text = key(10)
        selected = 10
        LblTaunt.Text = "Taunt for button: A"
    End Sub

    Private Sub BtnB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnB.Click
        TxtTaunt.Text = key(11)
        selected = 11
        LblTaunt.Text = "Taunt for button: B"
    End Sub

    Private Sub BtnC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnC.Click
        TxtTaunt.Text = key(12)
        selected = 12
        LblTaunt.Text = "Taunt for button: C"
    End Sub

    Private Sub BtnD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnD.Click
        TxtTaunt.Text = key(13)
        selected = 13
        LblTaunt.Text = "Taunt for button: D"
    End Sub

    Private Sub BtnE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnE.Click
        TxtTaunt.Text = key(14)
        selected = 14
        LblTaunt.Text = "Taunt for button: E"
    End Sub

    Private Sub BtnF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnF.Click
        TxtTaunt.Text = key(15)
        selected = 15
        LblTaunt.Text = "Taunt for button: F"
    End Sub

    Private Sub BtnG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnG.Click
        TxtTaunt.Text = key(16)
        selected = 16
        LblTaunt.Text = "Taunt for button: G"
    End Sub

    Private Sub BtnH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnH.Click
        TxtTaunt.Text = key(17)
        selected = 17
        LblTaunt.Text = "Taunt for button: H"
    End Sub

    Private Sub BtnI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnI.Click
        TxtTaunt.Text = key(18)
        selected = 18
        LblTaunt.Text = "Taunt for button: I"
    End Sub

    Private Sub BtnJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJ.Click
        TxtTaunt.Text = key(19)
        selected = 19
        LblTaunt.Text = "Taunt for button: J"
    End Sub

    Private Sub BtnK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnK.Click
        TxtTaunt.Text = key(20)
        selected = 20
        LblTaunt.Text = "Taunt for button: K"
    End Sub

    Private Sub BtnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnL.Click
        TxtTaunt.Text = key(21)
        selected = 21
        LblTaunt.Text = "Taunt for button: L"
    End Sub

    Private Sub BtnM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnM.Click
        TxtTaunt.Text = key(22)
        selected = 22
        LblTaunt.Text = "Taunt for button: M"
    End Sub

    Private Sub BtnN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnN.Click
        TxtTaunt.Text = key(23)
        selected = 23
        LblTaunt.Text = "Taunt for button: N"
    End Sub

    Private Sub BtnO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnO.Click
        TxtTaunt.Text = key(24)
        selected = 24
        LblTaunt.Text = "Taunt for button: O"
    End Sub

    Private Sub BtnP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnP.Click
        TxtTaunt.Text = key(25)
        selected = 25
        LblTaunt.Text = "Taunt for button: P"
    End Sub

    Private Sub BtnQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQ.Click
        TxtTaunt.Text = key(26)
        selected = 26
        LblTaunt.Text = "Taunt for button: Q"
    End Sub

    Private Sub BtnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnR.Click
        TxtTaunt.Text = key(27)
        selected = 27
        LblTaunt.Text = "Taunt for button: R"
    End Sub

    Private Sub BtnS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnS.Click
        TxtTaunt.Text = key(28)
        selected = 28
        LblTaunt.Text = "Taunt for button: S"
    End Sub

    Private Sub BtnT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnT.Click
        TxtTaunt.Text = key(29)
        selected = 29
        LblTaunt.Text = "Taunt for button: T"
    End Sub

    Private Sub BtnU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnU.Click
        TxtTaunt.Text = key(30)
        selected = 30
        LblTaunt.Text = "Taunt for button: U"
    End Sub

    Private Sub BtnV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnV.Click
        TxtTaunt.Text = key(31)
        selected = 31
        LblTaunt.Text = "Taunt for button: V"
    End Sub

    Private Sub BtnW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnW.Click
        TxtTaunt.Text = key(32)
        selected = 32
        LblTaunt.Text = "Taunt for button: W"
    End Sub

    Private Sub BtnX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnX.Click
        TxtTaunt.Text = key(33)
        selected = 33
        LblTaunt.Text = "Taunt for button: X"
    End Sub

    Private Sub BtnY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnY.Click
        TxtTaunt.Text = key(34)
        selected = 34
        LblTaunt.Text = "Taunt for button: Y"
    End Sub

    Private Sub BtnZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZ.Click
        TxtTaunt.Text = key(35)
        selected = 35
        LblTaunt.Text = "Taunt for button: Z"
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        'confirm 
        Dim result As DialogResult = MsgBox("Save " & ProfileList.SelectedItem & "?", MsgBoxStyle.YesNo, "Save Profile")
        If result = Windows.Forms.DialogResult.Yes Then
            Dim location As String
            Dim i As Integer

            If ProfileList.SelectedItem = "default" Then
                location = Form1.SolFolder & "taunts.txt"
            Else
                location = Form1.SolFolder & "Profiles\" & ProfileList.SelectedItem
            End If

            ' Opening the writer this way creates the file or overwrites it whole.
            Dim fstream As New System.IO.StreamWriter(location)
            ' Exactly 36 lines are written, slots 0 to 35; slots 36 to 42 filled by a longer file
            ' are dropped, and a slot that was never loaded writes an empty line.
            For i = 0 To 35
                fstream.WriteLine(key(i))
            Next
            fstream.Close()

        End If
    End Sub

    Private Sub TxtTaunt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTaunt.LostFocus
        'save text back
        If selected <= 35 And selected >= 0 Then
            ' Store the edit back into the slot last picked; focus leaving for the Save button
            ' triggers this first, so the current edit is included in the saved file.
            key(selected) = TxtTaunt.Text
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Hiding instead of closing keeps this form instance, so key and selected keep their
        ' in-memory values, including unsaved edits, if the form is shown again.
        Me.Visible = False
    End Sub
End Class
