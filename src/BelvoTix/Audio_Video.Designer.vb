Partial Class Audio_Video
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Audio_Video))
        Me.Timer_Media = New System.Windows.Forms.Timer(Me.components)
        Me.MyPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Button_Play = New System.Windows.Forms.Button()
        Me.Button_Pause = New System.Windows.Forms.Button()
        Me.Timer_PlayerLoading = New System.Windows.Forms.Timer(Me.components)
        Me.Marker = New System.Windows.Forms.Button()
        Me.Button_ChangePos = New System.Windows.Forms.Button()
        Me.VideoBase = New System.Windows.Forms.Button()
        Me.Button_GoStart = New System.Windows.Forms.Button()
        Me.Button_GoEnd = New System.Windows.Forms.Button()
        Me.Label_Wait = New System.Windows.Forms.Label()
        Me.QuarterTime = New System.Windows.Forms.Label()
        Me.HalfTime = New System.Windows.Forms.Label()
        Me.ThreeQuarterTime = New System.Windows.Forms.Label()
        Me.FullTime = New System.Windows.Forms.Label()
        Me.Label_Seconds = New System.Windows.Forms.Label()
        Me.DoorCoverLeft = New System.Windows.Forms.Button()
        Me.CountDown = New System.Windows.Forms.Label()
        Me.Ready = New System.Windows.Forms.Label()
        Me.Doors_Panel = New System.Windows.Forms.Panel()
        Me.DoorCoverRight = New System.Windows.Forms.Button()
        Me.RightDoor = New System.Windows.Forms.Button()
        Me.LeftDoor = New System.Windows.Forms.Button()
        Me.Label_Record = New System.Windows.Forms.Label()
        Me.Label_Record_Shadow = New System.Windows.Forms.Button()
        Me.LightOn = New System.Windows.Forms.Button()
        Me.Button_StopRecord = New System.Windows.Forms.Button()
        Me.Button_PauseRecord = New System.Windows.Forms.Button()
        Me.Timer_RedLight = New System.Windows.Forms.Timer(Me.components)
        Me.Label_WritingTime = New System.Windows.Forms.Label()
        Me.Writing_Counter = New System.Windows.Forms.Label()
        Me.Label_WritingTimeSeconds = New System.Windows.Forms.Label()
        Me.Timer_Writing = New System.Windows.Forms.Timer(Me.components)
        Me.Object_Base = New System.Windows.Forms.Button()
        Me.Panel_Buttons_Bottom = New System.Windows.Forms.Panel()
        Me.Button_Volume = New System.Windows.Forms.Button()
        Me.Button_Quit = New System.Windows.Forms.Button()
        Me.Button_Back = New System.Windows.Forms.Button()
        Me.Button_Help2 = New System.Windows.Forms.Button()
        Me.Button_Buttons_Bottom = New System.Windows.Forms.Button()
        Me.FrontDoor = New System.Windows.Forms.Button()
        Me.Button_Start1 = New System.Windows.Forms.Button()
        Me.Button_Start2 = New System.Windows.Forms.Button()
        Me.InstructionsList = New System.Windows.Forms.ListBox()
        Me.Instructions = New System.Windows.Forms.Label()
        Me.Instructions_Shadow = New System.Windows.Forms.Button()
        Me.TextBox_Help = New System.Windows.Forms.TextBox()
        Me.Button_PlayerShadow = New System.Windows.Forms.Button()
        Me.Button_Replay = New System.Windows.Forms.Button()
        Me.Label_ShowMessage = New System.Windows.Forms.Label()
        Me.Label_ShowMessage_Shadow = New System.Windows.Forms.Button()
        Me.BackgroundWorker_PlayRecord = New System.ComponentModel.BackgroundWorker()
        Me.Timer_Loading = New System.Windows.Forms.Timer(Me.components)
        Me.LightOff = New System.Windows.Forms.Button()
        Me.Button_Machine = New System.Windows.Forms.Button()
        Me.Timer_RunSoundPlayer = New System.Windows.Forms.Timer(Me.components)
        Me.SoundPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.RecordingInstructions_Shadow = New System.Windows.Forms.Button()
        Me.Recording_Instructions = New System.Windows.Forms.Label()
        Me.Arrow_Button = New System.Windows.Forms.Button()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.Panel_Player = New System.Windows.Forms.Panel()
        Me.block10 = New System.Windows.Forms.Button()
        Me.block9 = New System.Windows.Forms.Button()
        Me.block8 = New System.Windows.Forms.Button()
        Me.block7 = New System.Windows.Forms.Button()
        Me.block6 = New System.Windows.Forms.Button()
        Me.block5 = New System.Windows.Forms.Button()
        Me.block4 = New System.Windows.Forms.Button()
        Me.block3 = New System.Windows.Forms.Button()
        Me.block2 = New System.Windows.Forms.Button()
        Me.block1 = New System.Windows.Forms.Button()
        Me.Timer_TaskPreview = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_RoundShape = New System.Windows.Forms.Panel()
        Me.Label_Branelio = New System.Windows.Forms.Label()
        Me.Label_System = New System.Windows.Forms.Label()
        Me.Button_RoundShape = New System.Windows.Forms.Button()
        Me.Button_Backdrop = New System.Windows.Forms.Button()
        Me.Panel_ShowTask = New System.Windows.Forms.Panel()
        Me.Label_ShowTask = New System.Windows.Forms.Label()
        Me.Button_Shadow = New System.Windows.Forms.Button()
        Me.Panel_Browser = New System.Windows.Forms.Panel()
        Me.Button_Hide = New System.Windows.Forms.Button()
        Me.Panel_Progress = New System.Windows.Forms.Panel()
        Me.B28 = New System.Windows.Forms.Button()
        Me.B27 = New System.Windows.Forms.Button()
        Me.B26 = New System.Windows.Forms.Button()
        Me.B25 = New System.Windows.Forms.Button()
        Me.B24 = New System.Windows.Forms.Button()
        Me.B23 = New System.Windows.Forms.Button()
        Me.B22 = New System.Windows.Forms.Button()
        Me.B21 = New System.Windows.Forms.Button()
        Me.B20 = New System.Windows.Forms.Button()
        Me.B19 = New System.Windows.Forms.Button()
        Me.B18 = New System.Windows.Forms.Button()
        Me.B17 = New System.Windows.Forms.Button()
        Me.B16 = New System.Windows.Forms.Button()
        Me.B15 = New System.Windows.Forms.Button()
        Me.B14 = New System.Windows.Forms.Button()
        Me.B13 = New System.Windows.Forms.Button()
        Me.B12 = New System.Windows.Forms.Button()
        Me.B11 = New System.Windows.Forms.Button()
        Me.B10 = New System.Windows.Forms.Button()
        Me.B9 = New System.Windows.Forms.Button()
        Me.B8 = New System.Windows.Forms.Button()
        Me.B7 = New System.Windows.Forms.Button()
        Me.B6 = New System.Windows.Forms.Button()
        Me.B5 = New System.Windows.Forms.Button()
        Me.B4 = New System.Windows.Forms.Button()
        Me.B3 = New System.Windows.Forms.Button()
        Me.B1 = New System.Windows.Forms.Button()
        Me.B2 = New System.Windows.Forms.Button()
        Me.Timer_EndLoad = New System.Windows.Forms.Timer(Me.components)
        Me.Button_Mask = New System.Windows.Forms.Button()
        Me.Timer_Media2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer_BrowserInit = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_SoundStopped = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_TextDisplay = New System.Windows.Forms.Panel()
        Me.Mask = New System.Windows.Forms.Button()
        Me.LeftBorder = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Base = New System.Windows.Forms.Button()
        CType(Me.MyPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Doors_Panel.SuspendLayout()
        Me.Panel_Buttons_Bottom.SuspendLayout()
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Player.SuspendLayout()
        Me.Panel_RoundShape.SuspendLayout()
        Me.Panel_ShowTask.SuspendLayout()
        Me.Panel_Progress.SuspendLayout()
        Me.Panel_TextDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_Media
        '
        Me.Timer_Media.Interval = 75
        '
        'MyPlayer
        '
        Me.MyPlayer.Enabled = True
        Me.MyPlayer.Location = New System.Drawing.Point(12, 101)
        Me.MyPlayer.Name = "MyPlayer"
        Me.MyPlayer.OcxState = CType(resources.GetObject("MyPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MyPlayer.Size = New System.Drawing.Size(512, 286)
        Me.MyPlayer.TabIndex = 14
        Me.MyPlayer.Visible = False
        '
        'Button_Play
        '
        Me.Button_Play.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Play.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Play.Image = CType(resources.GetObject("Button_Play.Image"), System.Drawing.Image)
        Me.Button_Play.Location = New System.Drawing.Point(63, 495)
        Me.Button_Play.Name = "Button_Play"
        Me.Button_Play.Size = New System.Drawing.Size(47, 41)
        Me.Button_Play.TabIndex = 16
        Me.Button_Play.UseVisualStyleBackColor = False
        '
        'Button_Pause
        '
        Me.Button_Pause.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Pause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Pause.Enabled = False
        Me.Button_Pause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Pause.Image = CType(resources.GetObject("Button_Pause.Image"), System.Drawing.Image)
        Me.Button_Pause.Location = New System.Drawing.Point(116, 495)
        Me.Button_Pause.Name = "Button_Pause"
        Me.Button_Pause.Size = New System.Drawing.Size(47, 41)
        Me.Button_Pause.TabIndex = 15
        Me.Button_Pause.UseVisualStyleBackColor = False
        '
        'Timer_PlayerLoading
        '
        '
        'Marker
        '
        Me.Marker.BackColor = System.Drawing.Color.Black
        Me.Marker.Enabled = False
        Me.Marker.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Marker.Location = New System.Drawing.Point(70, 580)
        Me.Marker.Name = "Marker"
        Me.Marker.Size = New System.Drawing.Size(2, 50)
        Me.Marker.TabIndex = 25
        Me.Marker.TabStop = False
        Me.Marker.UseVisualStyleBackColor = False
        '
        'Button_ChangePos
        '
        Me.Button_ChangePos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_ChangePos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_ChangePos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ChangePos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_ChangePos.Image = CType(resources.GetObject("Button_ChangePos.Image"), System.Drawing.Image)
        Me.Button_ChangePos.Location = New System.Drawing.Point(40, 649)
        Me.Button_ChangePos.Name = "Button_ChangePos"
        Me.Button_ChangePos.Size = New System.Drawing.Size(60, 30)
        Me.Button_ChangePos.TabIndex = 27
        Me.Button_ChangePos.UseVisualStyleBackColor = False
        '
        'VideoBase
        '
        Me.VideoBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VideoBase.Enabled = False
        Me.VideoBase.FlatAppearance.BorderSize = 0
        Me.VideoBase.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.VideoBase.Location = New System.Drawing.Point(5, 94)
        Me.VideoBase.Name = "VideoBase"
        Me.VideoBase.Size = New System.Drawing.Size(528, 300)
        Me.VideoBase.TabIndex = 29
        Me.VideoBase.UseVisualStyleBackColor = False
        Me.VideoBase.Visible = False
        '
        'Button_GoStart
        '
        Me.Button_GoStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_GoStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_GoStart.Enabled = False
        Me.Button_GoStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_GoStart.Image = CType(resources.GetObject("Button_GoStart.Image"), System.Drawing.Image)
        Me.Button_GoStart.Location = New System.Drawing.Point(169, 495)
        Me.Button_GoStart.Name = "Button_GoStart"
        Me.Button_GoStart.Size = New System.Drawing.Size(47, 41)
        Me.Button_GoStart.TabIndex = 30
        Me.Button_GoStart.UseVisualStyleBackColor = False
        '
        'Button_GoEnd
        '
        Me.Button_GoEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_GoEnd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_GoEnd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_GoEnd.Image = CType(resources.GetObject("Button_GoEnd.Image"), System.Drawing.Image)
        Me.Button_GoEnd.Location = New System.Drawing.Point(222, 495)
        Me.Button_GoEnd.Name = "Button_GoEnd"
        Me.Button_GoEnd.Size = New System.Drawing.Size(47, 41)
        Me.Button_GoEnd.TabIndex = 31
        Me.Button_GoEnd.UseVisualStyleBackColor = False
        '
        'Label_Wait
        '
        Me.Label_Wait.AutoSize = True
        Me.Label_Wait.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_Wait.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Wait.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Wait.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Wait.Location = New System.Drawing.Point(90, 38)
        Me.Label_Wait.MinimumSize = New System.Drawing.Size(408, 33)
        Me.Label_Wait.Name = "Label_Wait"
        Me.Label_Wait.Size = New System.Drawing.Size(408, 33)
        Me.Label_Wait.TabIndex = 81
        Me.Label_Wait.Text = "Veuillez patienter pendant le chargement."
        Me.Label_Wait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Wait.Visible = False
        '
        'QuarterTime
        '
        Me.QuarterTime.AutoSize = True
        Me.QuarterTime.BackColor = System.Drawing.Color.White
        Me.QuarterTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.QuarterTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuarterTime.Location = New System.Drawing.Point(204, 547)
        Me.QuarterTime.Name = "QuarterTime"
        Me.QuarterTime.Size = New System.Drawing.Size(33, 22)
        Me.QuarterTime.TabIndex = 82
        Me.QuarterTime.Text = "1/4"
        Me.QuarterTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HalfTime
        '
        Me.HalfTime.AutoSize = True
        Me.HalfTime.BackColor = System.Drawing.Color.White
        Me.HalfTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.HalfTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HalfTime.Location = New System.Drawing.Point(370, 547)
        Me.HalfTime.Name = "HalfTime"
        Me.HalfTime.Size = New System.Drawing.Size(33, 22)
        Me.HalfTime.TabIndex = 83
        Me.HalfTime.Text = "1/2"
        Me.HalfTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ThreeQuarterTime
        '
        Me.ThreeQuarterTime.AutoSize = True
        Me.ThreeQuarterTime.BackColor = System.Drawing.Color.White
        Me.ThreeQuarterTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ThreeQuarterTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThreeQuarterTime.Location = New System.Drawing.Point(537, 547)
        Me.ThreeQuarterTime.Name = "ThreeQuarterTime"
        Me.ThreeQuarterTime.Size = New System.Drawing.Size(33, 22)
        Me.ThreeQuarterTime.TabIndex = 84
        Me.ThreeQuarterTime.Text = "3/4"
        Me.ThreeQuarterTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FullTime
        '
        Me.FullTime.AutoSize = True
        Me.FullTime.BackColor = System.Drawing.Color.White
        Me.FullTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FullTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullTime.Location = New System.Drawing.Point(697, 547)
        Me.FullTime.Name = "FullTime"
        Me.FullTime.Size = New System.Drawing.Size(20, 22)
        Me.FullTime.TabIndex = 85
        Me.FullTime.Text = "1"
        Me.FullTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Seconds
        '
        Me.Label_Seconds.AutoSize = True
        Me.Label_Seconds.BackColor = System.Drawing.Color.White
        Me.Label_Seconds.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Seconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Seconds.Location = New System.Drawing.Point(69, 550)
        Me.Label_Seconds.Name = "Label_Seconds"
        Me.Label_Seconds.Size = New System.Drawing.Size(96, 22)
        Me.Label_Seconds.TabIndex = 86
        Me.Label_Seconds.Text = "0 Secondes"
        Me.Label_Seconds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DoorCoverLeft
        '
        Me.DoorCoverLeft.BackgroundImage = My.Resources.Resources.BlueDoorCover
        Me.DoorCoverLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoorCoverLeft.Enabled = False
        Me.DoorCoverLeft.FlatAppearance.BorderSize = 0
        Me.DoorCoverLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoorCoverLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DoorCoverLeft.Location = New System.Drawing.Point(0, 0)
        Me.DoorCoverLeft.Name = "DoorCoverLeft"
        Me.DoorCoverLeft.Size = New System.Drawing.Size(20, 64)
        Me.DoorCoverLeft.TabIndex = 122
        Me.DoorCoverLeft.UseVisualStyleBackColor = False
        '
        'CountDown
        '
        Me.CountDown.AutoSize = True
        Me.CountDown.BackColor = System.Drawing.Color.White
        Me.CountDown.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CountDown.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountDown.ForeColor = System.Drawing.Color.Red
        Me.CountDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CountDown.Location = New System.Drawing.Point(191, 27)
        Me.CountDown.MinimumSize = New System.Drawing.Size(34, 24)
        Me.CountDown.Name = "CountDown"
        Me.CountDown.Size = New System.Drawing.Size(34, 24)
        Me.CountDown.TabIndex = 127
        Me.CountDown.Text = "0"
        Me.CountDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ready
        '
        Me.Ready.BackColor = System.Drawing.Color.White
        Me.Ready.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Ready.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ready.ForeColor = System.Drawing.Color.Red
        Me.Ready.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Ready.Location = New System.Drawing.Point(24, 6)
        Me.Ready.Name = "Ready"
        Me.Ready.Size = New System.Drawing.Size(207, 53)
        Me.Ready.TabIndex = 126
        Me.Ready.Text = "Ready?"
        '
        'Doors_Panel
        '
        Me.Doors_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Doors_Panel.Controls.Add(Me.DoorCoverRight)
        Me.Doors_Panel.Controls.Add(Me.DoorCoverLeft)
        Me.Doors_Panel.Controls.Add(Me.RightDoor)
        Me.Doors_Panel.Controls.Add(Me.LeftDoor)
        Me.Doors_Panel.Controls.Add(Me.CountDown)
        Me.Doors_Panel.Controls.Add(Me.Ready)
        Me.Doors_Panel.Location = New System.Drawing.Point(337, 480)
        Me.Doors_Panel.Name = "Doors_Panel"
        Me.Doors_Panel.Size = New System.Drawing.Size(256, 66)
        Me.Doors_Panel.TabIndex = 123
        Me.Doors_Panel.Visible = False
        '
        'DoorCoverRight
        '
        Me.DoorCoverRight.BackgroundImage = My.Resources.Resources.BlueDoorCover
        Me.DoorCoverRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoorCoverRight.Enabled = False
        Me.DoorCoverRight.FlatAppearance.BorderSize = 0
        Me.DoorCoverRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoorCoverRight.Location = New System.Drawing.Point(235, 0)
        Me.DoorCoverRight.Name = "DoorCoverRight"
        Me.DoorCoverRight.Size = New System.Drawing.Size(20, 64)
        Me.DoorCoverRight.TabIndex = 128
        Me.DoorCoverRight.UseVisualStyleBackColor = False
        '
        'RightDoor
        '
        Me.RightDoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RightDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RightDoor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RightDoor.Location = New System.Drawing.Point(127, 6)
        Me.RightDoor.Name = "RightDoor"
        Me.RightDoor.Size = New System.Drawing.Size(115, 54)
        Me.RightDoor.TabIndex = 125
        Me.RightDoor.UseVisualStyleBackColor = False
        '
        'LeftDoor
        '
        Me.LeftDoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LeftDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LeftDoor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LeftDoor.Location = New System.Drawing.Point(13, 6)
        Me.LeftDoor.Name = "LeftDoor"
        Me.LeftDoor.Size = New System.Drawing.Size(115, 54)
        Me.LeftDoor.TabIndex = 123
        Me.LeftDoor.UseVisualStyleBackColor = False
        '
        'Label_Record
        '
        Me.Label_Record.AutoSize = True
        Me.Label_Record.BackColor = System.Drawing.Color.White
        Me.Label_Record.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Record.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Record.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Record.ForeColor = System.Drawing.Color.Red
        Me.Label_Record.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Record.Location = New System.Drawing.Point(582, 441)
        Me.Label_Record.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_Record.Name = "Label_Record"
        Me.Label_Record.Size = New System.Drawing.Size(193, 29)
        Me.Label_Record.TabIndex = 125
        Me.Label_Record.Text = "Enregistrement !"
        Me.Label_Record.Visible = False
        '
        'Label_Record_Shadow
        '
        Me.Label_Record_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_Record_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Record_Shadow.Location = New System.Drawing.Point(586, 445)
        Me.Label_Record_Shadow.Name = "Label_Record_Shadow"
        Me.Label_Record_Shadow.Size = New System.Drawing.Size(193, 29)
        Me.Label_Record_Shadow.TabIndex = 126
        Me.Label_Record_Shadow.Text = "Button3"
        Me.Label_Record_Shadow.UseVisualStyleBackColor = False
        Me.Label_Record_Shadow.Visible = False
        '
        'LightOn
        '
        Me.LightOn.BackgroundImage = My.Resources.Resources.lightOn_video
        Me.LightOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOn.Enabled = False
        Me.LightOn.FlatAppearance.BorderSize = 0
        Me.LightOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOn.Location = New System.Drawing.Point(596, 482)
        Me.LightOn.Name = "LightOn"
        Me.LightOn.Size = New System.Drawing.Size(94, 94)
        Me.LightOn.TabIndex = 127
        Me.LightOn.UseVisualStyleBackColor = True
        Me.LightOn.Visible = False
        '
        'Button_StopRecord
        '
        Me.Button_StopRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_StopRecord.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_StopRecord.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_StopRecord.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_StopRecord.Image = CType(resources.GetObject("Button_StopRecord.Image"), System.Drawing.Image)
        Me.Button_StopRecord.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_StopRecord.Location = New System.Drawing.Point(357, 488)
        Me.Button_StopRecord.Name = "Button_StopRecord"
        Me.Button_StopRecord.Size = New System.Drawing.Size(232, 41)
        Me.Button_StopRecord.TabIndex = 129
        Me.Button_StopRecord.Text = "&Arrêt Enregistrement"
        Me.Button_StopRecord.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_StopRecord.UseVisualStyleBackColor = False
        Me.Button_StopRecord.Visible = False
        '
        'Button_PauseRecord
        '
        Me.Button_PauseRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_PauseRecord.Enabled = False
        Me.Button_PauseRecord.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_PauseRecord.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PauseRecord.Image = My.Resources.Resources.MIC_paused
        Me.Button_PauseRecord.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_PauseRecord.Location = New System.Drawing.Point(432, 533)
        Me.Button_PauseRecord.Name = "Button_PauseRecord"
        Me.Button_PauseRecord.Size = New System.Drawing.Size(100, 41)
        Me.Button_PauseRecord.TabIndex = 130
        Me.Button_PauseRecord.Text = "&Pause"
        Me.Button_PauseRecord.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PauseRecord.UseVisualStyleBackColor = False
        Me.Button_PauseRecord.Visible = False
        '
        'Timer_RedLight
        '
        Me.Timer_RedLight.Interval = 300
        '
        'Label_WritingTime
        '
        Me.Label_WritingTime.AutoSize = True
        Me.Label_WritingTime.BackColor = System.Drawing.Color.Transparent
        Me.Label_WritingTime.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WritingTime.Location = New System.Drawing.Point(530, 2)
        Me.Label_WritingTime.Name = "Label_WritingTime"
        Me.Label_WritingTime.Size = New System.Drawing.Size(296, 23)
        Me.Label_WritingTime.TabIndex = 132
        Me.Label_WritingTime.Text = "Rédaction : il vous reste (minutes)"
        Me.Label_WritingTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_WritingTime.Visible = False
        '
        'Writing_Counter
        '
        Me.Writing_Counter.BackColor = System.Drawing.Color.White
        Me.Writing_Counter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Writing_Counter.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Writing_Counter.Location = New System.Drawing.Point(834, 2)
        Me.Writing_Counter.Name = "Writing_Counter"
        Me.Writing_Counter.Size = New System.Drawing.Size(62, 24)
        Me.Writing_Counter.TabIndex = 133
        Me.Writing_Counter.Text = "00:00"
        Me.Writing_Counter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Writing_Counter.Visible = False
        '
        'Label_WritingTimeSeconds
        '
        Me.Label_WritingTimeSeconds.AutoSize = True
        Me.Label_WritingTimeSeconds.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_WritingTimeSeconds.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WritingTimeSeconds.Location = New System.Drawing.Point(900, 2)
        Me.Label_WritingTimeSeconds.Name = "Label_WritingTimeSeconds"
        Me.Label_WritingTimeSeconds.Size = New System.Drawing.Size(98, 23)
        Me.Label_WritingTimeSeconds.TabIndex = 134
        Me.Label_WritingTimeSeconds.Text = "(secondes)"
        Me.Label_WritingTimeSeconds.Visible = False
        '
        'Timer_Writing
        '
        Me.Timer_Writing.Interval = 1000
        '
        'Object_Base
        '
        Me.Object_Base.BackgroundImage = My.Resources.Resources.Video_Scale
        Me.Object_Base.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Object_Base.Enabled = False
        Me.Object_Base.FlatAppearance.BorderSize = 0
        Me.Object_Base.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Object_Base.Location = New System.Drawing.Point(66, 575)
        Me.Object_Base.Name = "Object_Base"
        Me.Object_Base.Size = New System.Drawing.Size(675, 94)
        Me.Object_Base.TabIndex = 135
        Me.Object_Base.UseVisualStyleBackColor = False
        Me.Object_Base.Visible = False
        '
        'Panel_Buttons_Bottom
        '
        Me.Panel_Buttons_Bottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Buttons_Bottom.Controls.Add(Me.Button_Volume)
        Me.Panel_Buttons_Bottom.Controls.Add(Me.Button_Quit)
        Me.Panel_Buttons_Bottom.Controls.Add(Me.Button_Back)
        Me.Panel_Buttons_Bottom.Controls.Add(Me.Button_Help2)
        Me.Panel_Buttons_Bottom.Controls.Add(Me.Button_Buttons_Bottom)
        Me.Panel_Buttons_Bottom.Location = New System.Drawing.Point(790, 453)
        Me.Panel_Buttons_Bottom.Name = "Panel_Buttons_Bottom"
        Me.Panel_Buttons_Bottom.Size = New System.Drawing.Size(176, 224)
        Me.Panel_Buttons_Bottom.TabIndex = 167
        Me.Panel_Buttons_Bottom.Visible = False
        '
        'Button_Volume
        '
        Me.Button_Volume.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Volume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Volume.Image = CType(resources.GetObject("Button_Volume.Image"), System.Drawing.Image)
        Me.Button_Volume.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume.Location = New System.Drawing.Point(17, 113)
        Me.Button_Volume.Name = "Button_Volume"
        Me.Button_Volume.Size = New System.Drawing.Size(142, 41)
        Me.Button_Volume.TabIndex = 153
        Me.Button_Volume.Text = "&Volume"
        Me.Button_Volume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume.UseVisualStyleBackColor = False
        '
        'Button_Quit
        '
        Me.Button_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Quit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Quit.Image = My.Resources.Resources.Out
        Me.Button_Quit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Quit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Quit.Location = New System.Drawing.Point(17, 158)
        Me.Button_Quit.Name = "Button_Quit"
        Me.Button_Quit.Size = New System.Drawing.Size(142, 41)
        Me.Button_Quit.TabIndex = 152
        Me.Button_Quit.Text = "   &Quitter"
        Me.Button_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Quit.UseVisualStyleBackColor = False
        '
        'Button_Back
        '
        Me.Button_Back.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Back.Image = CType(resources.GetObject("Button_Back.Image"), System.Drawing.Image)
        Me.Button_Back.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Back.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Back.Location = New System.Drawing.Point(17, 69)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(142, 41)
        Me.Button_Back.TabIndex = 150
        Me.Button_Back.Text = "   Acc&ueil"
        Me.Button_Back.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Back.UseVisualStyleBackColor = False
        '
        'Button_Help2
        '
        Me.Button_Help2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Help2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Help2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Help2.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help2.Image = CType(resources.GetObject("Button_Help2.Image"), System.Drawing.Image)
        Me.Button_Help2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Help2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Help2.Location = New System.Drawing.Point(17, 24)
        Me.Button_Help2.Name = "Button_Help2"
        Me.Button_Help2.Size = New System.Drawing.Size(142, 41)
        Me.Button_Help2.TabIndex = 149
        Me.Button_Help2.Text = "&Aide"
        Me.Button_Help2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Help2.UseVisualStyleBackColor = False
        '
        'Button_Buttons_Bottom
        '
        Me.Button_Buttons_Bottom.BackgroundImage = My.Resources.Resources.Student_video
        Me.Button_Buttons_Bottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Buttons_Bottom.Enabled = False
        Me.Button_Buttons_Bottom.FlatAppearance.BorderSize = 0
        Me.Button_Buttons_Bottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Buttons_Bottom.Location = New System.Drawing.Point(0, 0)
        Me.Button_Buttons_Bottom.Name = "Button_Buttons_Bottom"
        Me.Button_Buttons_Bottom.Size = New System.Drawing.Size(176, 224)
        Me.Button_Buttons_Bottom.TabIndex = 154
        Me.Button_Buttons_Bottom.UseVisualStyleBackColor = True
        '
        'FrontDoor
        '
        Me.FrontDoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FrontDoor.Enabled = False
        Me.FrontDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrontDoor.Location = New System.Drawing.Point(0, 0)
        Me.FrontDoor.Name = "FrontDoor"
        Me.FrontDoor.Size = New System.Drawing.Size(75, 23)
        Me.FrontDoor.TabIndex = 170
        Me.FrontDoor.UseVisualStyleBackColor = False
        Me.FrontDoor.Visible = False
        '
        'Button_Start1
        '
        Me.Button_Start1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_Start1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Start1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Start1.Image = My.Resources.Resources.start1
        Me.Button_Start1.Location = New System.Drawing.Point(222, 495)
        Me.Button_Start1.Name = "Button_Start1"
        Me.Button_Start1.Size = New System.Drawing.Size(47, 41)
        Me.Button_Start1.TabIndex = 171
        Me.Button_Start1.UseVisualStyleBackColor = False
        Me.Button_Start1.Visible = False
        '
        'Button_Start2
        '
        Me.Button_Start2.BackColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_Start2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Start2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Start2.Image = My.Resources.Resources.start1
        Me.Button_Start2.Location = New System.Drawing.Point(275, 495)
        Me.Button_Start2.Name = "Button_Start2"
        Me.Button_Start2.Size = New System.Drawing.Size(47, 41)
        Me.Button_Start2.TabIndex = 172
        Me.Button_Start2.UseVisualStyleBackColor = False
        Me.Button_Start2.Visible = False
        '
        'InstructionsList
        '
        Me.InstructionsList.FormattingEnabled = True
        Me.InstructionsList.Items.AddRange(New Object() {"Button_Help2;45", "Button_Volume;111", "Button_Quit;82", "Button_PauseRecord;75", "Button_ChangePos;130", "Button_Play;76", "Button_GoStart;98", "Button_GoEnd;38", "Button_Back;9", "Button_Replay;1"})
        Me.InstructionsList.Location = New System.Drawing.Point(777, 636)
        Me.InstructionsList.Name = "InstructionsList"
        Me.InstructionsList.Size = New System.Drawing.Size(120, 95)
        Me.InstructionsList.TabIndex = 173
        Me.InstructionsList.Visible = False
        '
        'Instructions
        '
        Me.Instructions.AutoSize = True
        Me.Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions.Location = New System.Drawing.Point(542, 181)
        Me.Instructions.MaximumSize = New System.Drawing.Size(200, 10000)
        Me.Instructions.MinimumSize = New System.Drawing.Size(2, 23)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Size = New System.Drawing.Size(100, 23)
        Me.Instructions.TabIndex = 174
        Me.Instructions.Text = "Instructions"
        Me.Instructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Instructions.Visible = False
        '
        'Instructions_Shadow
        '
        Me.Instructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.Instructions_Shadow.Enabled = False
        Me.Instructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Instructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions_Shadow.Location = New System.Drawing.Point(547, 186)
        Me.Instructions_Shadow.Name = "Instructions_Shadow"
        Me.Instructions_Shadow.Size = New System.Drawing.Size(100, 23)
        Me.Instructions_Shadow.TabIndex = 175
        Me.Instructions_Shadow.UseVisualStyleBackColor = False
        Me.Instructions_Shadow.Visible = False
        '
        'TextBox_Help
        '
        Me.TextBox_Help.Location = New System.Drawing.Point(320, 2)
        Me.TextBox_Help.Multiline = True
        Me.TextBox_Help.Name = "TextBox_Help"
        Me.TextBox_Help.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help.TabIndex = 185
        Me.TextBox_Help.Text = resources.GetString("TextBox_Help.Text")
        Me.TextBox_Help.Visible = False
        '
        'Button_PlayerShadow
        '
        Me.Button_PlayerShadow.BackColor = System.Drawing.Color.Black
        Me.Button_PlayerShadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Button_PlayerShadow.FlatAppearance.BorderSize = 0
        Me.Button_PlayerShadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PlayerShadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PlayerShadow.Location = New System.Drawing.Point(560, 286)
        Me.Button_PlayerShadow.Name = "Button_PlayerShadow"
        Me.Button_PlayerShadow.Size = New System.Drawing.Size(400, 180)
        Me.Button_PlayerShadow.TabIndex = 193
        Me.Button_PlayerShadow.UseVisualStyleBackColor = False
        Me.Button_PlayerShadow.Visible = False
        '
        'Button_Replay
        '
        Me.Button_Replay.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Replay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Replay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Replay.Image = My.Resources.Resources.Replay
        Me.Button_Replay.Location = New System.Drawing.Point(330, 495)
        Me.Button_Replay.Name = "Button_Replay"
        Me.Button_Replay.Size = New System.Drawing.Size(47, 41)
        Me.Button_Replay.TabIndex = 197
        Me.Button_Replay.UseVisualStyleBackColor = False
        Me.Button_Replay.Visible = False
        '
        'Label_ShowMessage
        '
        Me.Label_ShowMessage.AutoSize = True
        Me.Label_ShowMessage.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label_ShowMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ShowMessage.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Label_ShowMessage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage.Location = New System.Drawing.Point(590, 333)
        Me.Label_ShowMessage.MaximumSize = New System.Drawing.Size(250, 1000)
        Me.Label_ShowMessage.Name = "Label_ShowMessage"
        Me.Label_ShowMessage.Size = New System.Drawing.Size(222, 44)
        Me.Label_ShowMessage.TabIndex = 280
        Me.Label_ShowMessage.Text = "Veuillez patienter pendant la conversion du fichier son."
        Me.Label_ShowMessage.Visible = False
        '
        'Label_ShowMessage_Shadow
        '
        Me.Label_ShowMessage_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_ShowMessage_Shadow.Enabled = False
        Me.Label_ShowMessage_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Label_ShowMessage_Shadow.FlatAppearance.BorderSize = 0
        Me.Label_ShowMessage_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_ShowMessage_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage_Shadow.Location = New System.Drawing.Point(592, 338)
        Me.Label_ShowMessage_Shadow.Name = "Label_ShowMessage_Shadow"
        Me.Label_ShowMessage_Shadow.Size = New System.Drawing.Size(224, 44)
        Me.Label_ShowMessage_Shadow.TabIndex = 281
        Me.Label_ShowMessage_Shadow.UseVisualStyleBackColor = False
        Me.Label_ShowMessage_Shadow.Visible = False
        '
        'Timer_Loading
        '
        '
        'LightOff
        '
        Me.LightOff.BackgroundImage = My.Resources.Resources.lightOff_video
        Me.LightOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOff.Enabled = False
        Me.LightOff.FlatAppearance.BorderSize = 0
        Me.LightOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOff.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOff.Location = New System.Drawing.Point(596, 482)
        Me.LightOff.Name = "LightOff"
        Me.LightOff.Size = New System.Drawing.Size(94, 94)
        Me.LightOff.TabIndex = 292
        Me.LightOff.UseVisualStyleBackColor = True
        Me.LightOff.Visible = False
        '
        'Button_Machine
        '
        Me.Button_Machine.BackgroundImage = My.Resources.Resources.Video_Machine
        Me.Button_Machine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Machine.Enabled = False
        Me.Button_Machine.FlatAppearance.BorderSize = 0
        Me.Button_Machine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Machine.Location = New System.Drawing.Point(40, 482)
        Me.Button_Machine.Name = "Button_Machine"
        Me.Button_Machine.Size = New System.Drawing.Size(728, 212)
        Me.Button_Machine.TabIndex = 293
        Me.Button_Machine.UseVisualStyleBackColor = True
        '
        'SoundPlayer
        '
        Me.SoundPlayer.Enabled = True
        Me.SoundPlayer.Location = New System.Drawing.Point(36, 121)
        Me.SoundPlayer.Name = "SoundPlayer"
        Me.SoundPlayer.OcxState = CType(resources.GetObject("SoundPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SoundPlayer.Size = New System.Drawing.Size(229, 45)
        Me.SoundPlayer.TabIndex = 207
        '
        'RecordingInstructions_Shadow
        '
        Me.RecordingInstructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderSize = 0
        Me.RecordingInstructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RecordingInstructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RecordingInstructions_Shadow.Location = New System.Drawing.Point(104, 14)
        Me.RecordingInstructions_Shadow.Name = "RecordingInstructions_Shadow"
        Me.RecordingInstructions_Shadow.Size = New System.Drawing.Size(223, 94)
        Me.RecordingInstructions_Shadow.TabIndex = 200
        Me.RecordingInstructions_Shadow.UseVisualStyleBackColor = False
        '
        'Recording_Instructions
        '
        Me.Recording_Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Recording_Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Recording_Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Recording_Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Recording_Instructions.Location = New System.Drawing.Point(99, 9)
        Me.Recording_Instructions.Name = "Recording_Instructions"
        Me.Recording_Instructions.Size = New System.Drawing.Size(224, 94)
        Me.Recording_Instructions.TabIndex = 198
        Me.Recording_Instructions.Text = "Pour sauvegarder votre enregistrement et continuer l'exercice, cliquez sur le bout" &
    "on" & Global.Microsoft.VisualBasic.ChrW(160) & ":"
        '
        'Arrow_Button
        '
        Me.Arrow_Button.BackColor = System.Drawing.Color.LemonChiffon
        Me.Arrow_Button.BackgroundImage = My.Resources.Resources.small_blue
        Me.Arrow_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Arrow_Button.Enabled = False
        Me.Arrow_Button.FlatAppearance.BorderSize = 0
        Me.Arrow_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow_Button.Location = New System.Drawing.Point(282, 78)
        Me.Arrow_Button.Name = "Arrow_Button"
        Me.Arrow_Button.Size = New System.Drawing.Size(31, 16)
        Me.Arrow_Button.TabIndex = 201
        Me.Arrow_Button.UseVisualStyleBackColor = False
        '
        'Button_Next
        '
        Me.Button_Next.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Next.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Next.Image = CType(resources.GetObject("Button_Next.Image"), System.Drawing.Image)
        Me.Button_Next.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Next.Location = New System.Drawing.Point(295, 122)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(86, 41)
        Me.Button_Next.TabIndex = 202
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = False
        '
        'Panel_Player
        '
        Me.Panel_Player.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Player.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Player.Controls.Add(Me.Button_Next)
        Me.Panel_Player.Controls.Add(Me.Arrow_Button)
        Me.Panel_Player.Controls.Add(Me.Recording_Instructions)
        Me.Panel_Player.Controls.Add(Me.RecordingInstructions_Shadow)
        Me.Panel_Player.Controls.Add(Me.SoundPlayer)
        Me.Panel_Player.Location = New System.Drawing.Point(555, 280)
        Me.Panel_Player.Name = "Panel_Player"
        Me.Panel_Player.Size = New System.Drawing.Size(400, 180)
        Me.Panel_Player.TabIndex = 279
        Me.Panel_Player.Visible = False
        '
        'block10
        '
        Me.block10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block10.FlatAppearance.BorderSize = 0
        Me.block10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block10.Location = New System.Drawing.Point(810, 384)
        Me.block10.Name = "block10"
        Me.block10.Size = New System.Drawing.Size(20, 20)
        Me.block10.TabIndex = 304
        Me.block10.UseVisualStyleBackColor = False
        Me.block10.Visible = False
        '
        'block9
        '
        Me.block9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block9.FlatAppearance.BorderSize = 0
        Me.block9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block9.Location = New System.Drawing.Point(784, 384)
        Me.block9.Name = "block9"
        Me.block9.Size = New System.Drawing.Size(20, 20)
        Me.block9.TabIndex = 303
        Me.block9.UseVisualStyleBackColor = False
        Me.block9.Visible = False
        '
        'block8
        '
        Me.block8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block8.FlatAppearance.BorderSize = 0
        Me.block8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block8.Location = New System.Drawing.Point(758, 384)
        Me.block8.Name = "block8"
        Me.block8.Size = New System.Drawing.Size(20, 20)
        Me.block8.TabIndex = 302
        Me.block8.UseVisualStyleBackColor = False
        Me.block8.Visible = False
        '
        'block7
        '
        Me.block7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block7.FlatAppearance.BorderSize = 0
        Me.block7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block7.Location = New System.Drawing.Point(732, 384)
        Me.block7.Name = "block7"
        Me.block7.Size = New System.Drawing.Size(20, 20)
        Me.block7.TabIndex = 301
        Me.block7.UseVisualStyleBackColor = False
        Me.block7.Visible = False
        '
        'block6
        '
        Me.block6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block6.FlatAppearance.BorderSize = 0
        Me.block6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block6.Location = New System.Drawing.Point(706, 384)
        Me.block6.Name = "block6"
        Me.block6.Size = New System.Drawing.Size(20, 20)
        Me.block6.TabIndex = 300
        Me.block6.UseVisualStyleBackColor = False
        Me.block6.Visible = False
        '
        'block5
        '
        Me.block5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block5.FlatAppearance.BorderSize = 0
        Me.block5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block5.Location = New System.Drawing.Point(680, 384)
        Me.block5.Name = "block5"
        Me.block5.Size = New System.Drawing.Size(20, 20)
        Me.block5.TabIndex = 299
        Me.block5.UseVisualStyleBackColor = False
        Me.block5.Visible = False
        '
        'block4
        '
        Me.block4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block4.FlatAppearance.BorderSize = 0
        Me.block4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block4.Location = New System.Drawing.Point(654, 384)
        Me.block4.Name = "block4"
        Me.block4.Size = New System.Drawing.Size(20, 20)
        Me.block4.TabIndex = 298
        Me.block4.UseVisualStyleBackColor = False
        Me.block4.Visible = False
        '
        'block3
        '
        Me.block3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block3.FlatAppearance.BorderSize = 0
        Me.block3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block3.Location = New System.Drawing.Point(628, 384)
        Me.block3.Name = "block3"
        Me.block3.Size = New System.Drawing.Size(20, 20)
        Me.block3.TabIndex = 297
        Me.block3.UseVisualStyleBackColor = False
        Me.block3.Visible = False
        '
        'block2
        '
        Me.block2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block2.FlatAppearance.BorderSize = 0
        Me.block2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block2.Location = New System.Drawing.Point(602, 384)
        Me.block2.Name = "block2"
        Me.block2.Size = New System.Drawing.Size(20, 20)
        Me.block2.TabIndex = 296
        Me.block2.UseVisualStyleBackColor = False
        Me.block2.Visible = False
        '
        'block1
        '
        Me.block1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.block1.FlatAppearance.BorderSize = 0
        Me.block1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block1.Location = New System.Drawing.Point(576, 384)
        Me.block1.Name = "block1"
        Me.block1.Size = New System.Drawing.Size(20, 20)
        Me.block1.TabIndex = 295
        Me.block1.UseVisualStyleBackColor = False
        Me.block1.Visible = False
        '
        'Timer_TaskPreview
        '
        Me.Timer_TaskPreview.Interval = 4000
        '
        'Panel_RoundShape
        '
        Me.Panel_RoundShape.BackColor = System.Drawing.Color.Silver
        Me.Panel_RoundShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_RoundShape.Controls.Add(Me.Label_Branelio)
        Me.Panel_RoundShape.Controls.Add(Me.Label_System)
        Me.Panel_RoundShape.Controls.Add(Me.Button_RoundShape)
        Me.Panel_RoundShape.Location = New System.Drawing.Point(111, 55)
        Me.Panel_RoundShape.Name = "Panel_RoundShape"
        Me.Panel_RoundShape.Size = New System.Drawing.Size(340, 340)
        Me.Panel_RoundShape.TabIndex = 308
        '
        'Label_Branelio
        '
        Me.Label_Branelio.AutoSize = True
        Me.Label_Branelio.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_Branelio.Font = New System.Drawing.Font("Georgia", 27.75!, System.Drawing.FontStyle.Italic)
        Me.Label_Branelio.ForeColor = System.Drawing.Color.Black
        Me.Label_Branelio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Branelio.Location = New System.Drawing.Point(55, 75)
        Me.Label_Branelio.Name = "Label_Branelio"
        Me.Label_Branelio.Size = New System.Drawing.Size(214, 43)
        Me.Label_Branelio.TabIndex = 135
        Me.Label_Branelio.Text = "Médiacours"
        '
        'Label_System
        '
        Me.Label_System.AutoSize = True
        Me.Label_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_System.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Label_System.ForeColor = System.Drawing.Color.Black
        Me.Label_System.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_System.Location = New System.Drawing.Point(54, 123)
        Me.Label_System.MaximumSize = New System.Drawing.Size(250, 0)
        Me.Label_System.Name = "Label_System"
        Me.Label_System.Size = New System.Drawing.Size(235, 125)
        Me.Label_System.TabIndex = 136
        Me.Label_System.Text = "Système d'exploitation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pédagogique de fichiers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "multimédia."
        Me.Label_System.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_RoundShape
        '
        Me.Button_RoundShape.BackgroundImage = My.Resources.Resources.Audio_Round_Shape
        Me.Button_RoundShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_RoundShape.Enabled = False
        Me.Button_RoundShape.FlatAppearance.BorderSize = 0
        Me.Button_RoundShape.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RoundShape.Location = New System.Drawing.Point(0, 0)
        Me.Button_RoundShape.Name = "Button_RoundShape"
        Me.Button_RoundShape.Size = New System.Drawing.Size(340, 340)
        Me.Button_RoundShape.TabIndex = 315
        Me.Button_RoundShape.UseVisualStyleBackColor = True
        '
        'Button_Backdrop
        '
        Me.Button_Backdrop.BackgroundImage = My.Resources.Resources.Video_Background1
        Me.Button_Backdrop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Backdrop.Enabled = False
        Me.Button_Backdrop.FlatAppearance.BorderSize = 0
        Me.Button_Backdrop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Backdrop.Location = New System.Drawing.Point(0, 0)
        Me.Button_Backdrop.Name = "Button_Backdrop"
        Me.Button_Backdrop.Size = New System.Drawing.Size(1010, 735)
        Me.Button_Backdrop.TabIndex = 309
        Me.Button_Backdrop.UseVisualStyleBackColor = True
        '
        'Panel_ShowTask
        '
        Me.Panel_ShowTask.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel_ShowTask.Controls.Add(Me.Label_ShowTask)
        Me.Panel_ShowTask.Location = New System.Drawing.Point(68, 578)
        Me.Panel_ShowTask.Name = "Panel_ShowTask"
        Me.Panel_ShowTask.Size = New System.Drawing.Size(671, 52)
        Me.Panel_ShowTask.TabIndex = 311
        Me.Panel_ShowTask.Visible = False
        '
        'Label_ShowTask
        '
        Me.Label_ShowTask.AutoSize = True
        Me.Label_ShowTask.BackColor = System.Drawing.Color.Transparent
        Me.Label_ShowTask.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ShowTask.Location = New System.Drawing.Point(-1, 16)
        Me.Label_ShowTask.Name = "Label_ShowTask"
        Me.Label_ShowTask.Size = New System.Drawing.Size(639, 24)
        Me.Label_ShowTask.TabIndex = 311
        Me.Label_ShowTask.Text = "En modo ejercicio tiene que escribir su respuesta en un tiempo limitado."
        '
        'Button_Shadow
        '
        Me.Button_Shadow.BackColor = System.Drawing.Color.Black
        Me.Button_Shadow.Enabled = False
        Me.Button_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Shadow.Location = New System.Drawing.Point(9, 98)
        Me.Button_Shadow.Name = "Button_Shadow"
        Me.Button_Shadow.Size = New System.Drawing.Size(528, 300)
        Me.Button_Shadow.TabIndex = 322
        Me.Button_Shadow.UseVisualStyleBackColor = False
        Me.Button_Shadow.Visible = False
        '
        'Panel_Browser
        '
        Me.Panel_Browser.AutoSize = True
        Me.Panel_Browser.BackColor = System.Drawing.Color.Black
        Me.Panel_Browser.Location = New System.Drawing.Point(13, 103)
        Me.Panel_Browser.MaximumSize = New System.Drawing.Size(512, 284)
        Me.Panel_Browser.Name = "Panel_Browser"
        Me.Panel_Browser.Size = New System.Drawing.Size(512, 284)
        Me.Panel_Browser.TabIndex = 329
        '
        'Button_Hide
        '
        Me.Button_Hide.BackColor = System.Drawing.Color.Black
        Me.Button_Hide.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_Hide.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.Button_Hide.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.Button_Hide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Hide.Font = New System.Drawing.Font("Georgia", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Hide.ForeColor = System.Drawing.Color.White
        Me.Button_Hide.Location = New System.Drawing.Point(13, 103)
        Me.Button_Hide.Name = "Button_Hide"
        Me.Button_Hide.Size = New System.Drawing.Size(512, 284)
        Me.Button_Hide.TabIndex = 330
        Me.Button_Hide.Tag = ""
        Me.Button_Hide.UseVisualStyleBackColor = False
        Me.Button_Hide.Visible = False
        '
        'Panel_Progress
        '
        Me.Panel_Progress.Controls.Add(Me.B28)
        Me.Panel_Progress.Controls.Add(Me.B27)
        Me.Panel_Progress.Controls.Add(Me.B26)
        Me.Panel_Progress.Controls.Add(Me.B25)
        Me.Panel_Progress.Controls.Add(Me.B24)
        Me.Panel_Progress.Controls.Add(Me.B23)
        Me.Panel_Progress.Controls.Add(Me.B22)
        Me.Panel_Progress.Controls.Add(Me.B21)
        Me.Panel_Progress.Controls.Add(Me.B20)
        Me.Panel_Progress.Controls.Add(Me.B19)
        Me.Panel_Progress.Controls.Add(Me.B18)
        Me.Panel_Progress.Controls.Add(Me.B17)
        Me.Panel_Progress.Controls.Add(Me.B16)
        Me.Panel_Progress.Controls.Add(Me.B15)
        Me.Panel_Progress.Controls.Add(Me.B14)
        Me.Panel_Progress.Controls.Add(Me.B13)
        Me.Panel_Progress.Controls.Add(Me.B12)
        Me.Panel_Progress.Controls.Add(Me.B11)
        Me.Panel_Progress.Controls.Add(Me.B10)
        Me.Panel_Progress.Controls.Add(Me.B9)
        Me.Panel_Progress.Controls.Add(Me.B8)
        Me.Panel_Progress.Controls.Add(Me.B7)
        Me.Panel_Progress.Controls.Add(Me.B6)
        Me.Panel_Progress.Controls.Add(Me.B5)
        Me.Panel_Progress.Controls.Add(Me.B4)
        Me.Panel_Progress.Controls.Add(Me.B3)
        Me.Panel_Progress.Controls.Add(Me.B1)
        Me.Panel_Progress.Controls.Add(Me.B2)
        Me.Panel_Progress.Location = New System.Drawing.Point(3, 2)
        Me.Panel_Progress.Name = "Panel_Progress"
        Me.Panel_Progress.Size = New System.Drawing.Size(1010, 22)
        Me.Panel_Progress.TabIndex = 333
        '
        'B28
        '
        Me.B28.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B28.Enabled = False
        Me.B28.FlatAppearance.BorderSize = 0
        Me.B28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B28.Location = New System.Drawing.Point(972, 2)
        Me.B28.Name = "B28"
        Me.B28.Size = New System.Drawing.Size(30, 22)
        Me.B28.TabIndex = 420
        Me.B28.UseVisualStyleBackColor = False
        Me.B28.Visible = False
        '
        'B27
        '
        Me.B27.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B27.Enabled = False
        Me.B27.FlatAppearance.BorderSize = 0
        Me.B27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B27.Location = New System.Drawing.Point(936, 2)
        Me.B27.Name = "B27"
        Me.B27.Size = New System.Drawing.Size(30, 22)
        Me.B27.TabIndex = 419
        Me.B27.UseVisualStyleBackColor = False
        Me.B27.Visible = False
        '
        'B26
        '
        Me.B26.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B26.Enabled = False
        Me.B26.FlatAppearance.BorderSize = 0
        Me.B26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B26.Location = New System.Drawing.Point(900, 2)
        Me.B26.Name = "B26"
        Me.B26.Size = New System.Drawing.Size(30, 22)
        Me.B26.TabIndex = 418
        Me.B26.UseVisualStyleBackColor = False
        Me.B26.Visible = False
        '
        'B25
        '
        Me.B25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B25.Enabled = False
        Me.B25.FlatAppearance.BorderSize = 0
        Me.B25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B25.Location = New System.Drawing.Point(864, 1)
        Me.B25.Name = "B25"
        Me.B25.Size = New System.Drawing.Size(30, 22)
        Me.B25.TabIndex = 417
        Me.B25.UseVisualStyleBackColor = False
        Me.B25.Visible = False
        '
        'B24
        '
        Me.B24.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B24.Enabled = False
        Me.B24.FlatAppearance.BorderSize = 0
        Me.B24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B24.Location = New System.Drawing.Point(828, 1)
        Me.B24.Name = "B24"
        Me.B24.Size = New System.Drawing.Size(30, 22)
        Me.B24.TabIndex = 416
        Me.B24.UseVisualStyleBackColor = False
        Me.B24.Visible = False
        '
        'B23
        '
        Me.B23.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B23.Enabled = False
        Me.B23.FlatAppearance.BorderSize = 0
        Me.B23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B23.Location = New System.Drawing.Point(792, 2)
        Me.B23.Name = "B23"
        Me.B23.Size = New System.Drawing.Size(30, 22)
        Me.B23.TabIndex = 415
        Me.B23.UseVisualStyleBackColor = False
        Me.B23.Visible = False
        '
        'B22
        '
        Me.B22.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B22.Enabled = False
        Me.B22.FlatAppearance.BorderSize = 0
        Me.B22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B22.Location = New System.Drawing.Point(756, 2)
        Me.B22.Name = "B22"
        Me.B22.Size = New System.Drawing.Size(30, 22)
        Me.B22.TabIndex = 414
        Me.B22.UseVisualStyleBackColor = False
        Me.B22.Visible = False
        '
        'B21
        '
        Me.B21.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B21.Enabled = False
        Me.B21.FlatAppearance.BorderSize = 0
        Me.B21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B21.Location = New System.Drawing.Point(720, 2)
        Me.B21.Name = "B21"
        Me.B21.Size = New System.Drawing.Size(30, 22)
        Me.B21.TabIndex = 413
        Me.B21.UseVisualStyleBackColor = False
        Me.B21.Visible = False
        '
        'B20
        '
        Me.B20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B20.Enabled = False
        Me.B20.FlatAppearance.BorderSize = 0
        Me.B20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B20.Location = New System.Drawing.Point(684, 1)
        Me.B20.Name = "B20"
        Me.B20.Size = New System.Drawing.Size(30, 22)
        Me.B20.TabIndex = 412
        Me.B20.UseVisualStyleBackColor = False
        Me.B20.Visible = False
        '
        'B19
        '
        Me.B19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B19.Enabled = False
        Me.B19.FlatAppearance.BorderSize = 0
        Me.B19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B19.Location = New System.Drawing.Point(648, 1)
        Me.B19.Name = "B19"
        Me.B19.Size = New System.Drawing.Size(30, 22)
        Me.B19.TabIndex = 411
        Me.B19.UseVisualStyleBackColor = False
        Me.B19.Visible = False
        '
        'B18
        '
        Me.B18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B18.Enabled = False
        Me.B18.FlatAppearance.BorderSize = 0
        Me.B18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B18.Location = New System.Drawing.Point(612, 1)
        Me.B18.Name = "B18"
        Me.B18.Size = New System.Drawing.Size(30, 22)
        Me.B18.TabIndex = 410
        Me.B18.UseVisualStyleBackColor = False
        Me.B18.Visible = False
        '
        'B17
        '
        Me.B17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B17.Enabled = False
        Me.B17.FlatAppearance.BorderSize = 0
        Me.B17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B17.Location = New System.Drawing.Point(576, 1)
        Me.B17.Name = "B17"
        Me.B17.Size = New System.Drawing.Size(30, 22)
        Me.B17.TabIndex = 409
        Me.B17.UseVisualStyleBackColor = False
        Me.B17.Visible = False
        '
        'B16
        '
        Me.B16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B16.Enabled = False
        Me.B16.FlatAppearance.BorderSize = 0
        Me.B16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B16.Location = New System.Drawing.Point(540, 1)
        Me.B16.Name = "B16"
        Me.B16.Size = New System.Drawing.Size(30, 22)
        Me.B16.TabIndex = 408
        Me.B16.UseVisualStyleBackColor = False
        Me.B16.Visible = False
        '
        'B15
        '
        Me.B15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B15.Enabled = False
        Me.B15.FlatAppearance.BorderSize = 0
        Me.B15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B15.Location = New System.Drawing.Point(504, 1)
        Me.B15.Name = "B15"
        Me.B15.Size = New System.Drawing.Size(30, 22)
        Me.B15.TabIndex = 407
        Me.B15.UseVisualStyleBackColor = False
        Me.B15.Visible = False
        '
        'B14
        '
        Me.B14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B14.Enabled = False
        Me.B14.FlatAppearance.BorderSize = 0
        Me.B14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B14.Location = New System.Drawing.Point(468, 1)
        Me.B14.Name = "B14"
        Me.B14.Size = New System.Drawing.Size(30, 22)
        Me.B14.TabIndex = 406
        Me.B14.UseVisualStyleBackColor = False
        Me.B14.Visible = False
        '
        'B13
        '
        Me.B13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B13.Enabled = False
        Me.B13.FlatAppearance.BorderSize = 0
        Me.B13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B13.Location = New System.Drawing.Point(432, 1)
        Me.B13.Name = "B13"
        Me.B13.Size = New System.Drawing.Size(30, 22)
        Me.B13.TabIndex = 405
        Me.B13.UseVisualStyleBackColor = False
        Me.B13.Visible = False
        '
        'B12
        '
        Me.B12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B12.Enabled = False
        Me.B12.FlatAppearance.BorderSize = 0
        Me.B12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B12.Location = New System.Drawing.Point(396, 0)
        Me.B12.Name = "B12"
        Me.B12.Size = New System.Drawing.Size(30, 22)
        Me.B12.TabIndex = 404
        Me.B12.UseVisualStyleBackColor = False
        Me.B12.Visible = False
        '
        'B11
        '
        Me.B11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B11.Enabled = False
        Me.B11.FlatAppearance.BorderSize = 0
        Me.B11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B11.Location = New System.Drawing.Point(360, 0)
        Me.B11.Name = "B11"
        Me.B11.Size = New System.Drawing.Size(30, 22)
        Me.B11.TabIndex = 403
        Me.B11.UseVisualStyleBackColor = False
        Me.B11.Visible = False
        '
        'B10
        '
        Me.B10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B10.Enabled = False
        Me.B10.FlatAppearance.BorderSize = 0
        Me.B10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B10.Location = New System.Drawing.Point(324, 1)
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(30, 22)
        Me.B10.TabIndex = 402
        Me.B10.UseVisualStyleBackColor = False
        Me.B10.Visible = False
        '
        'B9
        '
        Me.B9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B9.Enabled = False
        Me.B9.FlatAppearance.BorderSize = 0
        Me.B9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B9.Location = New System.Drawing.Point(288, 1)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(30, 22)
        Me.B9.TabIndex = 401
        Me.B9.UseVisualStyleBackColor = False
        Me.B9.Visible = False
        '
        'B8
        '
        Me.B8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B8.Enabled = False
        Me.B8.FlatAppearance.BorderSize = 0
        Me.B8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B8.Location = New System.Drawing.Point(252, 1)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(30, 22)
        Me.B8.TabIndex = 400
        Me.B8.UseVisualStyleBackColor = False
        Me.B8.Visible = False
        '
        'B7
        '
        Me.B7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B7.Enabled = False
        Me.B7.FlatAppearance.BorderSize = 0
        Me.B7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B7.Location = New System.Drawing.Point(216, 0)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(30, 22)
        Me.B7.TabIndex = 399
        Me.B7.UseVisualStyleBackColor = False
        Me.B7.Visible = False
        '
        'B6
        '
        Me.B6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B6.Enabled = False
        Me.B6.FlatAppearance.BorderSize = 0
        Me.B6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B6.Location = New System.Drawing.Point(180, 0)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(30, 22)
        Me.B6.TabIndex = 398
        Me.B6.UseVisualStyleBackColor = False
        Me.B6.Visible = False
        '
        'B5
        '
        Me.B5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B5.Enabled = False
        Me.B5.FlatAppearance.BorderSize = 0
        Me.B5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B5.Location = New System.Drawing.Point(144, 0)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(30, 22)
        Me.B5.TabIndex = 397
        Me.B5.UseVisualStyleBackColor = False
        Me.B5.Visible = False
        '
        'B4
        '
        Me.B4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B4.Enabled = False
        Me.B4.FlatAppearance.BorderSize = 0
        Me.B4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B4.Location = New System.Drawing.Point(108, 0)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(30, 22)
        Me.B4.TabIndex = 396
        Me.B4.UseVisualStyleBackColor = False
        Me.B4.Visible = False
        '
        'B3
        '
        Me.B3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B3.Enabled = False
        Me.B3.FlatAppearance.BorderSize = 0
        Me.B3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B3.Location = New System.Drawing.Point(72, 0)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(30, 22)
        Me.B3.TabIndex = 395
        Me.B3.UseVisualStyleBackColor = False
        Me.B3.Visible = False
        '
        'B1
        '
        Me.B1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B1.Enabled = False
        Me.B1.FlatAppearance.BorderSize = 0
        Me.B1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B1.Location = New System.Drawing.Point(0, 0)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(30, 22)
        Me.B1.TabIndex = 394
        Me.B1.UseVisualStyleBackColor = False
        Me.B1.Visible = False
        '
        'B2
        '
        Me.B2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.B2.Enabled = False
        Me.B2.FlatAppearance.BorderSize = 0
        Me.B2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B2.Location = New System.Drawing.Point(36, 1)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(30, 22)
        Me.B2.TabIndex = 393
        Me.B2.UseVisualStyleBackColor = False
        Me.B2.Visible = False
        '
        'Timer_EndLoad
        '
        Me.Timer_EndLoad.Interval = 1000
        '
        'Button_Mask
        '
        Me.Button_Mask.BackgroundImage = My.Resources.Resources.mask
        Me.Button_Mask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_Mask.Enabled = False
        Me.Button_Mask.FlatAppearance.BorderSize = 0
        Me.Button_Mask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mask.Location = New System.Drawing.Point(35, 574)
        Me.Button_Mask.Name = "Button_Mask"
        Me.Button_Mask.Size = New System.Drawing.Size(69, 125)
        Me.Button_Mask.TabIndex = 334
        Me.Button_Mask.UseVisualStyleBackColor = True
        Me.Button_Mask.Visible = False
        '
        'Timer_Media2
        '
        Me.Timer_Media2.Interval = 75
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(75, 415)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 24)
        Me.Label2.TabIndex = 335
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(74, 442)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 24)
        Me.Label3.TabIndex = 336
        '
        'Timer_BrowserInit
        '
        Me.Timer_BrowserInit.Enabled = True
        '
        'Timer_SoundStopped
        '
        Me.Timer_SoundStopped.Interval = 1000
        '
        'Panel_TextDisplay
        '
        Me.Panel_TextDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_TextDisplay.Controls.Add(Me.Mask)
        Me.Panel_TextDisplay.Controls.Add(Me.LeftBorder)
        Me.Panel_TextDisplay.Controls.Add(Me.RichTextBox1)
        Me.Panel_TextDisplay.Controls.Add(Me.Label1)
        Me.Panel_TextDisplay.Controls.Add(Me.Button_Base)
        Me.Panel_TextDisplay.Location = New System.Drawing.Point(540, 33)
        Me.Panel_TextDisplay.Name = "Panel_TextDisplay"
        Me.Panel_TextDisplay.Size = New System.Drawing.Size(451, 88)
        Me.Panel_TextDisplay.TabIndex = 337
        Me.Panel_TextDisplay.Visible = False
        '
        'Mask
        '
        Me.Mask.BackColor = System.Drawing.Color.White
        Me.Mask.Enabled = False
        Me.Mask.FlatAppearance.BorderSize = 0
        Me.Mask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Mask.Location = New System.Drawing.Point(27, 23)
        Me.Mask.Name = "Mask"
        Me.Mask.Size = New System.Drawing.Size(2, 37)
        Me.Mask.TabIndex = 0
        Me.Mask.UseVisualStyleBackColor = False
        '
        'LeftBorder
        '
        Me.LeftBorder.BackColor = System.Drawing.Color.White
        Me.LeftBorder.Enabled = False
        Me.LeftBorder.Location = New System.Drawing.Point(18, 23)
        Me.LeftBorder.Multiline = True
        Me.LeftBorder.Name = "LeftBorder"
        Me.LeftBorder.ReadOnly = True
        Me.LeftBorder.Size = New System.Drawing.Size(10, 39)
        Me.LeftBorder.TabIndex = 0
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(25, 22)
        Me.RichTextBox1.MinimumSize = New System.Drawing.Size(406, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(406, 39)
        Me.RichTextBox1.TabIndex = 20
        Me.RichTextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 22)
        Me.Label1.MaximumSize = New System.Drawing.Size(414, 0)
        Me.Label1.MinimumSize = New System.Drawing.Size(414, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(3)
        Me.Label1.Size = New System.Drawing.Size(414, 35)
        Me.Label1.TabIndex = 19
        Me.Label1.UseCompatibleTextRendering = True
        Me.Label1.Visible = False
        '
        'Button_Base
        '
        Me.Button_Base.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Base.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Base.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Base.FlatAppearance.BorderSize = 0
        Me.Button_Base.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Base.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Base.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Base.Location = New System.Drawing.Point(0, 0)
        Me.Button_Base.Name = "Button_Base"
        Me.Button_Base.Size = New System.Drawing.Size(447, 84)
        Me.Button_Base.TabIndex = 18
        Me.Button_Base.TabStop = False
        Me.Button_Base.UseVisualStyleBackColor = False
        '
        'Audio_Video
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.Controls.Add(Me.Panel_TextDisplay)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel_Progress)
        Me.Controls.Add(Me.Button_Hide)
        Me.Controls.Add(Me.Panel_Browser)
        Me.Controls.Add(Me.MyPlayer)
        Me.Controls.Add(Me.VideoBase)
        Me.Controls.Add(Me.Button_Shadow)
        Me.Controls.Add(Me.Panel_Player)
        Me.Controls.Add(Me.Button_PlayerShadow)
        Me.Controls.Add(Me.Panel_ShowTask)
        Me.Controls.Add(Me.block10)
        Me.Controls.Add(Me.block9)
        Me.Controls.Add(Me.block8)
        Me.Controls.Add(Me.block7)
        Me.Controls.Add(Me.block6)
        Me.Controls.Add(Me.block5)
        Me.Controls.Add(Me.block4)
        Me.Controls.Add(Me.block3)
        Me.Controls.Add(Me.block2)
        Me.Controls.Add(Me.block1)
        Me.Controls.Add(Me.Label_ShowMessage)
        Me.Controls.Add(Me.Label_ShowMessage_Shadow)
        Me.Controls.Add(Me.Button_Replay)
        Me.Controls.Add(Me.Instructions)
        Me.Controls.Add(Me.Instructions_Shadow)
        Me.Controls.Add(Me.TextBox_Help)
        Me.Controls.Add(Me.Button_Start2)
        Me.Controls.Add(Me.Button_Start1)
        Me.Controls.Add(Me.FrontDoor)
        Me.Controls.Add(Me.Label_Record)
        Me.Controls.Add(Me.Label_Record_Shadow)
        Me.Controls.Add(Me.Label_WritingTimeSeconds)
        Me.Controls.Add(Me.Writing_Counter)
        Me.Controls.Add(Me.Label_WritingTime)
        Me.Controls.Add(Me.Button_PauseRecord)
        Me.Controls.Add(Me.Button_StopRecord)
        Me.Controls.Add(Me.FullTime)
        Me.Controls.Add(Me.Label_Wait)
        Me.Controls.Add(Me.Button_GoEnd)
        Me.Controls.Add(Me.Button_GoStart)
        Me.Controls.Add(Me.Button_ChangePos)
        Me.Controls.Add(Me.Marker)
        Me.Controls.Add(Me.Button_Play)
        Me.Controls.Add(Me.Button_Pause)
        Me.Controls.Add(Me.Label_Seconds)
        Me.Controls.Add(Me.ThreeQuarterTime)
        Me.Controls.Add(Me.HalfTime)
        Me.Controls.Add(Me.QuarterTime)
        Me.Controls.Add(Me.Object_Base)
        Me.Controls.Add(Me.Doors_Panel)
        Me.Controls.Add(Me.Panel_Buttons_Bottom)
        Me.Controls.Add(Me.LightOn)
        Me.Controls.Add(Me.LightOff)
        Me.Controls.Add(Me.InstructionsList)
        Me.Controls.Add(Me.Button_Machine)
        Me.Controls.Add(Me.Panel_RoundShape)
        Me.Controls.Add(Me.Button_Backdrop)
        Me.Controls.Add(Me.Button_Mask)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Audio_Video"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Médiacours - Exploitation de fichier vidéo"
        CType(Me.MyPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Doors_Panel.ResumeLayout(False)
        Me.Doors_Panel.PerformLayout()
        Me.Panel_Buttons_Bottom.ResumeLayout(False)
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Player.ResumeLayout(False)
        Me.Panel_RoundShape.ResumeLayout(False)
        Me.Panel_RoundShape.PerformLayout()
        Me.Panel_ShowTask.ResumeLayout(False)
        Me.Panel_ShowTask.PerformLayout()
        Me.Panel_Progress.ResumeLayout(False)
        Me.Panel_TextDisplay.ResumeLayout(False)
        Me.Panel_TextDisplay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
