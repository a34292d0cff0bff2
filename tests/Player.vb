' One window at a time: the tests share the settings files and the display.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Form1 as the program does, under the test's own message loop, with folders of tagged mp3
''' files and images made by the test.
''' </summary>
Public Class Player
    Implements IDisposable

    Public Shared ReadOnly SettingsFile As String = Path.Combine(Application.UserAppDataPath, "Lastfolder")
    Public Shared ReadOnly HistoryFile As String = Path.Combine(Application.UserAppDataPath, "folder")
    Public Form As FSXAudioplayer.Form1
    Private ReadOnly folders As New List(Of String)

    Public Sub New()
        ClearSettings()
    End Sub

    ''' <summary>Opens the window as the program does at its start, closing the one before.</summary>
    Public Function Start() As FSXAudioplayer.Form1
        If Form IsNot Nothing Then Form.Dispose()
        Form = New FSXAudioplayer.Form1()
        Form.Show()
        Pump(100)
        Return Form
    End Function

    ''' <summary>Starts the program with the folder saved as its last one.</summary>
    Public Function StartWith(ByVal music As String, Optional ByVal pause As String = "20") As FSXAudioplayer.Form1
        SaveSettings(music, 1, pause, False, False)
        Return Start()
    End Function

    ''' <summary>Starts the program with the folder saved as its last one and presses "Пуск".</summary>
    Public Function PlayFolder(ByVal music As String, Optional ByVal pause As String = "20") As FSXAudioplayer.Form1
        StartWith(music, pause)
        Press(Form.Play)
        Return Form
    End Function

    ''' <summary>Writes the settings file in the program's format: five records of 154 bytes.</summary>
    Public Shared Sub SaveSettings(ByVal folder As String, ByVal opacity As Double, ByVal pause As String, ByVal onTop As Boolean, ByVal hideCover As Boolean)
        Dim number = FreeFile()
        FileOpen(number, SettingsFile, OpenMode.Random, , , 154)
        FilePut(number, folder, 1)
        FilePut(number, opacity, 2)
        FilePut(number, pause, 3)
        FilePut(number, onTop, 4)
        FilePut(number, hideCover, 5)
        FileClose(number)
    End Sub

    Public Shared Sub ClearSettings()
        File.Delete(SettingsFile)
        File.Delete(HistoryFile)
    End Sub

    ''' <summary>Runs the message loop for the given time.</summary>
    Public Shared Sub Pump(ByVal milliseconds As Integer)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < milliseconds
    End Sub

    ''' <summary>Runs the message loop until the condition holds, for the given seconds at most.</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 5) As Boolean
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do Until condition()
            If watch.ElapsedMilliseconds > seconds * 1000 Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' A folder of silent mp3 files, each the shipped placeholder (0.78 s) repeated to last about
    ''' the given seconds, with the title tag written by TagLibSharp where one is given.
    ''' </summary>
    Public Function MusicFolder(ParamArray tracks As (File As String, Title As String, Seconds As Integer)()) As String
        Dim folder = NewFolder()
        Dim frames = File.ReadAllBytes("FSX01.mp3")
        For Each track In tracks
            Dim target = Path.Combine(folder, track.File)
            Using stream = File.Create(target)
                For i = 1 To Math.Max(1, CInt(track.Seconds / 0.78))
                    stream.Write(frames, 0, frames.Length)
                Next
            End Using
            If track.Title IsNot Nothing Then
                Using tagged = TagLib.File.Create(target)
                    tagged.Tag.Title = track.Title
                    tagged.Save()
                End Using
            End If
        Next
        Return folder
    End Function

    ''' <summary>Adds a blank image of the given width, padded to the given size in bytes.</summary>
    Public Shared Sub AddImage(ByVal folder As String, ByVal name As String, ByVal width As Integer, Optional ByVal bytes As Integer = 6000)
        Dim target = Path.Combine(folder, name)
        Using image As New Bitmap(width, 30)
            image.Save(target, Imaging.ImageFormat.Png)
        End Using
        Using stream = File.Open(target, FileMode.Append)
            stream.SetLength(bytes)
        End Using
    End Sub

    Public Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "fsx-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        folders.Add(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Starts the action that opens a modal dialog (the folder dialog or a message) and presses
    ''' its OK button; returns the caption of each dialog pressed.
    ''' </summary>
    Public Function PressOk(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Form AndAlso f.AcceptButton IsNot Nothing).ToList()
                                       captions.Add(dialog.Text)
                                       dialog.AcceptButton.PerformClick()
                                   Next
                               End Sub
        timer.Start()
        action()
        Pump(300)
        timer.Dispose()
        Return captions
    End Function

    ''' <summary>
    ''' Presses the button that opens the folder dialog and picks the folder there; returns the
    ''' captions of the messages shown after it.
    ''' </summary>
    Public Function ChooseFolder(ByVal button As Button, ByVal folder As String) As IEnumerable(Of String)
        Form.FolderBrowserDialog1.SelectedPath = folder
        Return PressOk(Sub() Press(button)).Skip(1)
    End Function

    ''' <summary>Shows the button's tab, as the user does, and clicks the button.</summary>
    Public Sub Press(ByVal button As Button)
        Dim page = button.Parent
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        Form.TabControl1.SelectedTab = CType(page, TabPage)
        button.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Public Shared Sub Fire(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ''' <summary>A left click on the cover at the given X.</summary>
    Public Sub ClickCover(ByVal x As Integer)
        Fire(Form.PictureBox_Обложка, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, 100, 0))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        ClearSettings()
        For Each folder In folders
            Directory.Delete(folder, True)
        Next
    End Sub
End Class

''' <summary>A test class with its own player, disposed after each test.</summary>
Public MustInherit Class PlayerTests
    Implements IDisposable

    Protected ReadOnly player As New Player

    Protected ReadOnly Property Form As FSXAudioplayer.Form1
        Get
            Return player.Form
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        player.Dispose()
    End Sub
End Class
