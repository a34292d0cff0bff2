''' <summary>
''' Drives Form1 through Player and checks what the music tab shows while tracks play: the tag
''' label, the track counter, the countdown and the cover. Each test builds folders with MusicFolder
''' and AddImage, opens the window with Start, StartWith or PlayFolder, then acts by pressing
''' buttons, setting combo box indexes or firing protected event methods. The media player's play
''' state and its PlayStateChange event follow on later ticks of its 50 ms clock, so results that
''' depend on playback are awaited with WaitFor instead of being read at once.
''' </summary>
Public Class PlaybackTests
    Inherits PlayerTests

    ''' <summary>
    ''' Compared with wmppsPlaying only, so a stopped, paused or ready player all count as not
    ''' playing.
    ''' </summary>
    Private Function Playing() As Boolean
        Return Form.MediaPlayer_Музыка.playState = WMPLib.WMPPlayState.wmppsPlaying
    End Function

    ''' <summary>The tag label for a track of ComboBox2, whose title is "Песня" and its file name.</summary>
    Private Function TagOf(ByVal index As Integer) As String
        ' For index 0 holding "a.mp3" this gives "= Песня a =", matching the titles MusicFolder
        ' writes in these tests; ComboBox2 holds bare file names, so the extension is stripped.
        Return "= Песня " & Path.GetFileNameWithoutExtension(CStr(Form.ComboBox2.Items(index))) & " ="
    End Function

    <Fact>
    Public Sub Play_starts_the_folder_shown_with_its_cover()
        ' 30 s asks for CInt(30 / 0.78) = 38 copies of the placeholder, about 29.6 s, which rounds
        ' to the "00:30" checked below.
        Dim music = player.MusicFolder(("a.mp3", "Песня a", 30), ("b.mp3", "Песня b", 30))
        Player.AddImage(music, "cover.png", 40)
        player.Start()
        ' Play with no folder loaded must leave the button's own tab shown.
        player.Press(Form.Play)
        Assert.Same(Form.TabPage4, Form.TabControl1.SelectedTab)
        ' StartWith disposes this window and opens a new one with the folder saved as the last
        ' one.
        player.StartWith(music)

        player.Press(Form.Play)

        ' The tag is awaited because playback starts on a later tick; the other checks then read
        ' the state at once.
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = TagOf(0)))
        Assert.True(Playing())
        Assert.Equal("1/2", Form.Label_номер_количество.Text)
        Assert.Equal("00:30", Form.Label_timer.Text)
        ' The cover is the 40-pixel image added above, whose default 6000 bytes let the slideshow
        ' take it.
        Assert.Equal(40, Form.PictureBox_Обложка.BackgroundImage.Width)
        Assert.True(Form.Timer_слайдшоу.Enabled)
        Assert.Same(Form.TabPage5, Form.TabControl1.SelectedTab)
    End Sub

    <Fact>
    Public Sub Picking_a_folder_from_the_history_plays_it_and_saves_it_as_the_last_folder()
        Dim first = player.MusicFolder(("a.mp3", "Первая", 30))
        Dim second = player.MusicFolder(("b.mp3", "Вторая", 30))
        ' The history file lists one folder per line in ComboBox1's order, so index 1 below is the
        ' second folder.
        File.WriteAllLines(Player.HistoryFile, {first, second})
        player.Start()

        Form.ComboBox1.SelectedIndex = 1

        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = "= Вторая ="))
        Assert.Equal("1/1", Form.Label_номер_количество.Text)
        ' The folder has no image, and the cover then has a width of 1.
        Assert.Equal(1, Form.PictureBox_Обложка.BackgroundImage.Width)
        ' Start opens a fresh window, so this reads the folder saved by the pick, not the live
        ' combo box.
        Assert.Equal(second, player.Start().ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub Adding_a_folder_puts_it_first_in_a_history_of_at_most_11_lines_and_plays_it()
        Dim music = player.MusicFolder(("a.mp3", Nothing, 30), ("b.flac", Nothing, 1))
        Player.AddImage(music, "cover.jpg", 40)
        player.Start()
        Dim older = Enumerable.Range(1, 12).Select(Function(i) "/older/" & i).ToArray()
        ' Twelve older lines are written after Start, so the add below is what trims the history.
        File.WriteAllLines(Player.HistoryFile, older)

        ' ChooseFolder drops the folder dialog's own caption, so an empty result means no message
        ' box appeared.
        Assert.Empty(player.ChooseFolder(Form.AddFolder, music))

        ' The new folder goes first and ten older lines follow: 1 + 10 = 11 lines out of 13
        ' candidates.
        Assert.Equal({music}.Concat(older.Take(10)), File.ReadAllLines(Player.HistoryFile))
        Assert.Equal(music, Form.ComboBox1.Text)
        ' Sorted before comparing, because the order in which the folder lists its files is not
        ' fixed.
        Assert.Equal({"a.mp3", "b.flac"}, Form.ComboBox2.Items.Cast(Of String)().OrderBy(Function(file) file))
        Assert.True(Player.WaitFor(AddressOf Playing))
        Assert.Equal(40, Form.PictureBox_Обложка.BackgroundImage.Width)
        Assert.True(Form.Timer_слайдшоу.Enabled)
    End Sub

    <Fact>
    Public Sub Adding_a_folder_with_no_audio_shows_the_message_and_keeps_the_history()
        Dim empty = player.NewFolder()
        ' The only file is zero bytes long and has an .Mp3 extension in mixed case.
        File.WriteAllText(Path.Combine(empty, "a.Mp3"), "")
        player.Start()

        Assert.Equal({"Внимание!"}, player.ChooseFolder(Form.AddFolder, empty))

        ' The Player constructor deleted HistoryFile, so its absence shows nothing was written.
        Assert.False(File.Exists(Player.HistoryFile))
        Assert.Empty(Form.ComboBox1.Items)
        Assert.NotEqual(WMPLib.WMPPlayState.wmppsPlaying, Form.MediaPlayer_Музыка.playState)
    End Sub

    <Fact>
    Public Sub One_track_repeats_and_the_arrows_step_to_its_neighbours()
        ' Each 1 s track is CInt(1 / 0.78) = 1 copy of the placeholder, about 0.78 s, so the
        ' repeat comes quickly.
        Dim music = player.MusicFolder(("a.mp3", "Песня a", 1), ("b.mp3", "Песня b", 1), ("c.mp3", "Песня c", 1))
        player.StartWith(music)

        Form.ComboBox2.SelectedIndex = 0
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = TagOf(0)))
        Assert.Equal("1/3", Form.Label_номер_количество.Text)
        ' Blanking the label makes the next wait pass only when the same track writes its tag
        ' again.
        Form.Label1_tag.Text = ""
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = TagOf(0)), "the track starts again")

        player.Press(Form.BtnNext)
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = TagOf(1)))
        Assert.Equal("2/3", Form.Label_номер_количество.Text)
        ' Two presses from the second track end on the third, the last one, as the "3/3" check
        ' shows.
        player.Press(Form.BtnNext)
        player.Press(Form.BtnNext)
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = TagOf(2)))
        Assert.Equal("3/3", Form.Label_номер_количество.Text)
        player.Press(Form.BtnPrew)
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = TagOf(1)))
        Assert.Equal("2/3", Form.Label_номер_количество.Text)
    End Sub

    <Fact>
    Public Sub The_countdown_holds_on_pause_goes_on_after_it_and_stop_shows_the_duration()
        ' 8 s gives CInt(8 / 0.78) = 10 copies, about 7.8 s, shown rounded as "00:08"; the label
        ' then counts down.
        Dim music = player.MusicFolder(("a.mp3", "Песня", 8))
        player.PlayFolder(music)
        Assert.True(Player.WaitFor(Function() Form.Label_timer.Text = "00:08"))
        Assert.Equal("= Песня =", Form.Label1_tag.Text)
        Assert.Equal("1/1", Form.Label_номер_количество.Text)
        Assert.True(Player.WaitFor(Function() Form.Label_timer.Text = "00:07"))

        ' X = 100 is where a cover click toggles pause; the pump shows the countdown holding at
        ' "00:07".
        player.ClickCover(100)
        Player.Pump(1500)
        Assert.Equal("00:07", Form.Label_timer.Text)
        player.ClickCover(100)
        Assert.True(Player.WaitFor(Function() Form.Label_timer.Text = "00:06"))

        ' Stop is called on the control itself; the label goes back to the full duration and stays
        ' there.
        Form.MediaPlayer_Музыка.Ctlcontrols.stop()
        Assert.True(Player.WaitFor(Function() Form.Label_timer.Text = "00:08"))
        Player.Pump(1200)
        Assert.Equal("00:08", Form.Label_timer.Text)
    End Sub

    <Fact>
    Public Sub A_click_on_the_tag_switches_between_the_title_and_the_file_name()
        Dim music = player.MusicFolder(("track.mp3", "Название", 30))
        player.StartWith(music)
        ' Clicked before Play, so the file-name choice must hold when the track starts.
        Player.Fire(Form.Label1_tag, "OnClick", EventArgs.Empty)
        player.Press(Form.Play)
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = "= track.mp3 ="))

        Player.Fire(Form.Label1_tag, "OnClick", EventArgs.Empty)
        ' Each further click flips between the title tag and the file name with its extension.
        Assert.Equal("= Название =", Form.Label1_tag.Text)
        Player.Fire(Form.Label1_tag, "OnClick", EventArgs.Empty)
        Assert.Equal("= track.mp3 =", Form.Label1_tag.Text)
    End Sub

    <Fact>
    Public Sub A_tag_longer_than_the_label_scrolls_and_starts_again()
        ' With the "= " and " =" frame the text is 37 characters.
        Dim title = "Очень длинное название этой песни"
        Dim music = player.MusicFolder(("a.mp3", title, 30))
        player.PlayFolder(music)
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = "= " & title & " ="))

        ' The full text holds for at least 1.5 s before scrolling begins.
        Player.Pump(1500)
        Assert.Equal("= " & title & " =", Form.Label1_tag.Text)
        ' Scrolling drops leading characters until 29 remain, keeping the end of the text.
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text.Length = 29))
        Assert.EndsWith("песни =", Form.Label1_tag.Text)
        ' The shortened text stays for at least 3 s before the full text comes back.
        Player.Pump(3000)
        Assert.Equal(29, Form.Label1_tag.Text.Length)
        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = "= " & title & " ="))
    End Sub

    <Fact>
    Public Sub The_sounds_tab_loops_its_four_sounds()
        player.Start()

        player.Press(Form.Button_Шумы_в_аэропорту)
        player.Press(Form.Button_Терминал)
        player.Press(Form.Button_Радиообмен)
        player.Press(Form.Button_Гром)
        Player.Pump(1500)

        ' Relative paths are resolved against the current folder, as newMedia does with
        ' GetFullPath, so each player must have loaded its file from the working folder.
        Dim sounds = {(Form.MediaPlayer_Шумы_в_аэропорту, "AirportEnvironment.mp3"), (Form.MediaPlayer_Терминал, Path.Combine("Terminal", "Terminal.mp3")),
                      (Form.MediaPlayer_Радиообмен, Path.Combine("Radio", "Radio.mp3")), (Form.MediaPlayer_Гром, "Thunder.mp3")}
        For Each sound In sounds
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, sound.Item1.playState)
            Assert.Equal(Path.GetFullPath(sound.Item2), sound.Item1.currentMedia.sourceURL)
        Next
    End Sub

    <Fact>
    Public Sub A_theme_plays_on_the_music_player_and_blanks_the_track_number()
        Dim music = player.MusicFolder(("a.mp3", "Песня", 30))
        player.PlayFolder(music)
        Assert.True(Player.WaitFor(Function() Form.Label_номер_количество.Text = "1/1"))

        player.Press(Form.Theme3)

        Assert.True(Player.WaitFor(Function() Form.Label1_tag.Text = "= FSX03 ="))
        Assert.Equal(Path.GetFullPath("FSX03.mp3"), Form.MediaPlayer_Музыка.currentMedia.sourceURL)
        ' A theme leaves the track counter blank.
        Assert.Equal("", Form.Label_номер_количество.Text)
        Assert.Equal("00:01", Form.Label_timer.Text)
    End Sub
End Class
