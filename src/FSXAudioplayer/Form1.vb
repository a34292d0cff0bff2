' Plays the audio files of a chosen folder through a Windows Media Player control, shows that
' folder's larger images as a clickable slideshow cover, and runs separate looping players for
' ambient sounds, radio chatter and terminal announcements. A folder path in ComboBox1 flows
' through Список_файлов, which fills Файлы_плейлиста and Изображения with their counts, then
' Создание_плейлиста_из_папки turns those paths into the player's playlist.
' MediaPlayer_Музыка_PlayStateChange and several timers then drive the track label, the countdown
' and the image rotation. Folder history is a plain text file and the other settings are five
' records of a random-access file, both under Userfolder. Form1_Load reads those records back
' before it sets Файл_Lastfolder_освобожден, so writes to that file start only after loading.
Imports System.IO
Namespace FSXAudioplayer
Public Class Form1
    ''' <summary>
    ''' Per-user application data folder; both the history file and the settings file are built from
    ''' it in Form1_Load.
    ''' </summary>
    Public Userfolder As String
    ''' <summary>
    ''' Full paths of the folder-history text file (one folder per line, newest first) and of the
    ''' random-access settings file.
    ''' </summary>
    Dim История_папок, Последняя_проигрываемая_папка As String
    Dim Выбранная_папка, Радио_папка, Вокзал_папка As String
    ''' <summary>
    ''' Full paths of the playable audio and the qualifying images of the current folder, filled by
    ''' Список_файлов; only the first Число_файлов_в_папке and Число_изображений_в_папке entries are
    ''' valid.
    ''' </summary>
    Dim Файлы_плейлиста(), Изображения() As String
    Dim Число_файлов_в_папке, Число_изображений_в_папке As Integer
    ''' <summary>
    ''' Playlists built for the music, radio and terminal players; each build replaces the previous
    ''' one.
    ''' </summary>
    Dim newList, RadioList, TerminalList As WMPLib.IWMPPlaylist
    ''' <summary>
    ''' Stays False until Form1_Load has read the settings, and gates every write to the settings
    ''' file.
    ''' </summary>
    Dim Файл_Lastfolder_освобожден As Boolean
    ''' <summary>
    ''' The music player's designer position, and a position at the bottom edge of TabPage5 where it
    ''' is parked out of view.
    ''' </summary>
    Dim Место_скрытого_плеера, Место_плеера As Point
    Dim Прозрачность As Double
    Dim Путь As String
    ''' <summary>
    ''' Seconds left in the current track, counted down by Timer_остаток_песни_Tick.
    ''' </summary>
    Dim Оставшееся_время_проигрывания As Integer
    Dim была_нажата_пауза As Boolean
    ''' <summary>
    ''' Remaining seconds saved on pause, so resuming does not restart the countdown from the full
    ''' duration.
    ''' </summary>
    Dim Значение_когда_нажали_паузу As Integer
    Dim Показывать_ID3_тэг As Boolean
    Dim ID3_тэг_последней_проигрываемой_песни As String
    Dim включена_тема_FSX As Boolean
    Dim Секунды_без_движения_мыши As Integer
    ''' <summary>
    ''' Full label text saved before scrolling starts, so Timer_прокрутка_тэга_Tick can restore it
    ''' after trimming.
    ''' </summary>
    Dim Длинный_тэг As String
    Dim Минимальная_длина_тэга_до_автоскроллинга As Integer
    Dim пауза_до_скроллинга, пауза_после_скроллинга As Integer
    ''' <summary>
    ''' Slideshow position, normally one past the index of the image on screen; the tick, the click
    ''' handler and the double-click handler all rely on that.
    ''' </summary>
    Dim Изображение_в_слайдшоу As Integer
    Dim Поверх_всех_окон As Boolean
    Dim Не_показывать_обложку As Boolean

    ''' <summary>
    ''' Restores the history and settings, lists the saved folder without starting playback, and
    ''' parks the music player at Место_скрытого_плеера.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Application.UserAppDataPath points to a per-user folder, so history and settings are
        ' kept apart for each Windows user.
        Userfolder = Application.UserAppDataPath
        История_папок = Path.Combine(Userfolder, "folder")
        Последняя_проигрываемая_папка = Path.Combine(Userfolder, "Lastfolder")
        Радио_папка = "Radio"
        Вокзал_папка = "Terminal"
        Место_плеера = MediaPlayer_Музыка.Location
        Место_скрытого_плеера = New Point(0, TabPage5.Height)
        Минимальная_длина_тэга_до_автоскроллинга = CInt(Label1_tag.Width / 5.8)
        ' Pruning runs first, so folders deleted since the last run never reach the drop-down.
        If File.Exists(История_папок) Then
            Удаление_несуществующих_путей_из_файла_folder()
            Dim reader As New StreamReader(История_папок)
            Do While reader.Peek <> -1
                Выбранная_папка = reader.ReadLine
                Me.ComboBox1.Items.Add(Выбранная_папка)
            Loop
            reader.Close()
        End If

        If File.Exists(Последняя_проигрываемая_папка) Then
            Dim fileInfo As New IO.FileInfo(Последняя_проигрываемая_папка)
            ' The fifth record starts at byte 616 (4 × 154), so a file holding all five records is
            ' longer than 600 bytes; a shorter file lacks later records and is removed instead of
            ' being read.
            If fileInfo.Length < 600 Then
                File.Delete(Последняя_проигрываемая_папка)
            End If
        End If


        If File.Exists(Последняя_проигрываемая_папка) Then
            ' Record length 154; records 1 to 5 hold the folder path, the opacity, the slideshow
            ' pause text, the on-top flag and the hide-cover flag, in the order
            ' Сохраняем_настройки_в_файл writes them.
            FileOpen(1, Последняя_проигрываемая_папка, OpenMode.Random, , , 154)
            FileGet(1, Путь, 1)
            FileGet(1, Прозрачность, 2)
            ' Filling the text box raises TextBox_пауза_в_слайдшоу_TextChanged, which sets the
            ' slideshow interval; its own save is skipped because the flag is still False.
            FileGet(1, Me.TextBox_пауза_в_слайдшоу.Text, 3)
            FileGet(1, Поверх_всех_окон, 4)
            FileGet(1, Не_показывать_обложку, 5)
            FileClose(1)
            ' The slider's rule, as in TrackBar1_Scroll: the window is 0.1 more opaque than the
            ' stored value.
            Me.Opacity = 0.1 + Прозрачность 'устанавливаем прозрачность
            ' Maps the stored opacity back to the slider position: 0.5 gives 4.9, which CInt
            ' rounds to 5.
            Me.TrackBar1.Value = CInt(Прозрачность * 10 - 0.1)
            ' A saved folder that no longer exists is cleared, so nothing is listed and the
            ' drop-down starts empty.
            If Not System.IO.Directory.Exists(Путь) Then
                Путь = ""
            End If
            Me.ComboBox1.Text = Путь
        End If
        Файл_Lastfolder_освобожден = True
        ' The folder is only listed here; no playlist is built, and the stop below keeps the
        ' player silent until the user starts it.
        If Me.ComboBox1.Text <> "" Then
            Список_файлов(Me.ComboBox1.Text)
        End If
        Me.FolderBrowserDialog1.SelectedPath = Путь
        Me.MediaPlayer_Музыка.Ctlcontrols.stop()
        ' Parks the player out of view; PictureBox_Обложка_MouseMove brings it back.
        Me.MediaPlayer_Музыка.Location = Место_скрытого_плеера
        If File.Exists(История_папок) Then
            ComboBox1.DropDownWidth = Длина_выпадающего_списка()
        End If
        Показывать_ID3_тэг = True
        ' If these assignments change the check boxes, their CheckedChanged handlers run and, now
        ' that the flag is set, write the settings back unchanged.
        If Поверх_всех_окон = True Then
            CheckBox_TopAll.Checked = True
            Me.TopMost = True
        Else
            Me.TopMost = False
            CheckBox_TopAll.Checked = False
        End If
        If Не_показывать_обложку = True Then
            CheckBox_Cover.Checked = True
        Else
            CheckBox_Cover.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Reads every history line into memory and closes the reader before the writer truncates the
    ''' same file, then writes back only lines that name an existing directory, keeping their order.
    ''' </summary>
    Private Sub Удаление_несуществующих_путей_из_файла_folder()
        Dim Массив_папки(60) As String
        Dim i As Integer = 0
        Dim reader As New StreamReader(История_папок)
        Do While reader.Peek <> -1
            Массив_папки(i) = reader.ReadLine
            i = i + 1
        Loop
        reader.Close()
        Dim writer As New StreamWriter(История_папок)
        For i1 As Integer = 0 To i - 1
            If System.IO.Directory.Exists(Массив_папки(i1)) Then
                writer.WriteLine(Массив_папки(i1))
            End If
        Next
        writer.Close()
    End Sub
    ''' <summary>
    ''' Skipped while Form1_Load is still running. Record 2 is the slider position divided by 10,
    ''' the same value TrackBar1_Scroll writes, and record 3 stores the pause text as typed, valid
    ''' or not.
    ''' </summary>
    Private Sub Сохраняем_настройки_в_файл()
        If Файл_Lastfolder_освобожден Then
            FileOpen(1, Последняя_проигрываемая_папка, OpenMode.Random, , , 154)
            ' A value longer than the record throws; Finally still closes file number 1, so later
            ' saves can open it again.
            Try
                FilePut(1, ComboBox1.Text, 1)
                FilePut(1, TrackBar1.Value / 10, 2)
                FilePut(1, TextBox_пауза_в_слайдшоу.Text, 3)
                FilePut(1, Поверх_всех_окон, 4)
                FilePut(1, Не_показывать_обложку, 5)
            Finally
                FileClose(1)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sorts the files of one folder, ignoring subfolders, into the playlist array and the image
    ''' array. ComboBox2 receives bare file names in the same order as Файлы_плейлиста, so item i
    ''' there names entry i of the array.
    ''' </summary>
    Private Sub Список_файлов(ByVal список As String)
        ComboBox2.Items.Clear()
        Dim Массив_Файлы() As String = Directory.GetFiles(список)
        ' Both arrays are sized to the total file count, so neither counter can pass their bounds;
        ' ReDim also drops the previous folder's entries.
        ReDim Файлы_плейлиста(Массив_Файлы.Length - 1), Изображения(Массив_Файлы.Length - 1)
        Число_файлов_в_папке = 0
        Число_изображений_в_папке = 0
        For Each Файл As String In Массив_Файлы
            ' The extension must be all lower case or all upper case; a file ending in ".Mp3"
            ' matches neither list and is skipped.
            If Path.GetExtension(Файл) = ".mp3" Or Path.GetExtension(Файл) = ".MP3" _
            Or Path.GetExtension(Файл) = ".wav" _
            Or Path.GetExtension(Файл) = ".WAV" _
            Or Path.GetExtension(Файл) = ".flac" _
            Or Path.GetExtension(Файл) = ".FLAC" Then
                Файлы_плейлиста(Число_файлов_в_папке) = Файл
                Файл = FileIO.FileSystem.GetName(Файл)
                ' Only audio names are shortened here, so the image test below still receives full
                ' paths for images.
                ComboBox2.Items.Add(Файл)
                Число_файлов_в_папке = Число_файлов_в_папке + 1
            End If
            If Path.GetExtension(Файл) = ".BMP" Or Path.GetExtension(Файл) = ".bmp" _
            Or Path.GetExtension(Файл) = ".jpg" Or Path.GetExtension(Файл) = ".JPG" _
            Or Path.GetExtension(Файл) = ".jpeg" Or Path.GetExtension(Файл) = ".JPEG" _
            Or Path.GetExtension(Файл) = ".png" Or Path.GetExtension(Файл) = ".PNG" Then
                Dim FileInfo As System.IO.FileInfo = New System.IO.FileInfo(Файл)
                ' Images of 5120 bytes or less are left out; количество_изображений_в_папке and
                ' the image-folder button use the same threshold, so their counts agree.
                If FileInfo.Length > 5 * 1024 Then 'изображения, более 5 Кбайт
                    Изображения(Число_изображений_в_папке) = Файл
                    Число_изображений_в_папке = Число_изображений_в_папке + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Requires Список_файлов to have run for the same folder, since it reads only the first
    ''' Число_файлов_в_папке paths. Each call starts a new playlist under the same name, loops it,
    ''' shows the player at Место_плеера and starts playback.
    ''' </summary>
    Private Sub Создание_плейлиста_из_папки()
        newList = Me.MediaPlayer_Музыка.newPlaylist("FSPlayerPlaylist", "")
        For i As Integer = 0 To Число_файлов_в_папке - 1
            newList.appendItem(Me.MediaPlayer_Музыка.newMedia(Файлы_плейлиста(i)))
        Next
        Me.MediaPlayer_Музыка.currentPlaylist = newList
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Height = 44
        Me.MediaPlayer_Музыка.Location = Место_плеера
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' Sets the cover to the given image file, choosing its layout from the aspect ratio.
    ''' </summary>
    Private Sub Адаптированный_вывод_картинки(ByVal Картинка As String)
        ' A picture whose longer side exceeds the shorter by more than 5% keeps its proportions
        ' with Zoom; a near-square one is stretched to fill. 1000×900 gives 1.11 and Zoom, and
        ' 1000×980 gives 1.02 and Stretch. A square image takes the second branch with ratio 1.
        ' The file is loaded once and shown; the picture it replaces is disposed, which releases
        ' that file.
        Dim Изображение As Image = Drawing.Image.FromFile(Картинка)
        If Изображение.Width > Изображение.Height Then
            If (Изображение.Width / Изображение.Height) > 1.05 Then
                PictureBox_Обложка.BackgroundImageLayout = ImageLayout.Zoom
            Else
                PictureBox_Обложка.BackgroundImageLayout = ImageLayout.Stretch
            End If
        Else
            If (Изображение.Height / Изображение.Width) > 1.05 Then
                PictureBox_Обложка.BackgroundImageLayout = ImageLayout.Zoom
            Else
                PictureBox_Обложка.BackgroundImageLayout = ImageLayout.Stretch
            End If
        End If
        PictureBox_Обложка.BackgroundImage.Dispose()
        PictureBox_Обложка.BackgroundImage = Изображение
    End Sub

    ''' <summary>
    ''' "Radio" is a relative path, resolved against the process's current directory. Only mp3 and
    ''' wav are taken; flac is not. With shuffle on, next() moves to a shuffled item before play
    ''' starts.
    ''' </summary>
    Private Sub Создание_плейлиста_радиостанции_из_папки()
        RadioList = Me.MediaPlayer_Радиообмен.newPlaylist("RadioPlaylist", "")
        Dim Массив_Файлы() As String = Directory.GetFiles(Радио_папка)
        For Each Файл As String In Массив_Файлы
            If Path.GetExtension(Файл) = ".mp3" Or Path.GetExtension(Файл) = ".MP3" _
            Or Path.GetExtension(Файл) = ".wav" Or Path.GetExtension(Файл) = ".WAV" Then
                RadioList.appendItem(Me.MediaPlayer_Радиообмен.newMedia(Файл))
            End If
        Next
        Me.MediaPlayer_Радиообмен.currentPlaylist = RadioList
        Me.MediaPlayer_Радиообмен.settings.setMode("Loop", True)
        Me.MediaPlayer_Радиообмен.settings.setMode("shuffle", True)
        Me.MediaPlayer_Радиообмен.Ctlcontrols.next()
        Me.MediaPlayer_Радиообмен.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' Same steps as the radio playlist, reading the relative "Terminal" folder into the terminal
    ''' player.
    ''' </summary>
    Private Sub Создание_плейлиста_терминала_из_папки()
        TerminalList = Me.MediaPlayer_Терминал.newPlaylist("TerminalPlaylist", "")
        Dim Массив_Файлы() As String = Directory.GetFiles(Вокзал_папка)
        For Each Файл As String In Массив_Файлы
            If Path.GetExtension(Файл) = ".mp3" Or Path.GetExtension(Файл) = ".MP3" _
            Or Path.GetExtension(Файл) = ".wav" Or Path.GetExtension(Файл) = ".WAV" Then
                TerminalList.appendItem(Me.MediaPlayer_Терминал.newMedia(Файл))
            End If
        Next
        Me.MediaPlayer_Терминал.currentPlaylist = TerminalList
        Me.MediaPlayer_Терминал.settings.setMode("Loop", True)
        Me.MediaPlayer_Терминал.settings.setMode("shuffle", True)
        Me.MediaPlayer_Терминал.Ctlcontrols.next()
        Me.MediaPlayer_Терминал.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' Scans the history file for its longest line to size the drop-down list.
    ''' </summary>
    Private Function Длина_выпадающего_списка() As Integer
        Dim Макс_длина As Integer = 0
        Dim Массив_папки(60) As String
        Dim i As Integer = 0
        Dim reader As New StreamReader(История_папок)
        Do While reader.Peek <> -1
            Массив_папки(i) = Len(reader.ReadLine)
            i = i + 1
        Loop
        reader.Close()
        ' The widest path sets the drop-down width at 5.8 pixels per character; a 40-character
        ' path gives 232 pixels. An empty history gives 1, the least width that the ComboBox takes.
        For i1 As Integer = 0 To i - 1
            If Массив_папки(i1) > Макс_длина Then Макс_длина = Массив_папки(i1)
        Next
        Длина_выпадающего_списка = Math.Max(CInt(Макс_длина * 5.8), 1)
    End Function

    ''' <summary>
    ''' Counts audio files with the same extension list as Список_файлов, without touching the
    ''' playlist state, so a folder can be rejected before anything changes.
    ''' </summary>
    Private Function количество_аудио_файлов_в_папке(ByVal папка As String) As Integer
        Dim Массив_Файлы() As String = Directory.GetFiles(папка)
        Dim Количество_аудиофайлов_в_папке As Integer = 0
        For Each Файл As String In Массив_Файлы
            If Path.GetExtension(Файл) = ".mp3" Or Path.GetExtension(Файл) = ".MP3" _
            Or Path.GetExtension(Файл) = ".wav" Or Path.GetExtension(Файл) = ".WAV" _
            Or Path.GetExtension(Файл) = ".flac" Or Path.GetExtension(Файл) = ".FLAC" Then
                Количество_аудиофайлов_в_папке += 1
            End If
        Next
        Return Количество_аудиофайлов_в_папке
    End Function

    ''' <summary>
    ''' Counts images with the same extensions and size threshold as Список_файлов, so a zero here
    ''' means the slideshow would be empty.
    ''' </summary>
    Private Function количество_изображений_в_папке(ByVal папка As String) As Integer
        Dim Массив_Файлы() As String = Directory.GetFiles(папка)
        Dim Счетчик_изображений As Integer = 0
        For Each Файл As String In Массив_Файлы
            If Path.GetExtension(Файл) = ".BMP" Or Path.GetExtension(Файл) = ".bmp" _
            Or Path.GetExtension(Файл) = ".jpg" Or Path.GetExtension(Файл) = ".JPG" _
            Or Path.GetExtension(Файл) = ".jpeg" Or Path.GetExtension(Файл) = ".JPEG" _
            Or Path.GetExtension(Файл) = ".png" Or Path.GetExtension(Файл) = ".PNG" Then
                Dim fileinfo As System.IO.FileInfo = New System.IO.FileInfo(Файл)
                If fileinfo.Length > 5 * 1024 Then '5120 байт
                    Счетчик_изображений += 1
                End If
            End If
        Next
        Return Счетчик_изображений
    End Function

    ''' <summary>
    ''' Splits seconds into zero-padded minutes and seconds. For 125 the floor gives 2 minutes, and
    ''' (125/60 − 2) × 60 is rounded on assignment to 5, giving "02:05". Minutes are not capped, so
    ''' 6000 gives "100:00".
    ''' </summary>
    Public Function формат_минуты_секунды(ByVal время_в_секундах As Integer) As String
        Dim Минуты, Секунды As Integer
        Dim Минуты_до_10, Секунды_с_нулем As String
        Минуты = Math.Floor(время_в_секундах / 60)
        Секунды = (время_в_секундах / 60 - Минуты) * 60
        If Минуты < 10 Then Минуты_до_10 = "0" & Минуты Else Минуты_до_10 = Минуты
        If Секунды < 10 Then Секунды_с_нулем = "0" & Секунды Else Секунды_с_нулем = Секунды
        формат_минуты_секунды = Минуты_до_10 & ":" & Секунды_с_нулем
    End Function

    Private Sub Кнопка_звуки_в_аэропорту_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Шумы_в_аэропорту.Click
        ' A relative file name, resolved against the current directory; loop mode keeps the sound
        ' running until it is stopped.
        Me.MediaPlayer_Шумы_в_аэропорту.URL = "AirportEnvironment.mp3"
        Me.MediaPlayer_Шумы_в_аэропорту.settings.setMode("Loop", True)
        Me.MediaPlayer_Шумы_в_аэропорту.Ctlcontrols.play()
    End Sub

    Private Sub Кнопка_Объявления_в_аэровокзале_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Терминал.Click
        Создание_плейлиста_терминала_из_папки()
    End Sub

    Private Sub Кнопка_Гром_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Гром.Click
        ' Same loop setup as the airport sound, using the relative file Thunder.mp3.
        Me.MediaPlayer_Гром.URL = "Thunder.mp3"
        Me.MediaPlayer_Гром.settings.setMode("Loop", True)
        Me.MediaPlayer_Гром.Ctlcontrols.play()
    End Sub

    Private Sub Кнопка_Радиостанция_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Радиообмен.Click
        Создание_плейлиста_радиостанции_из_папки()
    End Sub

    ''' <summary>
    ''' Plays a fixed theme file in the music player in place of the folder playlist. The flag tells
    ''' MediaPlayer_Музыка_PlayStateChange to leave the track counter blank, and clearing
    ''' ComboBox2.Text drops the shown track name.
    ''' </summary>
    Private Sub Theme1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Theme1.Click
        Me.MediaPlayer_Музыка.URL = "FSX01.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    Private Sub Theme2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Theme2.Click
        Me.MediaPlayer_Музыка.URL = "FSX02.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    Private Sub Theme3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Theme3.Click
        Me.MediaPlayer_Музыка.URL = "FSX03.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    Private Sub Theme4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Theme4.Click
        Me.MediaPlayer_Музыка.URL = "FSX04.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    Private Sub Theme5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Theme5.Click
        Me.MediaPlayer_Музыка.URL = "FSX05.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    Private Sub Theme6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Theme6.Click
        Me.MediaPlayer_Музыка.URL = "FSX06.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    Private Sub Theme7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Theme7.Click
        Me.MediaPlayer_Музыка.URL = "FSX07.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    ''' <summary>
    ''' Same as Theme1_Click with the eighth theme file.
    ''' </summary>
    Private Sub Theme8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Theme8.Click
        Me.MediaPlayer_Музыка.URL = "FSX08.mp3"
        Me.MediaPlayer_Музыка.settings.setMode("Loop", True)
        Me.MediaPlayer_Музыка.Ctlcontrols.play()
        Me.ComboBox2.Text = ""
        включена_тема_FSX = True
    End Sub

    ''' <summary>
    ''' Saves the settings, lists the folder, builds and starts its playlist, then shows the first
    ''' image or the built-in cover.
    ''' </summary>
    Private Sub Кнопка_Пуск_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play.Click
        ' An empty or missing folder, as on a first start, has nothing to list or play.
        If Not Directory.Exists(ComboBox1.Text) Then Exit Sub
        Сохраняем_настройки_в_файл()
        Список_файлов(ComboBox1.Text)
        Создание_плейлиста_из_папки()
        ComboBox2.Text = ""
        включена_тема_FSX = False
        If Число_изображений_в_папке > 0 And Не_показывать_обложку = False Then
            Адаптированный_вывод_картинки(Изображения(0))
            ' Изображение_в_слайдшоу is not reset, so the next tick resumes from the counter's
            ' current value or wraps it to 0 if it is past the new count.
            Timer_слайдшоу.Enabled = True
        Else
            PictureBox_Обложка.BackgroundImage.Dispose()
            ' The current picture is disposed before the resource cover replaces it, so its file
            ' is released.
            PictureBox_Обложка.BackgroundImage = My.Resources.Cover
        End If
        TabControl1.SelectedTab = TabPage5
    End Sub

    ''' <summary>
    ''' Accepts a folder only if it holds at least one playable file, then plays it and puts it at
    ''' the top of the history.
    ''' </summary>
    Private Sub Кнопка_Добавить_папку_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFolder.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If количество_аудио_файлов_в_папке(FolderBrowserDialog1.SelectedPath) = 0 Then
                MsgBox("В выбранной папке нет аудиофайлов допустимого формата " _
                       & "(*.mp3, *.wav, *.flac)." & vbNewLine & _
                       "Содержимое вложенных папок не рассматривается.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Внимание!")
            Else
                Dim Выбранная_папка As String = FolderBrowserDialog1.SelectedPath
                ComboBox1.Text = Выбранная_папка
                ' A folder already in the history is added again, both to the box and to the file;
                ' Кнопка_Удалить_папку_Click removes every copy.
                ComboBox1.Items.Add(Выбранная_папка)
                Список_файлов(Выбранная_папка)
                FolderBrowserDialog1.SelectedPath = Выбранная_папка
                Dim Длина_списка_папок As Integer = 10
                Dim Массив_папки(60) As String
                ' Reading starts at index 1, so after the loop i − 1 is the number of old lines.
                Dim i As Integer = 1
                Dim reader As StreamReader
                If File.Exists(История_папок) Then
                    reader = New StreamReader(История_папок)
                    Do While reader.Peek <> -1
                        Массив_папки(i) = reader.ReadLine
                        i = i + 1
                    Loop
                    reader.Close()
                End If
                Dim writer As StreamWriter
                ' Creates the per-user folder if needed, since the first write to the history
                ' would fail without it.
                IO.Directory.CreateDirectory(Userfolder)
                writer = New StreamWriter(История_папок)
                writer.WriteLine(ComboBox1.Text)
                ' The new folder is written first, followed by at most 10 old lines, so the file
                ' never exceeds 11 lines. With 12 old lines, i is 13 and only the first 10 are
                ' kept; the oldest 2 are dropped.
                If i <= Длина_списка_папок Then
                    For i1 As Integer = 1 To i - 1
                        writer.WriteLine(Массив_папки(i1))
                    Next
                    writer.Close()
                Else
                    For i1 As Integer = 1 To Длина_списка_папок
                        writer.WriteLine(Массив_папки(i1))
                    Next
                    writer.Close()
                End If
                Создание_плейлиста_из_папки()
                Сохраняем_настройки_в_файл()
                включена_тема_FSX = False
                If Число_изображений_в_папке > 0 And Не_показывать_обложку = False Then
                    Адаптированный_вывод_картинки(Изображения(0))
                    Timer_слайдшоу.Enabled = True
                Else
                    PictureBox_Обложка.BackgroundImage.Dispose()
                    PictureBox_Обложка.BackgroundImage = My.Resources.Cover
                End If
                TabControl1.SelectedTab = TabPage5
                ComboBox1.DropDownWidth = Длина_выпадающего_списка() 'меняем длину выпадающего списка
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the folder shown in ComboBox1 from the history and the drop-down, then makes the
    ''' first remaining folder current.
    ''' </summary>
    Private Sub Кнопка_Удалить_папку_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMinus.Click
        Dim Массив_папки(60) As String
        Dim i As Integer = 0
        ' A missing history, as before the first folder is added, reads as empty. Every line
        ' equal to the folder box text is dropped, duplicates included.
        If File.Exists(История_папок) Then
            Dim reader As New StreamReader(История_папок)
            Do While reader.Peek <> -1
                Массив_папки(i) = reader.ReadLine
                i = i + 1
            Loop
            reader.Close()
        End If
        ComboBox1.Items.Clear()
        Dim writer As New StreamWriter(История_папок)
        For i1 As Integer = 0 To i - 1
            If Me.ComboBox1.Text <> Массив_папки(i1) Then
                writer.WriteLine(Массив_папки(i1))
                ComboBox1.Items.Add(Массив_папки(i1))
            Else
                'запись не переносится в новый файл - проходит УДАЛЕНИЕ
            End If
        Next
        writer.Close()
        ' The settings file is deleted and then rebuilt by the save below with all five records,
        ' its first now naming the new first folder.
        File.Delete(Последняя_проигрываемая_папка)
        Dim reader2 As New StreamReader(История_папок)
        ' ReadLine gives Nothing when no line is left, and the box then shows an empty text.
        ComboBox1.Text = reader2.ReadLine
        reader2.Close()
        Сохраняем_настройки_в_файл()
        ComboBox1.DropDownWidth = Длина_выпадающего_списка()
        включена_тема_FSX = False
    End Sub

    ''' <summary>
    ''' Changing SelectedIndex raises ComboBox2_SelectedValueChanged, which plays the track. With
    ''' nothing selected (index −1), the first track is chosen; on the last track nothing changes.
    ''' </summary>
    Private Sub Кнопка_следующий_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        If ComboBox2.SelectedIndex < ComboBox2.Items.Count - 1 Then
            ComboBox2.SelectedIndex = ComboBox2.SelectedIndex + 1
        End If
        включена_тема_FSX = False
    End Sub

    ''' <summary>
    ''' Moves to the previous track through the same handler; at index 0 or with nothing selected
    ''' nothing changes.
    ''' </summary>
    Private Sub Кнопка_предыдущий_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrew.Click
        If ComboBox2.SelectedIndex > 0 Then
            ComboBox2.SelectedIndex = ComboBox2.SelectedIndex - 1
        End If
        включена_тема_FSX = False
    End Sub

    ''' <summary>
    ''' Replaces only the slideshow images with those of another folder, leaving the audio playlist
    ''' as it is. Unlike the audio paths, the first image is shown and the timer started without
    ''' checking Не_показывать_обложку.
    ''' </summary>
    Private Sub Кнопка_выбрать_папку_с_изображениями_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_выбрать_папку_с_изображениями.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If количество_изображений_в_папке(FolderBrowserDialog1.SelectedPath) = 0 Then
                MsgBox("В выбранной папке нет изображений допустимого формата " _
                       & "(*.jpg, *.jpeg, *.png, *.bmp)." & vbNewLine & _
                       "Содержимое вложенных папок не рассматривается.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Внимание!")
            Else
                Dim Выбранная_папка_с_изображениями As String = FolderBrowserDialog1.SelectedPath
                Число_изображений_в_папке = 0
                Dim Массив_Файлы() As String = Directory.GetFiles(Выбранная_папка_с_изображениями)
                ' Sized to every file in the folder, so the filtered count can never exceed the
                ' array.
                ReDim Изображения(Массив_Файлы.Length - 1)
                For Each Файл As String In Массив_Файлы
                    If Path.GetExtension(Файл) = ".BMP" Or Path.GetExtension(Файл) = ".bmp" _
                    Or Path.GetExtension(Файл) = ".jpg" Or Path.GetExtension(Файл) = ".JPG" _
                    Or Path.GetExtension(Файл) = ".jpeg" Or Path.GetExtension(Файл) = ".JPEG" _
                    Or Path.GetExtension(Файл) = ".png" Or Path.GetExtension(Файл) = ".PNG" Then
                        Dim fileinfo As System.IO.FileInfo = New System.IO.FileInfo(Файл)
                        If fileinfo.Length > 5 * 1024 Then '5120 байт
                            Изображения(Число_изображений_в_папке) = Файл
                            Число_изображений_в_папке += 1
                        End If
                    End If
                Next
                If Число_изображений_в_папке > 0 Then
                    Адаптированный_вывод_картинки(Изображения(0))
                    Timer_слайдшоу.Enabled = True
                    TabControl1.SelectedTab = TabPage5
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the labels and timers whenever the player's state changes: playing starts the
    ''' countdown and track label, paused saves the remaining time, stopped shows the full duration.
    ''' </summary>
    Private Sub MediaPlayer_Музыка_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles MediaPlayer_Музыка.PlayStateChange
        If Me.MediaPlayer_Музыка.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            'песня только началась
            Оставшееся_время_проигрывания = Me.MediaPlayer_Музыка.currentMedia.duration
            ID3_тэг_последней_проигрываемой_песни = MediaPlayer_Музыка.currentMedia.name
            Timer_прокрутка_тэга.Enabled = False
            пауза_до_скроллинга = 0
            пауза_после_скроллинга = 0
            ' On resume from pause, the saved remaining time replaces the full duration just read.
            If была_нажата_пауза Then
                Оставшееся_время_проигрывания = Значение_когда_нажали_паузу
                была_нажата_пауза = False
            End If
            If Показывать_ID3_тэг Then
                Label1_tag.Text = "= " & MediaPlayer_Музыка.currentMedia.name & " ="
            Else
                Label1_tag.Text = "= " & FileIO.FileSystem.GetName(MediaPlayer_Музыка.currentMedia.sourceURL) & " ="
            End If
            ' A label longer than the threshold is saved in full and scrolling starts; the scroll
            ' counters were reset above, so each track begins with the full pause.
            If Len(Label1_tag.Text) > Минимальная_длина_тэга_до_автоскроллинга Then
                Длинный_тэг = Label1_tag.Text
                Timer_прокрутка_тэга.Enabled = True
            End If
            Me.Timer_остаток_песни.Enabled = True
            Me.Label_timer.Text = формат_минуты_секунды(Оставшееся_время_проигрывания)
            Dim номер_песни_в_папке As Integer = 0
            ' Matches the playing file's full path against the folder list to get a 1-based
            ' position; a file not in the list leaves 0, shown for example as "0/12".
            For i As Integer = 0 To Число_файлов_в_папке - 1
                If MediaPlayer_Музыка.currentMedia.sourceURL = Файлы_плейлиста(i) Then номер_песни_в_папке = i + 1
            Next
            If Not включена_тема_FSX Then Me.Label_номер_количество.Text = номер_песни_в_папке & "/" & Число_файлов_в_папке Else Me.Label_номер_количество.Text = ""
        End If
        If MediaPlayer_Музыка.playState = WMPLib.WMPPlayState.wmppsPaused Then
            Значение_когда_нажали_паузу = Оставшееся_время_проигрывания
            была_нажата_пауза = True
            Me.Timer_остаток_песни.Enabled = False
        End If
        If MediaPlayer_Музыка.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Me.Label_timer.Text = MediaPlayer_Музыка.currentMedia.durationString
            Me.Timer_остаток_песни.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Choosing a history entry lists that folder, builds and starts its playlist, saves it as the
    ''' last folder and shows its first image or the built-in cover.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        FolderBrowserDialog1.SelectedPath = ComboBox1.Text
        Список_файлов(Me.ComboBox1.Text)
        Создание_плейлиста_из_папки()
        Сохраняем_настройки_в_файл()
        ComboBox2.Text = ""
        включена_тема_FSX = False
        If Число_изображений_в_папке > 0 And Не_показывать_обложку = False Then
            Адаптированный_вывод_картинки(Изображения(0))
            Timer_слайдшоу.Enabled = True
        Else
            PictureBox_Обложка.BackgroundImage.Dispose()
            PictureBox_Обложка.BackgroundImage = My.Resources.Cover
        End If
        TabControl1.SelectedTab = TabPage5
    End Sub

    ''' <summary>
    ''' Joins the folder text and the chosen file name into a full path. Setting URL plays just this
    ''' one file, so with loop mode on it repeats instead of moving on through the folder playlist.
    ''' </summary>
    Private Sub ComboBox2_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedValueChanged
        'вывод на проигрыватель выбранного трека из плейлиста
        MediaPlayer_Музыка.URL = ComboBox1.Text & "\" & ComboBox2.Text
        MediaPlayer_Музыка.settings.setMode("Loop", True)
        MediaPlayer_Музыка.Height = 44
        MediaPlayer_Музыка.Location = Место_плеера
        MediaPlayer_Музыка.Ctlcontrols.play()
        включена_тема_FSX = False
    End Sub

    ''' <summary>
    ''' Splits the cover horizontally at 50 and 210 pixels: the middle toggles playback, the left
    ''' strip steps the slideshow back and the right strip steps it forward. Clicks at exactly 50 or
    ''' 210 do neither.
    ''' </summary>
    Private Sub PictureBox_Обложка_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBox_Обложка.MouseClick
        If e.X > 50 And e.X < 210 Then
            Select Case Me.MediaPlayer_Музыка.playState
                Case WMPLib.WMPPlayState.wmppsPlaying
                    Me.MediaPlayer_Музыка.Ctlcontrols.pause()
                Case WMPLib.WMPPlayState.wmppsStopped
                    Me.MediaPlayer_Музыка.Ctlcontrols.play()
                Case WMPLib.WMPPlayState.wmppsPaused
                    Me.MediaPlayer_Музыка.Ctlcontrols.play()
                Case WMPLib.WMPPlayState.wmppsReady
                    Me.MediaPlayer_Музыка.Ctlcontrols.play()
            End Select
        End If
        If Число_изображений_в_папке > 0 Then
            If e.X < 50 Then 'нажатие на левый боок картинки для выбования предыдущей
                ' The counter is one past the image on screen, so subtracting 2 reaches the image
                ' before it; counter 3 (image 1 shown) becomes 1 and image 0 is not reached again
                ' until wrapping. Counter 0 or 1 wraps to the last image.
                If Изображение_в_слайдшоу > 1 Then
                    Изображение_в_слайдшоу -= 2
                    Адаптированный_вывод_картинки(Изображения(Изображение_в_слайдшоу))
                Else
                    Изображение_в_слайдшоу = Число_изображений_в_папке - 1
                    Адаптированный_вывод_картинки(Изображения(Изображение_в_слайдшоу))
                End If
                ' The counter is left one past the image now shown, as the tick leaves it.
                Изображение_в_слайдшоу += 1
            ElseIf e.X > 210 Then 'нажатие на правый боок картинки для выбования следующей
                ' A counter of 0 is first raised to 1, so the image at index 1 is shown next.
                If Изображение_в_слайдшоу = 0 Then
                    Изображение_в_слайдшоу += 1
                End If
                ' With 4 images, counter 2 shows image 2 and leaves 3; counter 4 wraps to image 0
                ' and sets 0.
                If Изображение_в_слайдшоу = Число_изображений_в_папке Then
                    Адаптированный_вывод_картинки(Изображения(0))
                    Изображение_в_слайдшоу = 0
                Else
                    Адаптированный_вывод_картинки(Изображения(Изображение_в_слайдшоу))
                    Изображение_в_слайдшоу += 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the image on screen, at counter − 1, with the program Windows associates with its file
    ''' type; at counter 0, index 0 is opened.
    ''' </summary>
    Private Sub PictureBox_Обложка_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureBox_Обложка.MouseDoubleClick
        If Число_изображений_в_папке > 0 Then
            If Изображение_в_слайдшоу > 0 Then
                Process.Start(Изображения(Изображение_в_слайдшоу - 1))
            Else
                Process.Start(Изображения(Изображение_в_слайдшоу))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any movement over the cover shows the player and restarts the idle count that hides it
    ''' again.
    ''' </summary>
    Private Sub PictureBox_Обложка_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox_Обложка.MouseMove
        Me.MediaPlayer_Музыка.Location = Место_плеера
        Секунды_без_движения_мыши = 0
        Timer_на_скрытие_плеера.Enabled = True
    End Sub

    Private Sub Timer_на_скрытие_плеера_Tick(sender As Object, e As EventArgs) Handles Timer_на_скрытие_плеера.Tick
        Секунды_без_движения_мыши += 1
        ' Timer_на_скрытие_плеера ticks every 1000 ms. Each mouse move resets the count without
        ' restarting the timer, so the player moves to Место_скрытого_плеера one to two seconds
        ' after the last move.
        If Секунды_без_движения_мыши = 2 Then
            Me.MediaPlayer_Музыка.Location = Место_скрытого_плеера
            Timer_на_скрытие_плеера.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the track label between the media name and the file name of the current track.
    ''' </summary>
    Private Sub Label1_tag_Click(sender As Object, e As EventArgs) Handles Label1_tag.Click
        If Показывать_ID3_тэг = True Then
            Показывать_ID3_тэг = False
        Else
            Показывать_ID3_тэг = True
        End If
        ' Before the first track there is nothing to show; the choice applies to the next track.
        If MediaPlayer_Музыка.currentMedia Is Nothing Then Exit Sub
        If Показывать_ID3_тэг Then
            Label1_tag.Text = "= " & ID3_тэг_последней_проигрываемой_песни & " ="
        Else
            Label1_tag.Text = "= " & FileIO.FileSystem.GetName(MediaPlayer_Музыка.currentMedia.sourceURL) & " ="
        End If
        Длинный_тэг = Label1_tag.Text
        If Len(Label1_tag.Text) > Минимальная_длина_тэга_до_автоскроллинга Then
            Timer_прокрутка_тэга.Enabled = True
        End If
    End Sub

    Private Sub TextBox_пауза_в_слайдшоу_TextChanged(sender As Object, e As EventArgs) Handles TextBox_пауза_в_слайдшоу.TextChanged
        Dim Пауза As Integer
        ' The upper bound keeps Пауза × 1000 within Integer: 2147483 gives 2147483000, while
        ' 2147484 would overflow. Zero, negative or non-numeric text leaves the interval
        ' unchanged, but the text is still saved.
        If Integer.TryParse(TextBox_пауза_в_слайдшоу.Text, Пауза) AndAlso Пауза > 0 AndAlso Пауза <= 2147483 Then
            Timer_слайдшоу.Interval = Пауза * 1000
        End If
        Сохраняем_настройки_в_файл()
    End Sub

    ''' <summary>
    ''' Applies the on-top choice to the window at once and keeps it in the field that
    ''' Сохраняем_настройки_в_файл writes as record 4.
    ''' </summary>
    Private Sub CheckBox_TopAll_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_TopAll.CheckedChanged
        If CheckBox_TopAll.Checked = True Then
            Me.TopMost = True
            Поверх_всех_окон = True
        Else
            Me.TopMost = False
            Поверх_всех_окон = False
        End If
        Сохраняем_настройки_в_файл()
    End Sub

    ''' <summary>
    ''' Hiding the cover stops the slideshow and shows the built-in image. Showing it restarts the
    ''' timer, whose next tick shows an image; with no images the ticks only reset the counter and
    ''' the built-in image stays.
    ''' </summary>
    Private Sub CheckBox_Cover_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Cover.CheckedChanged
        If CheckBox_Cover.Checked Then
            Не_показывать_обложку = True
            Timer_слайдшоу.Enabled = False
            PictureBox_Обложка.BackgroundImage.Dispose()
            PictureBox_Обложка.BackgroundImage = My.Resources.Cover
        Else
            Не_показывать_обложку = False
            Timer_слайдшоу.Enabled = True
        End If
        Сохраняем_настройки_в_файл()
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' A slider value of 5 gives opacity 0.6 on screen and is stored as 0.5; Form1_Load adds
        ' the 0.1 back. A value of 10 gives 1.1, which the Opacity property limits to 1.
        Me.Opacity = 0.1 + TrackBar1.Value / 10 'устанавливаем прозрачность.
        ' Writes only record 2, so other settings are kept. If the file is missing, this creates
        ' one holding only two records (162 bytes), which Form1_Load removes on the next start
        ' because it is under 600 bytes.
        If Файл_Lastfolder_освобожден Then
            FileOpen(1, Последняя_проигрываемая_папка, OpenMode.Random, , , 154)
            FilePut(1, TrackBar1.Value / 10, 2)
            FileClose(1)
        End If
    End Sub

    ''' <summary>
    ''' Counts the remaining time down by one per tick and redraws it as minutes and seconds; the
    ''' timer runs only while the player reports playing.
    ''' </summary>
    Private Sub Timer_остаток_песни_Tick(sender As Object, e As EventArgs) Handles Timer_остаток_песни.Tick
        Оставшееся_время_проигрывания -= 1
        Label_timer.Text = формат_минуты_секунды(Оставшееся_время_проигрывания)
    End Sub

    ''' <summary>
    ''' Waits, scrolls, waits again and restores, one step per tick. For a 60-character text with a
    ''' threshold of 50, 11 ticks raise the first pause to 11, 10 ticks each drop a leading
    ''' character, 21 ticks raise the second pause to 21, and the next tick restores the text: 43
    ''' ticks per cycle.
    ''' </summary>
    Private Sub Timer_прокрутка_тэга_Tick(sender As Object, e As EventArgs) Handles Timer_прокрутка_тэга.Tick
        If пауза_до_скроллинга > 10 Then
            If Len(Label1_tag.Text) > Минимальная_длина_тэга_до_автоскроллинга Then
                Label1_tag.Text = Label1_tag.Text.Remove(0, 1)
            Else
                If пауза_после_скроллинга > 20 Then
                    Label1_tag.Text = Длинный_тэг
                    пауза_до_скроллинга = 0
                    пауза_после_скроллинга = 0
                Else
                    пауза_после_скроллинга += 1
                End If
            End If
        Else
            пауза_до_скроллинга += 1
        End If
    End Sub

    ''' <summary>
    ''' Shows the image at the counter and advances it; when the counter reaches the count, that
    ''' tick only resets it to 0. With 3 images the ticks show 0, 1 and 2, then reset, so the last
    ''' image stays for two intervals.
    ''' </summary>
    Private Sub Timer_слайдшоу_Tick(sender As Object, e As EventArgs) Handles Timer_слайдшоу.Tick
        If Изображение_в_слайдшоу < Число_изображений_в_папке Then
            Адаптированный_вывод_картинки(Изображения(Изображение_в_слайдшоу))
            Изображение_в_слайдшоу += 1
        Else
            Изображение_в_слайдшоу = 0
        End If
    End Sub

End Class
End Namespace
