Imports System.Linq

Public Class StartTests
    Implements IDisposable

    Private ReadOnly player As New Player

    <Fact>
    Public Sub Start_restores_the_history_the_saved_folder_and_the_settings_without_playing()
        Dim music = player.MusicFolder(("b.mp3", Nothing, 1), ("a.wav", Nothing, 1))
        File.WriteAllText(Path.Combine(music, "notes.txt"), "")
        Dim other = player.NewFolder()
        File.WriteAllLines(Player.HistoryFile, {music, other})
        Player.SaveSettings(music, 1, "7", False, True)

        Dim form = player.Start()

        Assert.Equal(music, form.ComboBox1.Text)
        Assert.Equal({music, other}, form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({"a.wav", "b.mp3"}, form.ComboBox2.Items.Cast(Of String)().OrderBy(Function(name) name))
        Assert.False(form.TopMost)
        Assert.False(form.CheckBox_TopAll.Checked)
        Assert.True(form.CheckBox_Cover.Checked)
        Assert.Equal("7", form.TextBox_пауза_в_слайдшоу.Text.Trim())
        Assert.Equal(7000, form.Timer_слайдшоу.Interval)
        Player.Pump(200)
        Assert.NotEqual(WMPLib.WMPPlayState.wmppsPlaying, form.MediaPlayer_Музыка.playState)
    End Sub

    <Fact>
    Public Sub A_saved_folder_that_no_longer_exists_is_dropped_from_the_history_and_the_settings()
        Dim music = player.MusicFolder(("a.mp3", Nothing, 1))
        Dim gone = Path.Combine(music, "gone")
        File.WriteAllLines(Player.HistoryFile, {gone, music})
        Player.SaveSettings(gone, 1, "20", True, False)

        Dim form = player.Start()

        Assert.Equal("", form.ComboBox1.Text)
        Assert.Equal({music}, form.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({music}, File.ReadAllLines(Player.HistoryFile))
        Assert.Empty(form.ComboBox2.Items)
        Assert.True(form.TopMost)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        player.Dispose()
    End Sub
End Class
