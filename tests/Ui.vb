Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms for a test on its own copy of the stand-in game folder (stubs/soldat),
''' and answers the dialogs that the program opens, as a user would.
''' </summary>
Friend Module Ui
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private failure As Exception

    ''' <summary>
    ''' Runs body on a new STA thread, so the program's default form instances, which belong to a
    ''' thread, are new for every test. The forms are closed after it.
    ''' </summary>
    Sub Run(ByVal body As Action)
        Dim thread As New Thread(
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler timer.Tick, AddressOf AnswerOpenDialog
                timer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = If(failure, ex)
                End Try
                timer.Dispose()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    f.Dispose()
                Next
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        answers.Clear()
        failure = Nothing
        thread.Start()
        Assert.True(thread.Join(60000), "the program still waits, on: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Text)))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.True(answers.Count = 0, answers.Count & " dialog(s) expected but never opened")
    End Sub

    ''' <summary>Queues answers, each for the next dialog that the program opens.</summary>
    Sub Answer(ByVal ParamArray steps() As Action(Of Form))
        For Each s In steps
            answers.Enqueue(s)
        Next
    End Sub

    ''' <summary>
    ''' Answers a dialog by clicking its button with this text ("Yes", "No", "OK"), after checking
    ''' its title when one is given.
    ''' </summary>
    Function Click(ByVal text As String, Optional ByVal title As String = Nothing) As Action(Of Form)
        Return Sub(dialog)
                   If title IsNot Nothing Then Assert.Equal(title, dialog.Text)
                   dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
               End Sub
    End Function

    ''' <summary>Clicks an Apply button and says Yes, then OK to the message that it is done.</summary>
    Sub Apply(ByVal button As Button)
        Answer(Click("Yes"), Click("OK"))
        button.PerformClick()
    End Sub

    ''' <summary>Answers the folder dialog by choosing this folder.</summary>
    Function Pick(ByVal folder As String) As Action(Of Form)
        Return Sub(dialog)
                   Program.FolderBrowserDialog1.SelectedPath = folder.TrimEnd("/"c)
                   Click("Cancel")(dialog)
               End Sub
    End Function

    ''' <summary>Answers the colour dialog by pressing one of its base colours, then OK.</summary>
    Function PickColour(ByVal index As Integer) As Action(Of Form)
        Return Sub(dialog)
                   Dim swatch As Control = dialog.Controls.OfType(Of Control)().First(Function(c) c.GetType().Name = "BaseColorControl").Controls(index)
                   GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(swatch, New Object() {EventArgs.Empty})
                   Click("OK")(dialog)
               End Sub
    End Function

    ' A failed answer closes its dialog, and a dialog that no answer expects is closed too.
    Private Sub AnswerOpenDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Return
        Try
            If answers.Count = 0 Then Throw New Exception("unexpected dialog: " & dialog.Text)
            answers.Dequeue()(dialog)
        Catch ex As Exception
            failure = If(failure, ex)
            dialog.Close()
        End Try
    End Sub

    ''' <summary>The program's forms, as this thread's default instances.</summary>
    ReadOnly Property Forms As Global.WindowsApplication1.My.MyProject.MyForms
        Get
            Return Global.WindowsApplication1.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The program's main form.</summary>
    ReadOnly Property Program As Form1
        Get
            Return Forms.Form1
        End Get
    End Property

    ''' <summary>loadersettings.ini, beside the program.</summary>
    ReadOnly Property SettingsFile As String
        Get
            Return Path.Combine(Global.WindowsApplication1.My.MyProject.Application.Info.DirectoryPath, "loadersettings.ini")
        End Get
    End Property

    ''' <summary>
    ''' A new copy of stubs/soldat with the stand-in soldat.exe, ending in a separator as the
    ''' program keeps its game folder.
    ''' </summary>
    Function CopyGame() As String
        Dim game As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "soldat")
        For Each d As String In Directory.GetDirectories(stub, "*", SearchOption.AllDirectories)
            Directory.CreateDirectory(game & d.Substring(stub.Length))
        Next
        For Each f As String In Directory.GetFiles(stub, "*", SearchOption.AllDirectories)
            File.Copy(f, game & f.Substring(stub.Length))
        Next
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "soldat.exe"), game & "soldat.exe")
        Return game
    End Function

    ''' <summary>What the stand-in soldat.exe of the game folder was started with, once it has written it.</summary>
    Function GameLog(ByVal game As String) As String
        For i As Integer = 1 To 100
            If File.Exists(game & "soldat.log") Then Return File.ReadAllText(game & "soldat.log").Trim()
            Threading.Thread.Sleep(100)
        Next
        Return "soldat.exe was not started"
    End Function

    ''' <summary>The names of the files directly in a folder of the game, in name order.</summary>
    Function Files(ByVal game As String, ByVal folder As String) As String()
        Return Directory.GetFiles(game & folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
    End Function

    ''' <summary>
    ''' Shows Form1 on the game folder, saved as loadersettings.ini holds it, in the screen's
    ''' top-left corner, where all of it can be read back.
    ''' </summary>
    Sub Start(ByVal game As String)
        File.WriteAllText(SettingsFile, "[Settings]" & vbLf & "Soldat Folder=" & game & vbLf)
        Program.StartPosition = FormStartPosition.Manual
        Program.Location = Point.Empty
        Program.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>The entries of a list: the first, then the others in name order.</summary>
    Function Items(ByVal list As ListBox) As String()
        Dim all As String() = list.Items.Cast(Of String)().ToArray()
        Return all.Take(1).Concat(all.Skip(1).OrderBy(Function(s) s)).ToArray()
    End Function

    ''' <summary>What the screen shows of the control, read back once pending paints are done.</summary>
    Function Screen(ByVal c As Control) As Bitmap
        Application.DoEvents()
        Dim area As Rectangle = c.RectangleToScreen(c.ClientRectangle)
        Dim shot As New Bitmap(area.Width, area.Height)
        Graphics.FromImage(shot).CopyFromScreen(area.Location, Point.Empty, area.Size)
        Return shot
    End Function

    ''' <summary>How many pixels of the picture have this colour.</summary>
    Function Count(ByVal picture As Bitmap, ByVal colour As Color) As Integer
        Dim n As Integer = 0
        For x As Integer = 0 To picture.Width - 1
            For y As Integer = 0 To picture.Height - 1
                If picture.GetPixel(x, y).ToArgb() = colour.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function
End Module
