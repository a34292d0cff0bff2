''' <summary>
''' Checks the cover slideshow: which images of a folder it takes, the order it steps through them
''' on its timer and on cover clicks, the pause between slides and its saving, and the player that
''' slides in over the cover. Images are blank bitmaps told apart by width, so Shown reads the
''' current slide from BackgroundImage.Width.
''' </summary>
Public Class SlideshowTests
    Inherits PlayerTests

    Private Function Shown() As Integer
        Return Form.PictureBox_Обложка.BackgroundImage.Width
    End Function

    ''' <summary>
    ''' Plays a folder whose images are named by their widths; returns the widths in the order
    ''' that the folder lists them, the slideshow's order.
    ''' </summary>
    Private Function PlayFolderWithImages(ParamArray widths As Integer()) As Integer()
        Dim music = player.MusicFolder(("a.mp3", Nothing, 30))
        For Each width In widths
            Player.AddImage(music, width & ".png", width)
        Next
        player.PlayFolder(music)
        ' Read back from disk because the slideshow follows the folder's listing order, not the
        ' order the widths were given in.
        Return Directory.GetFiles(music, "*.png").Select(Function(file) CInt(Path.GetFileNameWithoutExtension(file))).ToArray()
    End Function

    <Fact>
    Public Sub The_slideshow_steps_through_the_images_over_5_KB_and_skips_smaller_ones()
        Dim music = player.MusicFolder(("a.mp3", Nothing, 30))
        Player.AddImage(music, "a.png", 41)
        ' Exactly 5120 bytes, so it falls on the excluded side; the other two keep the default
        ' 6000.
        Player.AddImage(music, "b.png", 42, 5120)
        ' PNG data under a .jpg name is still taken.
        Player.AddImage(music, "c.jpg", 43)
        ' A pause of "1" means 1 s per slide; 40 samples 100 ms apart span about four slides.
        player.PlayFolder(music, "1")

        Dim seen As New HashSet(Of Integer)
        For i = 1 To 40
            seen.Add(Shown())
            Player.Pump(100)
        Next

        Assert.Equal({41, 43}, seen.OrderBy(Function(width) width))
    End Sub

    <Fact>
    Public Sub The_slideshow_pause_is_applied_and_saved()
        player.Start()

        Form.TextBox_пауза_в_слайдшоу.Text = "3"

        ' The pause text is read as seconds: "3" gives 3000 ms at once, without a restart.
        Assert.Equal(3000, Form.Timer_слайдшоу.Interval)
        ' Start reopens the window, which must read back the saved "3".
        Assert.Equal("3", player.Start().TextBox_пауза_в_слайдшоу.Text)
        Assert.Equal(3000, Form.Timer_слайдшоу.Interval)
    End Sub

    <Fact>
    Public Sub Another_folder_gives_its_images_and_a_folder_without_any_gives_the_message()
        PlayFolderWithImages(41)
        Dim images = player.NewFolder()
        Player.AddImage(images, "a.bmp", 50)
        ' 1000 bytes is under the limit, so only a.bmp counts here and the next folder has no
        ' usable image.
        Player.AddImage(images, "small.png", 60, 1000)
        Dim none = player.NewFolder()
        Player.AddImage(none, "small.png", 60, 1000)

        Assert.Empty(player.ChooseFolder(Form.Button_выбрать_папку_с_изображениями, images))
        Assert.Equal(50, Shown())
        Assert.Same(Form.TabPage5, Form.TabControl1.SelectedTab)
        ' With no usable image the message appears and the earlier slides stay, as the click below
        ' confirms.
        Assert.Equal({"Внимание!"}, player.ChooseFolder(Form.Button_выбрать_папку_с_изображениями, none))
        ' Press left the button's tab shown, so the cover tab is selected again before clicking.
        Form.TabControl1.SelectedTab = Form.TabPage5
        player.ClickCover(230)
        Assert.Equal(50, Shown())
    End Sub

    <Fact>
    Public Sub Cover_clicks_step_back_toggle_playback_and_step_on_through_three_images()
        Dim order = PlayFolderWithImages(41, 42, 43)
        Assert.True(Player.WaitFor(Function() Form.MediaPlayer_Музыка.playState = WMPLib.WMPPlayState.wmppsPlaying))
        Assert.Equal(order(0), Shown())
        Dim first = Form.PictureBox_Обложка.BackgroundImage

        ' X = 230 steps forward and X = 10 steps back, wrapping at both ends.
        player.ClickCover(230)
        Assert.Equal(order(1), Shown())
        ' The slide left behind has been disposed, so reading its width throws.
        Assert.Throws(Of ArgumentException)(Function() first.Width)
        player.ClickCover(230)
        Assert.Equal(order(2), Shown())
        player.ClickCover(230)
        Assert.Equal(order(0), Shown())
        player.ClickCover(10)
        Assert.Equal(order(2), Shown())
        player.ClickCover(10)
        Assert.Equal(order(1), Shown())

        ' X = 100 toggles pause without changing the slide.
        player.ClickCover(100)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, Form.MediaPlayer_Музыка.playState)
        player.ClickCover(100)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Form.MediaPlayer_Музыка.playState)
    End Sub

    <Fact>
    Public Sub Cover_clicks_on_either_side_keep_the_only_image()
        PlayFolderWithImages(41)

        player.ClickCover(230)
        Assert.Equal(41, Shown())
        player.ClickCover(230)
        Assert.Equal(41, Shown())
        player.ClickCover(10)
        Assert.Equal(41, Shown())
    End Sub

    <Fact>
    Public Sub Moving_the_mouse_over_the_cover_shows_the_player_which_hides_again()
        PlayFolderWithImages(41)
        ' Hidden means parked at the bottom edge of TabPage5.
        Dim hidden As New Point(0, Form.TabPage5.Height)

        Player.Fire(Form.PictureBox_Обложка, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 100, 100, 0))

        ' The move shows the player at once at Y = 196; it must go back within 3 s.
        Assert.Equal(New Point(0, 196), Form.MediaPlayer_Музыка.Location)
        Assert.True(Player.WaitFor(Function() Form.MediaPlayer_Музыка.Location = hidden, 3))
    End Sub
End Class
