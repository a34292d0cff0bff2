' Stand-in for AxWMPLib.AxWindowsMediaPlayer, the Windows Media Player ActiveX control, a COM
' renderer that can't run here. It outputs no sound. It keeps the playlist, the play state and
' the time played, reads each file's title tag and duration with TagLibSharp, moves on when an
' item's duration has passed, and raises PlayStateChange from the message loop, after the call
' that changed the state has returned, as the control does.
Namespace AxWMPLib
    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize, WMPLib.IWMPControls, WMPLib.IWMPSettings

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler
        ' Kept for the designer; the stand-in has no ActiveX state to restore.
        Public Property OcxState As AxHost.State

        Private list As Playlist
        Private index As Integer
        Private state As WMPLib.WMPPlayState
        Private ReadOnly played As New Diagnostics.Stopwatch
        Private looping, shuffling, statePending As Boolean
        Private ReadOnly random As New Random
        Private WithEvents clock As New Timer With {.Interval = 50, .Enabled = True}

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property settings As WMPLib.IWMPSettings
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return state
            End Get
        End Property

        Public ReadOnly Property currentMedia As WMPLib.IWMPMedia
            Get
                If list Is Nothing OrElse list.Items.Count = 0 Then Return Nothing
                Return list.Items(index)
            End Get
        End Property

        ' A one-item list of the file, started at once (the control's auto start).
        Public WriteOnly Property URL As String
            Set(ByVal value As String)
                Dim oneItem As New Playlist
                oneItem.appendItem(newMedia(value))
                currentPlaylist = oneItem
            End Set
        End Property

        ' Its first item becomes current and starts.
        Public WriteOnly Property currentPlaylist As WMPLib.IWMPPlaylist
            Set(ByVal value As WMPLib.IWMPPlaylist)
                list = CType(value, Playlist)
                If list.Items.Count > 0 Then Start(0)
            End Set
        End Property

        Public Function newPlaylist(ByVal bstrName As String, ByVal bstrURL As String) As WMPLib.IWMPPlaylist
            Return New Playlist
        End Function

        ' Form1 joins folder and file with "\", as on Windows; a relative name is taken from the
        ' current folder.
        Public Function newMedia(ByVal bstrURL As String) As WMPLib.IWMPMedia
            Return New Media(IO.Path.GetFullPath(bstrURL.Replace("\"c, IO.Path.DirectorySeparatorChar)))
        End Function

        Private Sub play() Implements WMPLib.IWMPControls.play
            ChangeState(WMPLib.WMPPlayState.wmppsPlaying)
        End Sub

        Private Sub pause() Implements WMPLib.IWMPControls.pause
            ChangeState(WMPLib.WMPPlayState.wmppsPaused)
        End Sub

        Private Sub [stop]() Implements WMPLib.IWMPControls.stop
            ChangeState(WMPLib.WMPPlayState.wmppsStopped)
        End Sub

        Private Sub [next]() Implements WMPLib.IWMPControls.next
            If currentMedia IsNot Nothing Then Start(NextIndex())
        End Sub

        Private Sub setMode(ByVal bstrMode As String, ByVal varfMode As Boolean) Implements WMPLib.IWMPSettings.setMode
            Select Case bstrMode.ToLowerInvariant()
                Case "loop"
                    looping = varfMode
                Case "shuffle"
                    shuffling = varfMode
            End Select
        End Sub

        Private Function NextIndex() As Integer
            If shuffling Then Return random.Next(list.Items.Count)
            Return (index + 1) Mod list.Items.Count
        End Function

        Private Sub Start(ByVal item As Integer)
            index = item
            played.Restart()
            state = WMPLib.WMPPlayState.wmppsPlaying
            statePending = True
        End Sub

        ' Play resumes the time held by pause; stop sets it back to the start.
        Private Sub ChangeState(ByVal newState As WMPLib.WMPPlayState)
            If currentMedia Is Nothing OrElse state = newState Then Return
            Select Case newState
                Case WMPLib.WMPPlayState.wmppsPlaying
                    played.Start()
                Case WMPLib.WMPPlayState.wmppsPaused
                    played.Stop()
                Case Else
                    played.Reset()
            End Select
            state = newState
            statePending = True
        End Sub

        Private Sub clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clock.Tick
            If state = WMPLib.WMPPlayState.wmppsPlaying AndAlso played.Elapsed.TotalSeconds >= currentMedia.duration Then
                If looping OrElse shuffling OrElse index < list.Items.Count - 1 Then
                    Start(NextIndex())
                Else
                    ChangeState(WMPLib.WMPPlayState.wmppsStopped)
                End If
            End If
            If statePending Then
                statePending = False
                RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(state))
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then clock.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Class Playlist
            Implements WMPLib.IWMPPlaylist

            Public ReadOnly Items As New List(Of WMPLib.IWMPMedia)

            Public Sub appendItem(ByVal pIWMPMedia As WMPLib.IWMPMedia) Implements WMPLib.IWMPPlaylist.appendItem
                Items.Add(pIWMPMedia)
            End Sub
        End Class

        ' The title tag where the file has one, else the file name; a file that TagLibSharp can't
        ' read keeps its name and no duration.
        Private Class Media
            Implements WMPLib.IWMPMedia

            Public ReadOnly Property sourceURL As String Implements WMPLib.IWMPMedia.sourceURL
            Public ReadOnly Property name As String Implements WMPLib.IWMPMedia.name
            Public ReadOnly Property duration As Double Implements WMPLib.IWMPMedia.duration

            Public Sub New(ByVal fullPath As String)
                sourceURL = fullPath
                name = IO.Path.GetFileNameWithoutExtension(fullPath)
                Try
                    Using file = TagLib.File.Create(fullPath)
                        If Not String.IsNullOrEmpty(file.Tag.Title) Then name = file.Tag.Title
                        duration = file.Properties.Duration.TotalSeconds
                    End Using
                Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is TagLib.CorruptFileException OrElse TypeOf ex Is TagLib.UnsupportedFormatException
                End Try
            End Sub

            Public ReadOnly Property durationString As String Implements WMPLib.IWMPMedia.durationString
                Get
                    Dim seconds As Integer = CInt(Math.Round(duration))
                    Return String.Format("{0:00}:{1:00}", seconds \ 60, seconds Mod 60)
                End Get
            End Property
        End Class
    End Class
End Namespace
