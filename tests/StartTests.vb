''' <summary>
''' Checks what the window takes from the saved files when it opens and what it writes back: the
''' folder history, the last folder, always-on-top, hiding the cover, the opacity and the slideshow
''' pause. Files are prepared with SaveSettings and HistoryFile before Start, and a second Start
''' shows what a change has saved.
''' </summary>
Public Class StartTests
    Inherits PlayerTests

    <Fact>
    Public Sub Start_restores_the_history_the_saved_folder_and_the_settings_without_playing()
        Dim music = player.MusicFolder(("b.mp3", Nothing, 1), ("a.wav", Nothing, 1))
        ' Only the audio files must reach ComboBox2; the text file is left out.
        File.WriteAllText(Path.Combine(music, "notes.txt"), "")
        Dim other = player.NewFolder()
        File.WriteAllLines(Player.HistoryFile, {music, other})
        ' Opacity 1, pause "7", not on top, cover hidden.
        Player.SaveSettings(music, 1, "7", False, True)

        Dim form = player.Start()

        Assert.Equal(music, form.ComboBox1.Text)
        Assert.Equal({music, other}, form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({"a.wav", "b.mp3"}, form.ComboBox2.Items.Cast(Of String)().OrderBy(Function(name) name))
        Assert.False(form.TopMost)
        Assert.False(form.CheckBox_TopAll.Checked)
        Assert.True(form.CheckBox_Cover.Checked)
        Assert.Equal("7", form.TextBox_пауза_в_слайдшоу.Text)
        Assert.Equal(7000, form.Timer_слайдшоу.Interval)
        Assert.StartsWith("FSX Player", form.RichTextBox1.Text)
        ' Nothing plays on opening, even after 200 ms of message loop.
        Player.Pump(200)
        Assert.NotEqual(WMPLib.WMPPlayState.wmppsPlaying, form.MediaPlayer_Музыка.playState)
    End Sub

    <Fact>
    Public Sub The_tab_headers_stand_above_the_pages_and_a_click_on_one_opens_its_tab()
        Dim form = player.Start()
        ' Header 1 belongs to TabPage4; its rectangle must have height and sit above the pages.
        Dim header = form.TabControl1.GetTabRect(1)

        Assert.True(header.Height > 0)
        Assert.True(form.TabPage5.Top >= header.Bottom)
        ' The press lands 5 pixels into the header, halfway down.
        Player.Fire(form.TabControl1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, header.X + 5, header.Y + header.Height \ 2, 0))
        Assert.Same(form.TabPage4, form.TabControl1.SelectedTab)
    End Sub

    <Fact>
    Public Sub A_saved_folder_that_no_longer_exists_is_dropped_from_the_history_and_the_settings()
        Dim music = player.MusicFolder(("a.mp3", Nothing, 1))
        ' A path inside an existing folder that is never created.
        Dim gone = Path.Combine(music, "gone")
        File.WriteAllLines(Player.HistoryFile, {gone, music})
        ' The missing folder is also the saved last folder, with always-on-top on.
        Player.SaveSettings(gone, 1, "20", True, False)

        Dim form = player.Start()

        Assert.Equal("", form.ComboBox1.Text)
        Assert.Equal({music}, form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({music}, File.ReadAllLines(Player.HistoryFile))
        Assert.Empty(form.ComboBox2.Items)
        ' The other settings still load although the folder is dropped.
        Assert.True(form.TopMost)
    End Sub

    <Fact>
    Public Sub Removing_the_shown_folder_rewrites_the_history_and_the_settings_with_the_next()
        Dim first = player.MusicFolder(("a.mp3", Nothing, 1))
        Dim second = player.MusicFolder(("b.mp3", Nothing, 1))
        File.WriteAllLines(Player.HistoryFile, {first, second})
        Dim form = player.StartWith(first)

        ' The next folder becomes current and is saved as the last one, as the restart below
        ' reads.
        player.Press(form.BtnMinus)

        Assert.Equal({second}, File.ReadAllLines(Player.HistoryFile))
        Assert.Equal({second}, form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal(second, form.ComboBox1.Text)
        Assert.Equal(second, player.Start().ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub Removing_the_last_folder_leaves_an_empty_history_that_the_next_start_takes()
        player.Start()
        ' With no history file yet, removing still writes an empty one.
        player.Press(player.Form.BtnMinus)
        Assert.Empty(File.ReadAllLines(Player.HistoryFile))
        Dim music = player.MusicFolder(("a.mp3", Nothing, 1))
        File.WriteAllLines(Player.HistoryFile, {music})
        player.StartWith(music)

        player.Press(player.Form.BtnMinus)

        Assert.Empty(File.ReadAllLines(Player.HistoryFile))
        Dim form = player.Start()
        ' An empty history leaves no folder shown and always-on-top off.
        Assert.Equal("", form.ComboBox1.Text)
        Assert.False(form.CheckBox_TopAll.Checked)
    End Sub

    <Fact>
    Public Sub Always_on_top_hide_cover_and_opacity_are_saved_and_come_back_at_the_next_start()
        Dim music = player.MusicFolder(("a.mp3", Nothing, 30))
        Player.AddImage(music, "cover.png", 40)
        Player.SaveSettings(music, 1, "20", True, False)
        Dim form = player.Start()
        player.Press(form.Play)
        Assert.True(form.TopMost)

        form.CheckBox_TopAll.Checked = False
        form.CheckBox_Cover.Checked = True
        ' Value 5 must give an opacity of 0.6; OnScroll is fired as a drag of the slider would.
        form.TrackBar1.Value = 5
        Player.Fire(form.TrackBar1, "OnScroll", EventArgs.Empty)

        Assert.False(form.TopMost)
        ' Hiding the cover leaves the 1-pixel-wide image and stops the slideshow.
        Assert.Equal(1, form.PictureBox_Обложка.BackgroundImage.Width)
        Assert.False(form.Timer_слайдшоу.Enabled)
        Assert.Equal(0.6, form.Opacity, 3)
        ' Reopening shows each change was saved.
        form = player.Start()
        Assert.False(form.CheckBox_TopAll.Checked)
        Assert.False(form.TopMost)
        Assert.True(form.CheckBox_Cover.Checked)
        Assert.Equal(5, form.TrackBar1.Value)
        Assert.Equal(0.6, form.Opacity, 3)
    End Sub
End Class
