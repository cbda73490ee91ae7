Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.GB_WindowSelect = New System.Windows.Forms.GroupBox
        Me.CB_RenameWindows = New System.Windows.Forms.CheckBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Button_dapiRefresh = New System.Windows.Forms.Button
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.Button_GoToGameCard = New System.Windows.Forms.Button
        Me.CardLabel1 = New System.Windows.Forms.Label
        Me.CardLabel6 = New System.Windows.Forms.Label
        Me.CardLabel11 = New System.Windows.Forms.Label
        Me.CardLabel16 = New System.Windows.Forms.Label
        Me.CardLabel2 = New System.Windows.Forms.Label
        Me.CardLabel7 = New System.Windows.Forms.Label
        Me.CardLabel12 = New System.Windows.Forms.Label
        Me.CardLabel17 = New System.Windows.Forms.Label
        Me.CardLabel3 = New System.Windows.Forms.Label
        Me.CardLabel8 = New System.Windows.Forms.Label
        Me.CardLabel13 = New System.Windows.Forms.Label
        Me.CardLabel18 = New System.Windows.Forms.Label
        Me.CardLabel4 = New System.Windows.Forms.Label
        Me.CardLabel9 = New System.Windows.Forms.Label
        Me.CardLabel14 = New System.Windows.Forms.Label
        Me.CardLabel19 = New System.Windows.Forms.Label
        Me.Button_Register = New System.Windows.Forms.Button
        Me.TB_HostName = New System.Windows.Forms.TextBox
        Me.CardLabel23 = New System.Windows.Forms.Label
        Me.CardLabel22 = New System.Windows.Forms.Label
        Me.CardLabel24 = New System.Windows.Forms.Label
        Me.CardLabel21 = New System.Windows.Forms.Label
        Me.CardLabel20 = New System.Windows.Forms.Label
        Me.CardLabel15 = New System.Windows.Forms.Label
        Me.CardLabel10 = New System.Windows.Forms.Label
        Me.CardLabel5 = New System.Windows.Forms.Label
        Me.CardLabel25 = New System.Windows.Forms.Label
        Me.Button_WTG = New System.Windows.Forms.Button
        Me.Button_GoodLuck = New System.Windows.Forms.Button
        Me.Button_TY4Hosting = New System.Windows.Forms.Button
        Me.Lable_Spin3 = New System.Windows.Forms.Label
        Me.Lable_Spin2 = New System.Windows.Forms.Label
        Me.Lable_Spin1 = New System.Windows.Forms.Label
        Me.Lable_Spin5 = New System.Windows.Forms.Label
        Me.Lable_Spin4 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Button_GetSpins = New System.Windows.Forms.Button
        Me.TB_FreeSpins = New System.Windows.Forms.TextBox
        Me.TB_Points = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MI_Reset = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MI_Exit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MI_ViewWindowSelect = New System.Windows.Forms.MenuItem
        Me.MI_Pictures = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MI_AlwaysOnTop = New System.Windows.Forms.MenuItem
        Me.MI_Animation = New System.Windows.Forms.MenuItem
        Me.MI_PlaySounds = New System.Windows.Forms.MenuItem
        Me.MI_EditSounds = New System.Windows.Forms.MenuItem
        Me.Label_Used = New System.Windows.Forms.Label
        Me.Label_Default = New System.Windows.Forms.Label
        Me.PB_GamePics1 = New System.Windows.Forms.PictureBox
        Me.PB_GamePics5 = New System.Windows.Forms.PictureBox
        Me.PB_GamePics2 = New System.Windows.Forms.PictureBox
        Me.PB_GamePics6 = New System.Windows.Forms.PictureBox
        Me.PB_GamePics4 = New System.Windows.Forms.PictureBox
        Me.PB_GamePics3 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label_RoundNumber = New System.Windows.Forms.Label
        Me.Cherub_TimerOn = New System.Windows.Forms.Timer(Me.components)
        Me.PB_CherubbeatsDevil = New System.Windows.Forms.PictureBox
        Me.Cherub_TimerOff = New System.Windows.Forms.Timer(Me.components)
        Me.GB_SoundSettings = New System.Windows.Forms.GroupBox
        Me.Button_Sound0 = New System.Windows.Forms.Button
        Me.TB_DevilSound = New System.Windows.Forms.TextBox
        Me.CB_DevilSound = New System.Windows.Forms.CheckBox
        Me.TB_CherubSound = New System.Windows.Forms.TextBox
        Me.Button_Sound1 = New System.Windows.Forms.Button
        Me.CB_CherubSound = New System.Windows.Forms.CheckBox
        Me.Button_Sound2 = New System.Windows.Forms.Button
        Me.Button_Sound5 = New System.Windows.Forms.Button
        Me.CB_FreeSound = New System.Windows.Forms.CheckBox
        Me.TB_FreeSound = New System.Windows.Forms.TextBox
        Me.Button_Sound3 = New System.Windows.Forms.Button
        Me.CB_JokerSound = New System.Windows.Forms.CheckBox
        Me.TB_JokerSound = New System.Windows.Forms.TextBox
        Me.CB_SuperSound = New System.Windows.Forms.CheckBox
        Me.Button_Sound4 = New System.Windows.Forms.Button
        Me.TB_SuperSound = New System.Windows.Forms.TextBox
        Me.Button_ExitSounds = New System.Windows.Forms.Button
        Me.Button_DefaultSounds = New System.Windows.Forms.Button
        Me.CB_GoldSound = New System.Windows.Forms.CheckBox
        Me.TB_GoldSound = New System.Windows.Forms.TextBox
        Me.Button_Test2 = New System.Windows.Forms.Button
        Me.Button_Test3 = New System.Windows.Forms.Button
        Me.Button_Test0 = New System.Windows.Forms.Button
        Me.Button_Test4 = New System.Windows.Forms.Button
        Me.Button_Test5 = New System.Windows.Forms.Button
        Me.Button_Test1 = New System.Windows.Forms.Button
        Me.TB_SlingoSound = New System.Windows.Forms.TextBox
        Me.Button_Test6 = New System.Windows.Forms.Button
        Me.CB_SlingoSound = New System.Windows.Forms.CheckBox
        Me.Button_Sound6 = New System.Windows.Forms.Button
        Me.GB_PictureValues = New System.Windows.Forms.GroupBox
        Me.CM_EditBigPic = New System.Windows.Forms.ContextMenu
        Me.MI_ChangeBigPic = New System.Windows.Forms.MenuItem
        Me.MI_LargeCherub = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MI_DefaultPics = New System.Windows.Forms.MenuItem
        Me.Label_Devil = New System.Windows.Forms.Label
        Me.Label_Cherub = New System.Windows.Forms.Label
        Me.Label_Super = New System.Windows.Forms.Label
        Me.Label_Joker = New System.Windows.Forms.Label
        Me.Label_Gold = New System.Windows.Forms.Label
        Me.Label_Free = New System.Windows.Forms.Label
        Me.GB_FullSize = New System.Windows.Forms.GroupBox
        Me.PB_Default1 = New System.Windows.Forms.PictureBox
        Me.PB_Default2 = New System.Windows.Forms.PictureBox
        Me.PB_Default6 = New System.Windows.Forms.PictureBox
        Me.PB_Default4 = New System.Windows.Forms.PictureBox
        Me.PB_Default3 = New System.Windows.Forms.PictureBox
        Me.PB_Default5 = New System.Windows.Forms.PictureBox
        Me.PB_Default0 = New System.Windows.Forms.PictureBox
        Me.GB_WindowSelect.SuspendLayout()
        Me.GB_SoundSettings.SuspendLayout()
        Me.GB_PictureValues.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(408, 138)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(42, 30)
        Me.RichTextBox1.TabIndex = 11
        Me.RichTextBox1.Text = "RichTextBox1"
        '
        'GB_WindowSelect
        '
        Me.GB_WindowSelect.Controls.Add(Me.CB_RenameWindows)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton1)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox15)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox14)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox13)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox12)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox11)
        Me.GB_WindowSelect.Controls.Add(Me.Button_dapiRefresh)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton6)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton4)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton3)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton2)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton5)
        Me.GB_WindowSelect.Controls.Add(Me.RichTextBox3)
        Me.GB_WindowSelect.Controls.Add(Me.Button_GoToGameCard)
        Me.GB_WindowSelect.Location = New System.Drawing.Point(0, 0)
        Me.GB_WindowSelect.Name = "GB_WindowSelect"
        Me.GB_WindowSelect.Size = New System.Drawing.Size(180, 306)
        Me.GB_WindowSelect.TabIndex = 27
        Me.GB_WindowSelect.TabStop = False
        '
        'CB_RenameWindows
        '
        Me.CB_RenameWindows.Location = New System.Drawing.Point(8, 56)
        Me.CB_RenameWindows.Name = "CB_RenameWindows"
        Me.CB_RenameWindows.Size = New System.Drawing.Size(160, 24)
        Me.CB_RenameWindows.TabIndex = 25
        Me.CB_RenameWindows.Text = "ReName Vzones Windows"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 120)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton1.TabIndex = 17
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(32, 216)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(129, 20)
        Me.TextBox15.TabIndex = 11
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "TextBox15"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(32, 192)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(129, 20)
        Me.TextBox14.TabIndex = 10
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "TextBox14"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(32, 168)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(129, 20)
        Me.TextBox13.TabIndex = 9
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "TextBox13"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(32, 144)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(129, 20)
        Me.TextBox12.TabIndex = 8
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "TextBox12"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(32, 120)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(129, 20)
        Me.TextBox11.TabIndex = 7
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "TextBox11"
        '
        'Button_dapiRefresh
        '
        Me.Button_dapiRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_dapiRefresh.Location = New System.Drawing.Point(8, 24)
        Me.Button_dapiRefresh.Name = "Button_dapiRefresh"
        Me.Button_dapiRefresh.Size = New System.Drawing.Size(161, 24)
        Me.Button_dapiRefresh.TabIndex = 6
        Me.Button_dapiRefresh.TabStop = False
        Me.Button_dapiRefresh.Text = "VZ World Refresh"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(8, 96)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(128, 16)
        Me.RadioButton6.TabIndex = 23
        Me.RadioButton6.Text = "   Last Avatar In"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(8, 192)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton4.TabIndex = 20
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 168)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton3.TabIndex = 19
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 144)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton2.TabIndex = 18
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 216)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton5.TabIndex = 21
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(112, 120)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(8, 8)
        Me.RichTextBox3.TabIndex = 24
        Me.RichTextBox3.TabStop = False
        Me.RichTextBox3.Text = "RichTextBox1"
        '
        'Button_GoToGameCard
        '
        Me.Button_GoToGameCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GoToGameCard.Location = New System.Drawing.Point(8, 256)
        Me.Button_GoToGameCard.Name = "Button_GoToGameCard"
        Me.Button_GoToGameCard.Size = New System.Drawing.Size(161, 32)
        Me.Button_GoToGameCard.TabIndex = 6
        Me.Button_GoToGameCard.TabStop = False
        Me.Button_GoToGameCard.Text = "Go to Game Card"
        '
        'CardLabel1
        '
        Me.CardLabel1.BackColor = System.Drawing.Color.White
        Me.CardLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel1.Location = New System.Drawing.Point(0, 0)
        Me.CardLabel1.Name = "CardLabel1"
        Me.CardLabel1.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel1.TabIndex = 28
        Me.CardLabel1.Text = "75"
        Me.CardLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel6
        '
        Me.CardLabel6.BackColor = System.Drawing.Color.White
        Me.CardLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel6.Location = New System.Drawing.Point(36, 0)
        Me.CardLabel6.Name = "CardLabel6"
        Me.CardLabel6.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel6.TabIndex = 28
        Me.CardLabel6.Text = "75"
        Me.CardLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel11
        '
        Me.CardLabel11.BackColor = System.Drawing.Color.White
        Me.CardLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel11.Location = New System.Drawing.Point(72, 0)
        Me.CardLabel11.Name = "CardLabel11"
        Me.CardLabel11.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel11.TabIndex = 28
        Me.CardLabel11.Text = "75"
        Me.CardLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel16
        '
        Me.CardLabel16.BackColor = System.Drawing.Color.White
        Me.CardLabel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel16.Location = New System.Drawing.Point(108, 0)
        Me.CardLabel16.Name = "CardLabel16"
        Me.CardLabel16.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel16.TabIndex = 28
        Me.CardLabel16.Text = "75"
        Me.CardLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel2
        '
        Me.CardLabel2.BackColor = System.Drawing.Color.White
        Me.CardLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel2.Location = New System.Drawing.Point(0, 30)
        Me.CardLabel2.Name = "CardLabel2"
        Me.CardLabel2.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel2.TabIndex = 28
        Me.CardLabel2.Text = "75"
        Me.CardLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel7
        '
        Me.CardLabel7.BackColor = System.Drawing.Color.White
        Me.CardLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel7.Location = New System.Drawing.Point(36, 30)
        Me.CardLabel7.Name = "CardLabel7"
        Me.CardLabel7.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel7.TabIndex = 28
        Me.CardLabel7.Text = "73"
        Me.CardLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel12
        '
        Me.CardLabel12.BackColor = System.Drawing.Color.White
        Me.CardLabel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel12.Location = New System.Drawing.Point(72, 30)
        Me.CardLabel12.Name = "CardLabel12"
        Me.CardLabel12.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel12.TabIndex = 28
        Me.CardLabel12.Text = "75"
        Me.CardLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel17
        '
        Me.CardLabel17.BackColor = System.Drawing.Color.White
        Me.CardLabel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel17.Location = New System.Drawing.Point(108, 30)
        Me.CardLabel17.Name = "CardLabel17"
        Me.CardLabel17.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel17.TabIndex = 28
        Me.CardLabel17.Text = "75"
        Me.CardLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel3
        '
        Me.CardLabel3.BackColor = System.Drawing.Color.White
        Me.CardLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel3.Location = New System.Drawing.Point(0, 60)
        Me.CardLabel3.Name = "CardLabel3"
        Me.CardLabel3.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel3.TabIndex = 28
        Me.CardLabel3.Text = "75"
        Me.CardLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel8
        '
        Me.CardLabel8.BackColor = System.Drawing.Color.White
        Me.CardLabel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel8.Location = New System.Drawing.Point(36, 60)
        Me.CardLabel8.Name = "CardLabel8"
        Me.CardLabel8.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel8.TabIndex = 28
        Me.CardLabel8.Text = "75"
        Me.CardLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel13
        '
        Me.CardLabel13.BackColor = System.Drawing.Color.White
        Me.CardLabel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel13.Location = New System.Drawing.Point(72, 60)
        Me.CardLabel13.Name = "CardLabel13"
        Me.CardLabel13.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel13.TabIndex = 28
        Me.CardLabel13.Text = "75"
        Me.CardLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel18
        '
        Me.CardLabel18.BackColor = System.Drawing.Color.White
        Me.CardLabel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel18.Location = New System.Drawing.Point(108, 60)
        Me.CardLabel18.Name = "CardLabel18"
        Me.CardLabel18.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel18.TabIndex = 28
        Me.CardLabel18.Text = "75"
        Me.CardLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel4
        '
        Me.CardLabel4.BackColor = System.Drawing.Color.White
        Me.CardLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel4.Location = New System.Drawing.Point(0, 90)
        Me.CardLabel4.Name = "CardLabel4"
        Me.CardLabel4.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel4.TabIndex = 28
        Me.CardLabel4.Text = "75"
        Me.CardLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel9
        '
        Me.CardLabel9.BackColor = System.Drawing.Color.White
        Me.CardLabel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel9.Location = New System.Drawing.Point(36, 90)
        Me.CardLabel9.Name = "CardLabel9"
        Me.CardLabel9.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel9.TabIndex = 28
        Me.CardLabel9.Text = "75"
        Me.CardLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel14
        '
        Me.CardLabel14.BackColor = System.Drawing.Color.White
        Me.CardLabel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel14.Location = New System.Drawing.Point(72, 90)
        Me.CardLabel14.Name = "CardLabel14"
        Me.CardLabel14.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel14.TabIndex = 28
        Me.CardLabel14.Text = "75"
        Me.CardLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel19
        '
        Me.CardLabel19.BackColor = System.Drawing.Color.White
        Me.CardLabel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel19.Location = New System.Drawing.Point(108, 90)
        Me.CardLabel19.Name = "CardLabel19"
        Me.CardLabel19.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel19.TabIndex = 28
        Me.CardLabel19.Text = "75"
        Me.CardLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Register
        '
        Me.Button_Register.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Register.Location = New System.Drawing.Point(0, 220)
        Me.Button_Register.Name = "Button_Register"
        Me.Button_Register.Size = New System.Drawing.Size(96, 18)
        Me.Button_Register.TabIndex = 8
        Me.Button_Register.TabStop = False
        Me.Button_Register.Text = "Register"
        '
        'TB_HostName
        '
        Me.TB_HostName.BackColor = System.Drawing.Color.White
        Me.TB_HostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_HostName.Location = New System.Drawing.Point(0, 198)
        Me.TB_HostName.Name = "TB_HostName"
        Me.TB_HostName.ReadOnly = True
        Me.TB_HostName.Size = New System.Drawing.Size(96, 20)
        Me.TB_HostName.TabIndex = 7
        Me.TB_HostName.TabStop = False
        Me.TB_HostName.Text = ""
        '
        'CardLabel23
        '
        Me.CardLabel23.BackColor = System.Drawing.Color.White
        Me.CardLabel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel23.Location = New System.Drawing.Point(144, 60)
        Me.CardLabel23.Name = "CardLabel23"
        Me.CardLabel23.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel23.TabIndex = 28
        Me.CardLabel23.Text = "75"
        Me.CardLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel22
        '
        Me.CardLabel22.BackColor = System.Drawing.Color.White
        Me.CardLabel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel22.Location = New System.Drawing.Point(144, 30)
        Me.CardLabel22.Name = "CardLabel22"
        Me.CardLabel22.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel22.TabIndex = 28
        Me.CardLabel22.Text = "75"
        Me.CardLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel24
        '
        Me.CardLabel24.BackColor = System.Drawing.Color.White
        Me.CardLabel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel24.Location = New System.Drawing.Point(144, 90)
        Me.CardLabel24.Name = "CardLabel24"
        Me.CardLabel24.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel24.TabIndex = 28
        Me.CardLabel24.Text = "75"
        Me.CardLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel21
        '
        Me.CardLabel21.BackColor = System.Drawing.Color.White
        Me.CardLabel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel21.Location = New System.Drawing.Point(144, 0)
        Me.CardLabel21.Name = "CardLabel21"
        Me.CardLabel21.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel21.TabIndex = 28
        Me.CardLabel21.Text = "75"
        Me.CardLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel20
        '
        Me.CardLabel20.BackColor = System.Drawing.Color.White
        Me.CardLabel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel20.Location = New System.Drawing.Point(108, 120)
        Me.CardLabel20.Name = "CardLabel20"
        Me.CardLabel20.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel20.TabIndex = 28
        Me.CardLabel20.Text = "75"
        Me.CardLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel15
        '
        Me.CardLabel15.BackColor = System.Drawing.Color.White
        Me.CardLabel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel15.Location = New System.Drawing.Point(72, 120)
        Me.CardLabel15.Name = "CardLabel15"
        Me.CardLabel15.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel15.TabIndex = 28
        Me.CardLabel15.Text = "75"
        Me.CardLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel10
        '
        Me.CardLabel10.BackColor = System.Drawing.Color.White
        Me.CardLabel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel10.Location = New System.Drawing.Point(36, 120)
        Me.CardLabel10.Name = "CardLabel10"
        Me.CardLabel10.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel10.TabIndex = 28
        Me.CardLabel10.Text = "75"
        Me.CardLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel5
        '
        Me.CardLabel5.BackColor = System.Drawing.Color.White
        Me.CardLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel5.Location = New System.Drawing.Point(0, 120)
        Me.CardLabel5.Name = "CardLabel5"
        Me.CardLabel5.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel5.TabIndex = 28
        Me.CardLabel5.Text = "75"
        Me.CardLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel25
        '
        Me.CardLabel25.BackColor = System.Drawing.Color.White
        Me.CardLabel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel25.Location = New System.Drawing.Point(144, 120)
        Me.CardLabel25.Name = "CardLabel25"
        Me.CardLabel25.Size = New System.Drawing.Size(36, 30)
        Me.CardLabel25.TabIndex = 28
        Me.CardLabel25.Text = "75"
        Me.CardLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_WTG
        '
        Me.Button_WTG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_WTG.Location = New System.Drawing.Point(90, 288)
        Me.Button_WTG.Name = "Button_WTG"
        Me.Button_WTG.Size = New System.Drawing.Size(42, 18)
        Me.Button_WTG.TabIndex = 8
        Me.Button_WTG.TabStop = False
        Me.Button_WTG.Text = "WTG"
        '
        'Button_GoodLuck
        '
        Me.Button_GoodLuck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GoodLuck.Location = New System.Drawing.Point(132, 288)
        Me.Button_GoodLuck.Name = "Button_GoodLuck"
        Me.Button_GoodLuck.Size = New System.Drawing.Size(48, 18)
        Me.Button_GoodLuck.TabIndex = 8
        Me.Button_GoodLuck.TabStop = False
        Me.Button_GoodLuck.Text = "GLE"
        '
        'Button_TY4Hosting
        '
        Me.Button_TY4Hosting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_TY4Hosting.Location = New System.Drawing.Point(0, 288)
        Me.Button_TY4Hosting.Name = "Button_TY4Hosting"
        Me.Button_TY4Hosting.Size = New System.Drawing.Size(90, 18)
        Me.Button_TY4Hosting.TabIndex = 8
        Me.Button_TY4Hosting.TabStop = False
        Me.Button_TY4Hosting.Text = "TY For Hosting"
        '
        'Lable_Spin3
        '
        Me.Lable_Spin3.BackColor = System.Drawing.Color.White
        Me.Lable_Spin3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lable_Spin3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lable_Spin3.Location = New System.Drawing.Point(72, 162)
        Me.Lable_Spin3.Name = "Lable_Spin3"
        Me.Lable_Spin3.Size = New System.Drawing.Size(36, 30)
        Me.Lable_Spin3.TabIndex = 28
        Me.Lable_Spin3.Text = "J"
        Me.Lable_Spin3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lable_Spin2
        '
        Me.Lable_Spin2.BackColor = System.Drawing.Color.White
        Me.Lable_Spin2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lable_Spin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lable_Spin2.Location = New System.Drawing.Point(36, 162)
        Me.Lable_Spin2.Name = "Lable_Spin2"
        Me.Lable_Spin2.Size = New System.Drawing.Size(36, 30)
        Me.Lable_Spin2.TabIndex = 28
        Me.Lable_Spin2.Text = "73"
        Me.Lable_Spin2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lable_Spin1
        '
        Me.Lable_Spin1.BackColor = System.Drawing.Color.White
        Me.Lable_Spin1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lable_Spin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lable_Spin1.Location = New System.Drawing.Point(0, 162)
        Me.Lable_Spin1.Name = "Lable_Spin1"
        Me.Lable_Spin1.Size = New System.Drawing.Size(36, 30)
        Me.Lable_Spin1.TabIndex = 28
        Me.Lable_Spin1.Text = "70"
        Me.Lable_Spin1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lable_Spin5
        '
        Me.Lable_Spin5.BackColor = System.Drawing.Color.White
        Me.Lable_Spin5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lable_Spin5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lable_Spin5.Location = New System.Drawing.Point(144, 162)
        Me.Lable_Spin5.Name = "Lable_Spin5"
        Me.Lable_Spin5.Size = New System.Drawing.Size(36, 30)
        Me.Lable_Spin5.TabIndex = 28
        Me.Lable_Spin5.Text = "75"
        Me.Lable_Spin5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lable_Spin4
        '
        Me.Lable_Spin4.BackColor = System.Drawing.Color.White
        Me.Lable_Spin4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lable_Spin4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lable_Spin4.Location = New System.Drawing.Point(108, 162)
        Me.Lable_Spin4.Name = "Lable_Spin4"
        Me.Lable_Spin4.Size = New System.Drawing.Size(36, 30)
        Me.Lable_Spin4.TabIndex = 28
        Me.Lable_Spin4.Text = "75"
        Me.Lable_Spin4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(0, 162)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 30)
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(36, 162)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 30)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Location = New System.Drawing.Point(72, 162)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(36, 30)
        Me.PictureBox3.TabIndex = 30
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Location = New System.Drawing.Point(108, 162)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(36, 30)
        Me.PictureBox4.TabIndex = 30
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox5.Location = New System.Drawing.Point(144, 162)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(36, 30)
        Me.PictureBox5.TabIndex = 30
        Me.PictureBox5.TabStop = False
        '
        'Button_GetSpins
        '
        Me.Button_GetSpins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetSpins.Location = New System.Drawing.Point(0, 242)
        Me.Button_GetSpins.Name = "Button_GetSpins"
        Me.Button_GetSpins.Size = New System.Drawing.Size(96, 40)
        Me.Button_GetSpins.TabIndex = 8
        Me.Button_GetSpins.TabStop = False
        Me.Button_GetSpins.Text = "Get Spins"
        '
        'TB_FreeSpins
        '
        Me.TB_FreeSpins.BackColor = System.Drawing.Color.White
        Me.TB_FreeSpins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_FreeSpins.Location = New System.Drawing.Point(102, 198)
        Me.TB_FreeSpins.Name = "TB_FreeSpins"
        Me.TB_FreeSpins.ReadOnly = True
        Me.TB_FreeSpins.Size = New System.Drawing.Size(78, 20)
        Me.TB_FreeSpins.TabIndex = 31
        Me.TB_FreeSpins.TabStop = False
        Me.TB_FreeSpins.Text = "0"
        Me.TB_FreeSpins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Points
        '
        Me.TB_Points.BackColor = System.Drawing.Color.White
        Me.TB_Points.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Points.Location = New System.Drawing.Point(102, 242)
        Me.TB_Points.Name = "TB_Points"
        Me.TB_Points.ReadOnly = True
        Me.TB_Points.Size = New System.Drawing.Size(78, 20)
        Me.TB_Points.TabIndex = 31
        Me.TB_Points.TabStop = False
        Me.TB_Points.Text = "0"
        Me.TB_Points.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(102, 220)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Free Spins"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Points"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_Reset, Me.MenuItem4, Me.MI_Exit})
        Me.MenuItem1.Text = "File"
        '
        'MI_Reset
        '
        Me.MI_Reset.Index = 0
        Me.MI_Reset.Text = "Reset"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'MI_Exit
        '
        Me.MI_Exit.Index = 2
        Me.MI_Exit.Text = "Exit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_ViewWindowSelect, Me.MI_Pictures})
        Me.MenuItem2.Text = "View"
        '
        'MI_ViewWindowSelect
        '
        Me.MI_ViewWindowSelect.Index = 0
        Me.MI_ViewWindowSelect.Text = "Window Select"
        '
        'MI_Pictures
        '
        Me.MI_Pictures.Index = 1
        Me.MI_Pictures.Text = "Hide Pictures"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_AlwaysOnTop, Me.MI_Animation, Me.MI_PlaySounds, Me.MI_EditSounds})
        Me.MenuItem3.Text = "Settings"
        '
        'MI_AlwaysOnTop
        '
        Me.MI_AlwaysOnTop.Index = 0
        Me.MI_AlwaysOnTop.Text = "Always on Top"
        '
        'MI_Animation
        '
        Me.MI_Animation.Checked = True
        Me.MI_Animation.Index = 1
        Me.MI_Animation.Text = "Devil Animation"
        '
        'MI_PlaySounds
        '
        Me.MI_PlaySounds.Checked = True
        Me.MI_PlaySounds.Index = 2
        Me.MI_PlaySounds.Text = "Play Sounds"
        '
        'MI_EditSounds
        '
        Me.MI_EditSounds.Index = 3
        Me.MI_EditSounds.Text = "Edit Sounds"
        '
        'Label_Used
        '
        Me.Label_Used.BackColor = System.Drawing.Color.Black
        Me.Label_Used.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Used.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Used.ForeColor = System.Drawing.Color.Black
        Me.Label_Used.Location = New System.Drawing.Point(408, 192)
        Me.Label_Used.Name = "Label_Used"
        Me.Label_Used.Size = New System.Drawing.Size(30, 30)
        Me.Label_Used.TabIndex = 28
        Me.Label_Used.Text = "75"
        Me.Label_Used.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Default
        '
        Me.Label_Default.BackColor = System.Drawing.Color.White
        Me.Label_Default.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Default.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Default.Location = New System.Drawing.Point(408, 234)
        Me.Label_Default.Name = "Label_Default"
        Me.Label_Default.Size = New System.Drawing.Size(36, 30)
        Me.Label_Default.TabIndex = 28
        Me.Label_Default.Text = "75"
        Me.Label_Default.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_GamePics1
        '
        Me.PB_GamePics1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_GamePics1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_GamePics1.Location = New System.Drawing.Point(4, 20)
        Me.PB_GamePics1.Name = "PB_GamePics1"
        Me.PB_GamePics1.Size = New System.Drawing.Size(36, 30)
        Me.PB_GamePics1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_GamePics1.TabIndex = 30
        Me.PB_GamePics1.TabStop = False
        '
        'PB_GamePics5
        '
        Me.PB_GamePics5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_GamePics5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_GamePics5.Location = New System.Drawing.Point(4, 212)
        Me.PB_GamePics5.Name = "PB_GamePics5"
        Me.PB_GamePics5.Size = New System.Drawing.Size(36, 30)
        Me.PB_GamePics5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_GamePics5.TabIndex = 30
        Me.PB_GamePics5.TabStop = False
        '
        'PB_GamePics2
        '
        Me.PB_GamePics2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_GamePics2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_GamePics2.Location = New System.Drawing.Point(4, 68)
        Me.PB_GamePics2.Name = "PB_GamePics2"
        Me.PB_GamePics2.Size = New System.Drawing.Size(36, 30)
        Me.PB_GamePics2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_GamePics2.TabIndex = 30
        Me.PB_GamePics2.TabStop = False
        '
        'PB_GamePics6
        '
        Me.PB_GamePics6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_GamePics6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_GamePics6.Location = New System.Drawing.Point(4, 260)
        Me.PB_GamePics6.Name = "PB_GamePics6"
        Me.PB_GamePics6.Size = New System.Drawing.Size(36, 30)
        Me.PB_GamePics6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_GamePics6.TabIndex = 30
        Me.PB_GamePics6.TabStop = False
        '
        'PB_GamePics4
        '
        Me.PB_GamePics4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_GamePics4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_GamePics4.Location = New System.Drawing.Point(4, 164)
        Me.PB_GamePics4.Name = "PB_GamePics4"
        Me.PB_GamePics4.Size = New System.Drawing.Size(36, 30)
        Me.PB_GamePics4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_GamePics4.TabIndex = 30
        Me.PB_GamePics4.TabStop = False
        '
        'PB_GamePics3
        '
        Me.PB_GamePics3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_GamePics3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_GamePics3.Location = New System.Drawing.Point(4, 116)
        Me.PB_GamePics3.Name = "PB_GamePics3"
        Me.PB_GamePics3.Size = New System.Drawing.Size(36, 30)
        Me.PB_GamePics3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_GamePics3.TabIndex = 30
        Me.PB_GamePics3.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Location = New System.Drawing.Point(0, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 10)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'Label_RoundNumber
        '
        Me.Label_RoundNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_RoundNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RoundNumber.Location = New System.Drawing.Point(0, 220)
        Me.Label_RoundNumber.Name = "Label_RoundNumber"
        Me.Label_RoundNumber.Size = New System.Drawing.Size(96, 18)
        Me.Label_RoundNumber.TabIndex = 32
        Me.Label_RoundNumber.Text = "Round 1"
        Me.Label_RoundNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cherub_TimerOn
        '
        Me.Cherub_TimerOn.Interval = 2000
        '
        'PB_CherubbeatsDevil
        '
        Me.PB_CherubbeatsDevil.BackColor = System.Drawing.Color.White
        Me.PB_CherubbeatsDevil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_CherubbeatsDevil.Location = New System.Drawing.Point(0, 0)
        Me.PB_CherubbeatsDevil.Name = "PB_CherubbeatsDevil"
        Me.PB_CherubbeatsDevil.Size = New System.Drawing.Size(180, 150)
        Me.PB_CherubbeatsDevil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_CherubbeatsDevil.TabIndex = 25
        Me.PB_CherubbeatsDevil.TabStop = False
        Me.PB_CherubbeatsDevil.Visible = False
        '
        'Cherub_TimerOff
        '
        Me.Cherub_TimerOff.Interval = 2000
        '
        'GB_SoundSettings
        '
        Me.GB_SoundSettings.Controls.Add(Me.Button_Sound0)
        Me.GB_SoundSettings.Controls.Add(Me.TB_DevilSound)
        Me.GB_SoundSettings.Controls.Add(Me.CB_DevilSound)
        Me.GB_SoundSettings.Controls.Add(Me.TB_CherubSound)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Sound1)
        Me.GB_SoundSettings.Controls.Add(Me.CB_CherubSound)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Sound2)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Sound5)
        Me.GB_SoundSettings.Controls.Add(Me.CB_FreeSound)
        Me.GB_SoundSettings.Controls.Add(Me.TB_FreeSound)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Sound3)
        Me.GB_SoundSettings.Controls.Add(Me.CB_JokerSound)
        Me.GB_SoundSettings.Controls.Add(Me.TB_JokerSound)
        Me.GB_SoundSettings.Controls.Add(Me.CB_SuperSound)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Sound4)
        Me.GB_SoundSettings.Controls.Add(Me.TB_SuperSound)
        Me.GB_SoundSettings.Controls.Add(Me.CB_GoldSound)
        Me.GB_SoundSettings.Controls.Add(Me.TB_GoldSound)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Test2)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Test3)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Test0)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Test4)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Test5)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Test1)
        Me.GB_SoundSettings.Controls.Add(Me.TB_SlingoSound)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Test6)
        Me.GB_SoundSettings.Controls.Add(Me.CB_SlingoSound)
        Me.GB_SoundSettings.Controls.Add(Me.Button_Sound6)
        Me.GB_SoundSettings.Controls.Add(Me.Button_ExitSounds)
        Me.GB_SoundSettings.Controls.Add(Me.Button_DefaultSounds)
        Me.GB_SoundSettings.Enabled = False
        Me.GB_SoundSettings.Location = New System.Drawing.Point(0, 0)
        Me.GB_SoundSettings.Name = "GB_SoundSettings"
        Me.GB_SoundSettings.Size = New System.Drawing.Size(377, 306)
        Me.GB_SoundSettings.TabIndex = 34
        Me.GB_SoundSettings.TabStop = False
        Me.GB_SoundSettings.Text = "Sound Settings"
        Me.GB_SoundSettings.Visible = False
        '
        'Button_Sound0
        '
        Me.Button_Sound0.Location = New System.Drawing.Point(204, 12)
        Me.Button_Sound0.Name = "Button_Sound0"
        Me.Button_Sound0.Size = New System.Drawing.Size(78, 18)
        Me.Button_Sound0.TabIndex = 2
        Me.Button_Sound0.Text = "Find File"
        '
        'TB_DevilSound
        '
        Me.TB_DevilSound.Location = New System.Drawing.Point(12, 30)
        Me.TB_DevilSound.Name = "TB_DevilSound"
        Me.TB_DevilSound.Size = New System.Drawing.Size(276, 20)
        Me.TB_DevilSound.TabIndex = 1
        Me.TB_DevilSound.Text = "devil.wav"
        '
        'CB_DevilSound
        '
        Me.CB_DevilSound.Checked = True
        Me.CB_DevilSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_DevilSound.Location = New System.Drawing.Point(12, 12)
        Me.CB_DevilSound.Name = "CB_DevilSound"
        Me.CB_DevilSound.Size = New System.Drawing.Size(84, 18)
        Me.CB_DevilSound.TabIndex = 0
        Me.CB_DevilSound.Text = "Devil"
        '
        'TB_CherubSound
        '
        Me.TB_CherubSound.Location = New System.Drawing.Point(12, 72)
        Me.TB_CherubSound.Name = "TB_CherubSound"
        Me.TB_CherubSound.Size = New System.Drawing.Size(276, 20)
        Me.TB_CherubSound.TabIndex = 1
        Me.TB_CherubSound.Text = "cherub.wav"
        '
        'Button_Sound1
        '
        Me.Button_Sound1.Location = New System.Drawing.Point(204, 54)
        Me.Button_Sound1.Name = "Button_Sound1"
        Me.Button_Sound1.Size = New System.Drawing.Size(78, 18)
        Me.Button_Sound1.TabIndex = 2
        Me.Button_Sound1.Text = "Find File"
        '
        'CB_CherubSound
        '
        Me.CB_CherubSound.Checked = True
        Me.CB_CherubSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_CherubSound.Location = New System.Drawing.Point(12, 54)
        Me.CB_CherubSound.Name = "CB_CherubSound"
        Me.CB_CherubSound.Size = New System.Drawing.Size(84, 18)
        Me.CB_CherubSound.TabIndex = 0
        Me.CB_CherubSound.Text = "Cherub"
        '
        'Button_Sound2
        '
        Me.Button_Sound2.Location = New System.Drawing.Point(204, 96)
        Me.Button_Sound2.Name = "Button_Sound2"
        Me.Button_Sound2.Size = New System.Drawing.Size(78, 18)
        Me.Button_Sound2.TabIndex = 2
        Me.Button_Sound2.Text = "Find File"
        '
        'Button_Sound5
        '
        Me.Button_Sound5.Location = New System.Drawing.Point(204, 222)
        Me.Button_Sound5.Name = "Button_Sound5"
        Me.Button_Sound5.Size = New System.Drawing.Size(78, 18)
        Me.Button_Sound5.TabIndex = 2
        Me.Button_Sound5.Text = "Find File"
        '
        'CB_FreeSound
        '
        Me.CB_FreeSound.Checked = True
        Me.CB_FreeSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_FreeSound.Location = New System.Drawing.Point(12, 222)
        Me.CB_FreeSound.Name = "CB_FreeSound"
        Me.CB_FreeSound.Size = New System.Drawing.Size(84, 18)
        Me.CB_FreeSound.TabIndex = 0
        Me.CB_FreeSound.Text = "Free Spin"
        '
        'TB_FreeSound
        '
        Me.TB_FreeSound.Location = New System.Drawing.Point(12, 240)
        Me.TB_FreeSound.Name = "TB_FreeSound"
        Me.TB_FreeSound.Size = New System.Drawing.Size(276, 20)
        Me.TB_FreeSound.TabIndex = 1
        Me.TB_FreeSound.Text = "free.wav"
        '
        'Button_Sound3
        '
        Me.Button_Sound3.Location = New System.Drawing.Point(204, 138)
        Me.Button_Sound3.Name = "Button_Sound3"
        Me.Button_Sound3.Size = New System.Drawing.Size(78, 18)
        Me.Button_Sound3.TabIndex = 2
        Me.Button_Sound3.Text = "Find File"
        '
        'CB_JokerSound
        '
        Me.CB_JokerSound.Checked = True
        Me.CB_JokerSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_JokerSound.Location = New System.Drawing.Point(12, 138)
        Me.CB_JokerSound.Name = "CB_JokerSound"
        Me.CB_JokerSound.Size = New System.Drawing.Size(84, 18)
        Me.CB_JokerSound.TabIndex = 0
        Me.CB_JokerSound.Text = "Joker"
        '
        'TB_JokerSound
        '
        Me.TB_JokerSound.Location = New System.Drawing.Point(12, 156)
        Me.TB_JokerSound.Name = "TB_JokerSound"
        Me.TB_JokerSound.Size = New System.Drawing.Size(276, 20)
        Me.TB_JokerSound.TabIndex = 1
        Me.TB_JokerSound.Text = "joker.wav"
        '
        'CB_SuperSound
        '
        Me.CB_SuperSound.Checked = True
        Me.CB_SuperSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_SuperSound.Location = New System.Drawing.Point(12, 96)
        Me.CB_SuperSound.Name = "CB_SuperSound"
        Me.CB_SuperSound.Size = New System.Drawing.Size(84, 18)
        Me.CB_SuperSound.TabIndex = 0
        Me.CB_SuperSound.Text = "Super Joker"
        '
        'Button_Sound4
        '
        Me.Button_Sound4.Location = New System.Drawing.Point(204, 180)
        Me.Button_Sound4.Name = "Button_Sound4"
        Me.Button_Sound4.Size = New System.Drawing.Size(78, 18)
        Me.Button_Sound4.TabIndex = 2
        Me.Button_Sound4.Text = "Find File"
        '
        'TB_SuperSound
        '
        Me.TB_SuperSound.Location = New System.Drawing.Point(12, 114)
        Me.TB_SuperSound.Name = "TB_SuperSound"
        Me.TB_SuperSound.Size = New System.Drawing.Size(276, 20)
        Me.TB_SuperSound.TabIndex = 1
        Me.TB_SuperSound.Text = "super.wav"
        '
        'Button_ExitSounds
        '
        Me.Button_ExitSounds.Location = New System.Drawing.Point(300, 204)
        Me.Button_ExitSounds.Name = "Button_ExitSounds"
        Me.Button_ExitSounds.Size = New System.Drawing.Size(60, 72)
        Me.Button_ExitSounds.TabIndex = 2
        Me.Button_ExitSounds.Text = "Exit"
        '
        'Button_DefaultSounds
        '
        Me.Button_DefaultSounds.Location = New System.Drawing.Point(300, 66)
        Me.Button_DefaultSounds.Name = "Button_DefaultSounds"
        Me.Button_DefaultSounds.Size = New System.Drawing.Size(60, 72)
        Me.Button_DefaultSounds.TabIndex = 2
        Me.Button_DefaultSounds.Text = "Reset to Default"
        '
        'CB_GoldSound
        '
        Me.CB_GoldSound.Checked = True
        Me.CB_GoldSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_GoldSound.Location = New System.Drawing.Point(12, 180)
        Me.CB_GoldSound.Name = "CB_GoldSound"
        Me.CB_GoldSound.Size = New System.Drawing.Size(84, 18)
        Me.CB_GoldSound.TabIndex = 0
        Me.CB_GoldSound.Text = "Gold Coins"
        '
        'TB_GoldSound
        '
        Me.TB_GoldSound.Location = New System.Drawing.Point(12, 198)
        Me.TB_GoldSound.Name = "TB_GoldSound"
        Me.TB_GoldSound.Size = New System.Drawing.Size(276, 20)
        Me.TB_GoldSound.TabIndex = 1
        Me.TB_GoldSound.Text = "gold.wav"
        '
        'Button_Test2
        '
        Me.Button_Test2.Location = New System.Drawing.Point(102, 96)
        Me.Button_Test2.Name = "Button_Test2"
        Me.Button_Test2.Size = New System.Drawing.Size(78, 18)
        Me.Button_Test2.TabIndex = 2
        Me.Button_Test2.Text = "Test Sound"
        '
        'Button_Test3
        '
        Me.Button_Test3.Location = New System.Drawing.Point(102, 138)
        Me.Button_Test3.Name = "Button_Test3"
        Me.Button_Test3.Size = New System.Drawing.Size(78, 18)
        Me.Button_Test3.TabIndex = 2
        Me.Button_Test3.Text = "Test Sound"
        '
        'Button_Test0
        '
        Me.Button_Test0.Location = New System.Drawing.Point(102, 12)
        Me.Button_Test0.Name = "Button_Test0"
        Me.Button_Test0.Size = New System.Drawing.Size(78, 18)
        Me.Button_Test0.TabIndex = 2
        Me.Button_Test0.Text = "Test Sound"
        '
        'Button_Test4
        '
        Me.Button_Test4.Location = New System.Drawing.Point(102, 180)
        Me.Button_Test4.Name = "Button_Test4"
        Me.Button_Test4.Size = New System.Drawing.Size(78, 18)
        Me.Button_Test4.TabIndex = 2
        Me.Button_Test4.Text = "Test Sound"
        '
        'Button_Test5
        '
        Me.Button_Test5.Location = New System.Drawing.Point(102, 222)
        Me.Button_Test5.Name = "Button_Test5"
        Me.Button_Test5.Size = New System.Drawing.Size(78, 18)
        Me.Button_Test5.TabIndex = 2
        Me.Button_Test5.Text = "Test Sound"
        '
        'Button_Test1
        '
        Me.Button_Test1.Location = New System.Drawing.Point(102, 54)
        Me.Button_Test1.Name = "Button_Test1"
        Me.Button_Test1.Size = New System.Drawing.Size(78, 18)
        Me.Button_Test1.TabIndex = 2
        Me.Button_Test1.Text = "Test Sound"
        '
        'TB_SlingoSound
        '
        Me.TB_SlingoSound.Location = New System.Drawing.Point(12, 282)
        Me.TB_SlingoSound.Name = "TB_SlingoSound"
        Me.TB_SlingoSound.Size = New System.Drawing.Size(276, 20)
        Me.TB_SlingoSound.TabIndex = 1
        Me.TB_SlingoSound.Text = "slingo.wav"
        '
        'Button_Test6
        '
        Me.Button_Test6.Location = New System.Drawing.Point(102, 264)
        Me.Button_Test6.Name = "Button_Test6"
        Me.Button_Test6.Size = New System.Drawing.Size(78, 18)
        Me.Button_Test6.TabIndex = 2
        Me.Button_Test6.Text = "Test Sound"
        '
        'CB_SlingoSound
        '
        Me.CB_SlingoSound.Checked = True
        Me.CB_SlingoSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_SlingoSound.Location = New System.Drawing.Point(12, 264)
        Me.CB_SlingoSound.Name = "CB_SlingoSound"
        Me.CB_SlingoSound.Size = New System.Drawing.Size(84, 18)
        Me.CB_SlingoSound.TabIndex = 0
        Me.CB_SlingoSound.Text = "Slingo"
        '
        'Button_Sound6
        '
        Me.Button_Sound6.Location = New System.Drawing.Point(204, 264)
        Me.Button_Sound6.Name = "Button_Sound6"
        Me.Button_Sound6.Size = New System.Drawing.Size(78, 18)
        Me.Button_Sound6.TabIndex = 2
        Me.Button_Sound6.Text = "Find File"
        '
        'GB_PictureValues
        '
        Me.GB_PictureValues.ContextMenu = Me.CM_EditBigPic
        Me.GB_PictureValues.Controls.Add(Me.Label_Devil)
        Me.GB_PictureValues.Controls.Add(Me.PB_GamePics1)
        Me.GB_PictureValues.Controls.Add(Me.PB_GamePics5)
        Me.GB_PictureValues.Controls.Add(Me.PB_GamePics2)
        Me.GB_PictureValues.Controls.Add(Me.PB_GamePics6)
        Me.GB_PictureValues.Controls.Add(Me.PB_GamePics4)
        Me.GB_PictureValues.Controls.Add(Me.PB_GamePics3)
        Me.GB_PictureValues.Controls.Add(Me.Label_Cherub)
        Me.GB_PictureValues.Controls.Add(Me.Label_Super)
        Me.GB_PictureValues.Controls.Add(Me.Label_Joker)
        Me.GB_PictureValues.Controls.Add(Me.Label_Gold)
        Me.GB_PictureValues.Controls.Add(Me.Label_Free)
        Me.GB_PictureValues.Location = New System.Drawing.Point(184, 0)
        Me.GB_PictureValues.Name = "GB_PictureValues"
        Me.GB_PictureValues.Size = New System.Drawing.Size(192, 306)
        Me.GB_PictureValues.TabIndex = 35
        Me.GB_PictureValues.TabStop = False
        '
        'CM_EditBigPic
        '
        Me.CM_EditBigPic.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_ChangeBigPic, Me.MI_LargeCherub, Me.MenuItem5, Me.MI_DefaultPics})
        '
        'MI_ChangeBigPic
        '
        Me.MI_ChangeBigPic.Index = 0
        Me.MI_ChangeBigPic.Text = "Change Large Cherub Pic"
        '
        'MI_LargeCherub
        '
        Me.MI_LargeCherub.Index = 1
        Me.MI_LargeCherub.Text = "Show Large Cherub Picture"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'MI_DefaultPics
        '
        Me.MI_DefaultPics.Index = 3
        Me.MI_DefaultPics.Text = "Reset all Pic's to Default"
        '
        'Label_Devil
        '
        Me.Label_Devil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Devil.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Devil.Location = New System.Drawing.Point(44, 12)
        Me.Label_Devil.Name = "Label_Devil"
        Me.Label_Devil.Size = New System.Drawing.Size(144, 48)
        Me.Label_Devil.TabIndex = 31
        Me.Label_Devil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Cherub
        '
        Me.Label_Cherub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Cherub.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Cherub.Location = New System.Drawing.Point(44, 60)
        Me.Label_Cherub.Name = "Label_Cherub"
        Me.Label_Cherub.Size = New System.Drawing.Size(144, 48)
        Me.Label_Cherub.TabIndex = 31
        Me.Label_Cherub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Super
        '
        Me.Label_Super.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Super.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Super.Location = New System.Drawing.Point(44, 108)
        Me.Label_Super.Name = "Label_Super"
        Me.Label_Super.Size = New System.Drawing.Size(144, 48)
        Me.Label_Super.TabIndex = 31
        Me.Label_Super.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Joker
        '
        Me.Label_Joker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Joker.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Joker.Location = New System.Drawing.Point(44, 156)
        Me.Label_Joker.Name = "Label_Joker"
        Me.Label_Joker.Size = New System.Drawing.Size(144, 48)
        Me.Label_Joker.TabIndex = 31
        Me.Label_Joker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Gold
        '
        Me.Label_Gold.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Gold.Location = New System.Drawing.Point(44, 204)
        Me.Label_Gold.Name = "Label_Gold"
        Me.Label_Gold.Size = New System.Drawing.Size(144, 48)
        Me.Label_Gold.TabIndex = 31
        Me.Label_Gold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Free
        '
        Me.Label_Free.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Free.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Free.Location = New System.Drawing.Point(44, 252)
        Me.Label_Free.Name = "Label_Free"
        Me.Label_Free.Size = New System.Drawing.Size(144, 48)
        Me.Label_Free.TabIndex = 31
        Me.Label_Free.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_FullSize
        '
        Me.GB_FullSize.Location = New System.Drawing.Point(186, 0)
        Me.GB_FullSize.Name = "GB_FullSize"
        Me.GB_FullSize.Size = New System.Drawing.Size(197, 34)
        Me.GB_FullSize.TabIndex = 37
        Me.GB_FullSize.TabStop = False
        Me.GB_FullSize.Text = "Full Size"
        Me.GB_FullSize.Visible = False
        '
        'PB_Default1
        '
        Me.PB_Default1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_Default1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Default1.Image = CType(resources.GetObject("PB_Default1.Image"), System.Drawing.Image)
        Me.PB_Default1.Location = New System.Drawing.Point(486, 30)
        Me.PB_Default1.Name = "PB_Default1"
        Me.PB_Default1.Size = New System.Drawing.Size(36, 30)
        Me.PB_Default1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Default1.TabIndex = 30
        Me.PB_Default1.TabStop = False
        '
        'PB_Default2
        '
        Me.PB_Default2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_Default2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Default2.Image = CType(resources.GetObject("PB_Default2.Image"), System.Drawing.Image)
        Me.PB_Default2.Location = New System.Drawing.Point(486, 60)
        Me.PB_Default2.Name = "PB_Default2"
        Me.PB_Default2.Size = New System.Drawing.Size(36, 30)
        Me.PB_Default2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Default2.TabIndex = 30
        Me.PB_Default2.TabStop = False
        '
        'PB_Default6
        '
        Me.PB_Default6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_Default6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Default6.Image = CType(resources.GetObject("PB_Default6.Image"), System.Drawing.Image)
        Me.PB_Default6.Location = New System.Drawing.Point(486, 180)
        Me.PB_Default6.Name = "PB_Default6"
        Me.PB_Default6.Size = New System.Drawing.Size(36, 30)
        Me.PB_Default6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Default6.TabIndex = 30
        Me.PB_Default6.TabStop = False
        '
        'PB_Default4
        '
        Me.PB_Default4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_Default4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Default4.Image = CType(resources.GetObject("PB_Default4.Image"), System.Drawing.Image)
        Me.PB_Default4.Location = New System.Drawing.Point(486, 120)
        Me.PB_Default4.Name = "PB_Default4"
        Me.PB_Default4.Size = New System.Drawing.Size(36, 30)
        Me.PB_Default4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Default4.TabIndex = 30
        Me.PB_Default4.TabStop = False
        '
        'PB_Default3
        '
        Me.PB_Default3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_Default3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Default3.Image = CType(resources.GetObject("PB_Default3.Image"), System.Drawing.Image)
        Me.PB_Default3.Location = New System.Drawing.Point(486, 90)
        Me.PB_Default3.Name = "PB_Default3"
        Me.PB_Default3.Size = New System.Drawing.Size(36, 30)
        Me.PB_Default3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Default3.TabIndex = 30
        Me.PB_Default3.TabStop = False
        '
        'PB_Default5
        '
        Me.PB_Default5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PB_Default5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Default5.Image = CType(resources.GetObject("PB_Default5.Image"), System.Drawing.Image)
        Me.PB_Default5.Location = New System.Drawing.Point(486, 150)
        Me.PB_Default5.Name = "PB_Default5"
        Me.PB_Default5.Size = New System.Drawing.Size(36, 30)
        Me.PB_Default5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Default5.TabIndex = 30
        Me.PB_Default5.TabStop = False
        '
        'PB_Default0
        '
        Me.PB_Default0.BackColor = System.Drawing.Color.White
        Me.PB_Default0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Default0.Image = CType(resources.GetObject("PB_Default0.Image"), System.Drawing.Image)
        Me.PB_Default0.Location = New System.Drawing.Point(486, 0)
        Me.PB_Default0.Name = "PB_Default0"
        Me.PB_Default0.Size = New System.Drawing.Size(36, 30)
        Me.PB_Default0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Default0.TabIndex = 25
        Me.PB_Default0.TabStop = False
        Me.PB_Default0.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(582, 307)
        Me.Controls.Add(Me.GB_WindowSelect)
        Me.Controls.Add(Me.GB_PictureValues)
        Me.Controls.Add(Me.PB_CherubbeatsDevil)
        Me.Controls.Add(Me.TB_FreeSpins)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.TB_HostName)
        Me.Controls.Add(Me.Button_WTG)
        Me.Controls.Add(Me.Button_GoodLuck)
        Me.Controls.Add(Me.Button_TY4Hosting)
        Me.Controls.Add(Me.CardLabel15)
        Me.Controls.Add(Me.CardLabel10)
        Me.Controls.Add(Me.CardLabel5)
        Me.Controls.Add(Me.CardLabel1)
        Me.Controls.Add(Me.CardLabel6)
        Me.Controls.Add(Me.CardLabel11)
        Me.Controls.Add(Me.CardLabel16)
        Me.Controls.Add(Me.CardLabel2)
        Me.Controls.Add(Me.CardLabel7)
        Me.Controls.Add(Me.CardLabel12)
        Me.Controls.Add(Me.CardLabel17)
        Me.Controls.Add(Me.CardLabel3)
        Me.Controls.Add(Me.CardLabel8)
        Me.Controls.Add(Me.CardLabel13)
        Me.Controls.Add(Me.CardLabel4)
        Me.Controls.Add(Me.CardLabel9)
        Me.Controls.Add(Me.CardLabel14)
        Me.Controls.Add(Me.CardLabel19)
        Me.Controls.Add(Me.CardLabel22)
        Me.Controls.Add(Me.CardLabel20)
        Me.Controls.Add(Me.Lable_Spin2)
        Me.Controls.Add(Me.Lable_Spin4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Button_GetSpins)
        Me.Controls.Add(Me.TB_Points)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_Used)
        Me.Controls.Add(Me.Label_Default)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lable_Spin1)
        Me.Controls.Add(Me.Lable_Spin3)
        Me.Controls.Add(Me.Lable_Spin5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CardLabel24)
        Me.Controls.Add(Me.CardLabel23)
        Me.Controls.Add(Me.CardLabel21)
        Me.Controls.Add(Me.CardLabel18)
        Me.Controls.Add(Me.GB_FullSize)
        Me.Controls.Add(Me.PB_Default1)
        Me.Controls.Add(Me.PB_Default2)
        Me.Controls.Add(Me.PB_Default6)
        Me.Controls.Add(Me.PB_Default4)
        Me.Controls.Add(Me.PB_Default3)
        Me.Controls.Add(Me.PB_Default5)
        Me.Controls.Add(Me.PB_Default0)
        Me.Controls.Add(Me.CardLabel25)
        Me.Controls.Add(Me.Button_Register)
        Me.Controls.Add(Me.Label_RoundNumber)
        Me.Controls.Add(Me.GB_SoundSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Mini Slingo Card"
        Me.GB_WindowSelect.ResumeLayout(False)
        Me.GB_SoundSettings.ResumeLayout(False)
        Me.GB_PictureValues.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
