Namespace FSXAudioplayer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1_tag = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer_остаток_песни = New System.Windows.Forms.Timer(Me.components)
        Me.Label_timer = New System.Windows.Forms.Label()
        Me.Label_номер_количество = New System.Windows.Forms.Label()
        Me.Timer_на_скрытие_плеера = New System.Windows.Forms.Timer(Me.components)
        Me.Theme3 = New System.Windows.Forms.Button()
        Me.Theme6 = New System.Windows.Forms.Button()
        Me.Theme5 = New System.Windows.Forms.Button()
        Me.Theme4 = New System.Windows.Forms.Button()
        Me.Theme2 = New System.Windows.Forms.Button()
        Me.Theme7 = New System.Windows.Forms.Button()
        Me.Theme1 = New System.Windows.Forms.Button()
        Me.Theme8 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button_Радиообмен = New System.Windows.Forms.Button()
        Me.MediaPlayer_Радиообмен = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MediaPlayer_Шумы_в_аэропорту = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MediaPlayer_Терминал = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MediaPlayer_Гром = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Button_Шумы_в_аэропорту = New System.Windows.Forms.Button()
        Me.Button_Гром = New System.Windows.Forms.Button()
        Me.Button_Терминал = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CheckBox_Cover = New System.Windows.Forms.CheckBox()
        Me.CheckBox_TopAll = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox_пауза_в_слайдшоу = New System.Windows.Forms.TextBox()
        Me.Button_выбрать_папку_с_изображениями = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.BtnPrew = New System.Windows.Forms.Button()
        Me.AddFolder = New System.Windows.Forms.Button()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Play = New System.Windows.Forms.Button()
        Me.BtnMinus = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.MediaPlayer_Музыка = New AxWMPLib.AxWindowsMediaPlayer()
        Me.PictureBox_Обложка = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Timer_прокрутка_тэга = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_слайдшоу = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage2.SuspendLayout()
        CType(Me.MediaPlayer_Радиообмен, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MediaPlayer_Шумы_в_аэропорту, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MediaPlayer_Терминал, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MediaPlayer_Гром, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.MediaPlayer_Музыка, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Обложка, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1_tag
        '
        Me.Label1_tag.AutoEllipsis = True
        Me.Label1_tag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1_tag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Label1_tag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_tag.Location = New System.Drawing.Point(42, 275)
        Me.Label1_tag.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1_tag.Name = "Label1_tag"
        Me.Label1_tag.Size = New System.Drawing.Size(171, 16)
        Me.Label1_tag.TabIndex = 5
        Me.Label1_tag.Text = " "
        Me.Label1_tag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'Timer_остаток_песни
        '
        Me.Timer_остаток_песни.Interval = 1000
        '
        'Label_timer
        '
        Me.Label_timer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_timer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Label_timer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_timer.Location = New System.Drawing.Point(213, 275)
        Me.Label_timer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_timer.Name = "Label_timer"
        Me.Label_timer.Size = New System.Drawing.Size(40, 16)
        Me.Label_timer.TabIndex = 5
        Me.Label_timer.Text = " "
        Me.Label_timer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_номер_количество
        '
        Me.Label_номер_количество.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_номер_количество.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Label_номер_количество.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_номер_количество.Location = New System.Drawing.Point(2, 275)
        Me.Label_номер_количество.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_номер_количество.Name = "Label_номер_количество"
        Me.Label_номер_количество.Size = New System.Drawing.Size(40, 16)
        Me.Label_номер_количество.TabIndex = 5
        Me.Label_номер_количество.Text = " "
        Me.Label_номер_количество.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer_на_скрытие_плеера
        '
        Me.Timer_на_скрытие_плеера.Interval = 1000
        '
        'Theme3
        '
        Me.Theme3.Location = New System.Drawing.Point(70, 192)
        Me.Theme3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme3.Name = "Theme3"
        Me.Theme3.Size = New System.Drawing.Size(53, 20)
        Me.Theme3.TabIndex = 0
        Me.Theme3.Text = "Тема 3"
        Me.Theme3.UseVisualStyleBackColor = True
        '
        'Theme6
        '
        Me.Theme6.Location = New System.Drawing.Point(125, 215)
        Me.Theme6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme6.Name = "Theme6"
        Me.Theme6.Size = New System.Drawing.Size(53, 20)
        Me.Theme6.TabIndex = 0
        Me.Theme6.Text = "Тема 6"
        Me.Theme6.UseVisualStyleBackColor = True
        '
        'Theme5
        '
        Me.Theme5.Location = New System.Drawing.Point(125, 192)
        Me.Theme5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme5.Name = "Theme5"
        Me.Theme5.Size = New System.Drawing.Size(53, 20)
        Me.Theme5.TabIndex = 0
        Me.Theme5.Text = "Тема 5"
        Me.Theme5.UseVisualStyleBackColor = True
        '
        'Theme4
        '
        Me.Theme4.Location = New System.Drawing.Point(70, 215)
        Me.Theme4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme4.Name = "Theme4"
        Me.Theme4.Size = New System.Drawing.Size(53, 20)
        Me.Theme4.TabIndex = 0
        Me.Theme4.Text = "Тема 4"
        Me.Theme4.UseVisualStyleBackColor = True
        '
        'Theme2
        '
        Me.Theme2.Location = New System.Drawing.Point(14, 215)
        Me.Theme2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme2.Name = "Theme2"
        Me.Theme2.Size = New System.Drawing.Size(53, 20)
        Me.Theme2.TabIndex = 0
        Me.Theme2.Text = "Тема 2"
        Me.Theme2.UseVisualStyleBackColor = True
        '
        'Theme7
        '
        Me.Theme7.Location = New System.Drawing.Point(181, 192)
        Me.Theme7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme7.Name = "Theme7"
        Me.Theme7.Size = New System.Drawing.Size(53, 20)
        Me.Theme7.TabIndex = 0
        Me.Theme7.Text = "Тема 7"
        Me.Theme7.UseVisualStyleBackColor = True
        '
        'Theme1
        '
        Me.Theme1.Location = New System.Drawing.Point(14, 192)
        Me.Theme1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme1.Name = "Theme1"
        Me.Theme1.Size = New System.Drawing.Size(53, 20)
        Me.Theme1.TabIndex = 0
        Me.Theme1.Text = "Тема 1"
        Me.Theme1.UseVisualStyleBackColor = True
        '
        'Theme8
        '
        Me.Theme8.Location = New System.Drawing.Point(181, 215)
        Me.Theme8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Theme8.Name = "Theme8"
        Me.Theme8.Size = New System.Drawing.Size(53, 20)
        Me.Theme8.TabIndex = 0
        Me.Theme8.Text = "Тема 8"
        Me.Theme8.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Button_Радиообмен)
        Me.TabPage2.Controls.Add(Me.MediaPlayer_Радиообмен)
        Me.TabPage2.Controls.Add(Me.Theme8)
        Me.TabPage2.Controls.Add(Me.MediaPlayer_Шумы_в_аэропорту)
        Me.TabPage2.Controls.Add(Me.Theme1)
        Me.TabPage2.Controls.Add(Me.MediaPlayer_Терминал)
        Me.TabPage2.Controls.Add(Me.MediaPlayer_Гром)
        Me.TabPage2.Controls.Add(Me.Theme7)
        Me.TabPage2.Controls.Add(Me.Button_Шумы_в_аэропорту)
        Me.TabPage2.Controls.Add(Me.Theme2)
        Me.TabPage2.Controls.Add(Me.Button_Гром)
        Me.TabPage2.Controls.Add(Me.Button_Терминал)
        Me.TabPage2.Controls.Add(Me.Theme4)
        Me.TabPage2.Controls.Add(Me.Theme6)
        Me.TabPage2.Controls.Add(Me.Theme3)
        Me.TabPage2.Controls.Add(Me.Theme5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 20)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(246, 252)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Звуки"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(62, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Музыкальные темы FSX"
        '
        'Button_Радиообмен
        '
        Me.Button_Радиообмен.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Радиообмен.Location = New System.Drawing.Point(8, 124)
        Me.Button_Радиообмен.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button_Радиообмен.Name = "Button_Радиообмен"
        Me.Button_Радиообмен.Size = New System.Drawing.Size(69, 38)
        Me.Button_Радиообмен.TabIndex = 0
        Me.Button_Радиообмен.Text = "Радио-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "обмен"
        Me.Button_Радиообмен.UseVisualStyleBackColor = True
        '
        'MediaPlayer_Радиообмен
        '
        Me.MediaPlayer_Радиообмен.Enabled = True
        Me.MediaPlayer_Радиообмен.Location = New System.Drawing.Point(79, 126)
        Me.MediaPlayer_Радиообмен.Name = "MediaPlayer_Радиообмен"
        Me.MediaPlayer_Радиообмен.OcxState = CType(resources.GetObject("MediaPlayer_Радиообмен.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MediaPlayer_Радиообмен.Size = New System.Drawing.Size(161, 36)
        Me.MediaPlayer_Радиообмен.TabIndex = 2
        '
        'MediaPlayer_Шумы_в_аэропорту
        '
        Me.MediaPlayer_Шумы_в_аэропорту.AccessibleName = ""
        Me.MediaPlayer_Шумы_в_аэропорту.AccessibleRole = System.Windows.Forms.AccessibleRole.Sound
        Me.MediaPlayer_Шумы_в_аэропорту.Enabled = True
        Me.MediaPlayer_Шумы_в_аэропорту.Location = New System.Drawing.Point(79, 12)
        Me.MediaPlayer_Шумы_в_аэропорту.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MediaPlayer_Шумы_в_аэропорту.Name = "MediaPlayer_Шумы_в_аэропорту"
        Me.MediaPlayer_Шумы_в_аэропорту.OcxState = CType(resources.GetObject("MediaPlayer_Шумы_в_аэропорту.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MediaPlayer_Шумы_в_аэропорту.Size = New System.Drawing.Size(161, 36)
        Me.MediaPlayer_Шумы_в_аэропорту.TabIndex = 1
        '
        'MediaPlayer_Терминал
        '
        Me.MediaPlayer_Терминал.Enabled = True
        Me.MediaPlayer_Терминал.Location = New System.Drawing.Point(79, 50)
        Me.MediaPlayer_Терминал.Name = "MediaPlayer_Терминал"
        Me.MediaPlayer_Терминал.OcxState = CType(resources.GetObject("MediaPlayer_Терминал.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MediaPlayer_Терминал.Size = New System.Drawing.Size(161, 36)
        Me.MediaPlayer_Терминал.TabIndex = 2
        '
        'MediaPlayer_Гром
        '
        Me.MediaPlayer_Гром.Enabled = True
        Me.MediaPlayer_Гром.Location = New System.Drawing.Point(79, 88)
        Me.MediaPlayer_Гром.Name = "MediaPlayer_Гром"
        Me.MediaPlayer_Гром.OcxState = CType(resources.GetObject("MediaPlayer_Гром.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MediaPlayer_Гром.Size = New System.Drawing.Size(161, 36)
        Me.MediaPlayer_Гром.TabIndex = 2
        '
        'Button_Шумы_в_аэропорту
        '
        Me.Button_Шумы_в_аэропорту.Location = New System.Drawing.Point(8, 10)
        Me.Button_Шумы_в_аэропорту.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button_Шумы_в_аэропорту.Name = "Button_Шумы_в_аэропорту"
        Me.Button_Шумы_в_аэропорту.Size = New System.Drawing.Size(69, 38)
        Me.Button_Шумы_в_аэропорту.TabIndex = 0
        Me.Button_Шумы_в_аэропорту.Text = "Шумы в аэропорту"
        Me.Button_Шумы_в_аэропорту.UseVisualStyleBackColor = True
        '
        'Button_Гром
        '
        Me.Button_Гром.Location = New System.Drawing.Point(8, 86)
        Me.Button_Гром.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button_Гром.Name = "Button_Гром"
        Me.Button_Гром.Size = New System.Drawing.Size(69, 38)
        Me.Button_Гром.TabIndex = 0
        Me.Button_Гром.Text = "Гром"
        Me.Button_Гром.UseVisualStyleBackColor = True
        '
        'Button_Терминал
        '
        Me.Button_Терминал.Location = New System.Drawing.Point(8, 48)
        Me.Button_Терминал.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button_Терминал.Name = "Button_Терминал"
        Me.Button_Терминал.Size = New System.Drawing.Size(69, 38)
        Me.Button_Терминал.TabIndex = 0
        Me.Button_Терминал.Text = "Терминал"
        Me.Button_Терминал.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CheckBox_Cover)
        Me.TabPage4.Controls.Add(Me.CheckBox_TopAll)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.BtnNext)
        Me.TabPage4.Controls.Add(Me.ComboBox1)
        Me.TabPage4.Controls.Add(Me.BtnPrew)
        Me.TabPage4.Controls.Add(Me.AddFolder)
        Me.TabPage4.Controls.Add(Me.TrackBar1)
        Me.TabPage4.Controls.Add(Me.Play)
        Me.TabPage4.Controls.Add(Me.BtnMinus)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.ComboBox2)
        Me.TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 20)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(246, 252)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Установки"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CheckBox_Cover
        '
        Me.CheckBox_Cover.AutoSize = True
        Me.CheckBox_Cover.Location = New System.Drawing.Point(12, 220)
        Me.CheckBox_Cover.Name = "CheckBox_Cover"
        Me.CheckBox_Cover.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox_Cover.TabIndex = 14
        Me.CheckBox_Cover.Text = "Не показывать обложку"
        Me.CheckBox_Cover.UseVisualStyleBackColor = True
        '
        'CheckBox_TopAll
        '
        Me.CheckBox_TopAll.AutoSize = True
        Me.CheckBox_TopAll.Checked = True
        Me.CheckBox_TopAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_TopAll.Location = New System.Drawing.Point(12, 197)
        Me.CheckBox_TopAll.Name = "CheckBox_TopAll"
        Me.CheckBox_TopAll.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox_TopAll.TabIndex = 14
        Me.CheckBox_TopAll.Text = "Поверх всех окон"
        Me.CheckBox_TopAll.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(161, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Прозрачность"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox_пауза_в_слайдшоу)
        Me.GroupBox1.Controls.Add(Me.Button_выбрать_папку_с_изображениями)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 75)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Слайдшоу"
        '
        'TextBox_пауза_в_слайдшоу
        '
        Me.TextBox_пауза_в_слайдшоу.Location = New System.Drawing.Point(164, 47)
        Me.TextBox_пауза_в_слайдшоу.Name = "TextBox_пауза_в_слайдшоу"
        Me.TextBox_пауза_в_слайдшоу.Size = New System.Drawing.Size(28, 20)
        Me.TextBox_пауза_в_слайдшоу.TabIndex = 14
        Me.TextBox_пауза_в_слайдшоу.Text = "20"
        Me.TextBox_пауза_в_слайдшоу.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_выбрать_папку_с_изображениями
        '
        Me.Button_выбрать_папку_с_изображениями.Location = New System.Drawing.Point(10, 19)
        Me.Button_выбрать_папку_с_изображениями.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button_выбрать_папку_с_изображениями.Name = "Button_выбрать_папку_с_изображениями"
        Me.Button_выбрать_папку_с_изображениями.Size = New System.Drawing.Size(207, 23)
        Me.Button_выбрать_папку_с_изображениями.TabIndex = 0
        Me.Button_выбрать_папку_с_изображениями.Text = "Выбрать папку с изображениями"
        Me.Button_выбрать_папку_с_изображениями.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(211, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Сменять изображение через             сек"
        '
        'BtnNext
        '
        Me.BtnNext.Location = New System.Drawing.Point(221, 77)
        Me.BtnNext.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(19, 23)
        Me.BtnNext.TabIndex = 6
        Me.BtnNext.Text = ">"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownWidth = 225
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(56, 31)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'BtnPrew
        '
        Me.BtnPrew.Location = New System.Drawing.Point(200, 77)
        Me.BtnPrew.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnPrew.Name = "BtnPrew"
        Me.BtnPrew.Size = New System.Drawing.Size(19, 23)
        Me.BtnPrew.TabIndex = 6
        Me.BtnPrew.Text = "<"
        Me.BtnPrew.UseVisualStyleBackColor = True
        '
        'AddFolder
        '
        Me.AddFolder.Location = New System.Drawing.Point(200, 30)
        Me.AddFolder.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.AddFolder.Name = "AddFolder"
        Me.AddFolder.Size = New System.Drawing.Size(19, 23)
        Me.AddFolder.TabIndex = 0
        Me.AddFolder.Text = "+"
        Me.AddFolder.UseVisualStyleBackColor = True
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(159, 220)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(77, 45)
        Me.TrackBar1.TabIndex = 9
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 10
        '
        'Play
        '
        Me.Play.BackColor = System.Drawing.Color.Transparent
        Me.Play.Cursor = System.Windows.Forms.Cursors.Default
        Me.Play.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Play.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Play.Location = New System.Drawing.Point(12, 30)
        Me.Play.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.Play.Name = "Play"
        Me.Play.Size = New System.Drawing.Size(40, 23)
        Me.Play.TabIndex = 6
        Me.Play.Text = "Пуск"
        Me.Play.UseVisualStyleBackColor = False
        '
        'BtnMinus
        '
        Me.BtnMinus.Location = New System.Drawing.Point(221, 30)
        Me.BtnMinus.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnMinus.Name = "BtnMinus"
        Me.BtnMinus.Size = New System.Drawing.Size(19, 23)
        Me.BtnMinus.TabIndex = 0
        Me.BtnMinus.Text = "-"
        Me.BtnMinus.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Выберите папку с аудиофайлами"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(221, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Повторять один файл из папки (плейлист)"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(12, 78)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(184, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TabPage5.Controls.Add(Me.MediaPlayer_Музыка)
        Me.TabPage5.Controls.Add(Me.PictureBox_Обложка)
        Me.TabPage5.Location = New System.Drawing.Point(4, 20)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(246, 252)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = " "
        '
        'MediaPlayer_Музыка
        '
        Me.MediaPlayer_Музыка.Enabled = True
        Me.MediaPlayer_Музыка.Location = New System.Drawing.Point(0, 196)
        Me.MediaPlayer_Музыка.Name = "MediaPlayer_Музыка"
        Me.MediaPlayer_Музыка.OcxState = CType(resources.GetObject("MediaPlayer_Музыка.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MediaPlayer_Музыка.Size = New System.Drawing.Size(250, 44)
        Me.MediaPlayer_Музыка.TabIndex = 6
        '
        'PictureBox_Обложка
        '
        Me.PictureBox_Обложка.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_Обложка.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBox_Обложка.BackgroundImage = CType(resources.GetObject("PictureBox_Обложка.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox_Обложка.ErrorImage = Nothing
        Me.PictureBox_Обложка.InitialImage = Nothing
        Me.PictureBox_Обложка.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_Обложка.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_Обложка.Name = "PictureBox_Обложка"
        Me.PictureBox_Обложка.Size = New System.Drawing.Size(245, 240)
        Me.PictureBox_Обложка.TabIndex = 7
        Me.PictureBox_Обложка.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 1)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(254, 276)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RichTextBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(246, 252)
        Me.TabPage1.TabIndex = 6
        Me.TabPage1.Text = "Справка"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(9, 12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(239, 229)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Timer_прокрутка_тэга
        '
        Me.Timer_прокрутка_тэга.Interval = 200
        '
        'Timer_слайдшоу
        '
        Me.Timer_слайдшоу.Interval = 20000
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(255, 292)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label_номер_количество)
        Me.Controls.Add(Me.Label_timer)
        Me.Controls.Add(Me.Label1_tag)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(271, 331)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FSX Player 1.5"
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.MediaPlayer_Радиообмен, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MediaPlayer_Шумы_в_аэропорту, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MediaPlayer_Терминал, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MediaPlayer_Гром, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.MediaPlayer_Музыка, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Обложка, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1_tag As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Timer_остаток_песни As System.Windows.Forms.Timer
    Friend WithEvents Label_timer As System.Windows.Forms.Label
    Friend WithEvents Label_номер_количество As System.Windows.Forms.Label
    Friend WithEvents Timer_на_скрытие_плеера As System.Windows.Forms.Timer
    Friend WithEvents Theme8 As System.Windows.Forms.Button
    Friend WithEvents Theme1 As System.Windows.Forms.Button
    Friend WithEvents Theme7 As System.Windows.Forms.Button
    Friend WithEvents Theme2 As System.Windows.Forms.Button
    Friend WithEvents Theme4 As System.Windows.Forms.Button
    Friend WithEvents Theme5 As System.Windows.Forms.Button
    Friend WithEvents Theme6 As System.Windows.Forms.Button
    Friend WithEvents Theme3 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button_Радиообмен As System.Windows.Forms.Button
    Friend WithEvents MediaPlayer_Радиообмен As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MediaPlayer_Шумы_в_аэропорту As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MediaPlayer_Терминал As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MediaPlayer_Гром As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Button_Шумы_в_аэропорту As System.Windows.Forms.Button
    Friend WithEvents Button_Гром As System.Windows.Forms.Button
    Friend WithEvents Button_Терминал As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPrew As System.Windows.Forms.Button
    Friend WithEvents AddFolder As System.Windows.Forms.Button
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Play As System.Windows.Forms.Button
    Friend WithEvents BtnMinus As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents MediaPlayer_Музыка As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer_прокрутка_тэга As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_пауза_в_слайдшоу As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox_Обложка As System.Windows.Forms.PictureBox
    Friend WithEvents Button_выбрать_папку_с_изображениями As System.Windows.Forms.Button
    Friend WithEvents Timer_слайдшоу As System.Windows.Forms.Timer
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBox_Cover As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_TopAll As System.Windows.Forms.CheckBox

End Class
End Namespace
