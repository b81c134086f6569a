Partial Class Images
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Images))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Shadow = New System.Windows.Forms.Button()
        Me.Label_Branelio = New System.Windows.Forms.Label()
        Me.Label_System = New System.Windows.Forms.Label()
        Me.Buttons2 = New System.Windows.Forms.Panel()
        Me.Button_Start2 = New System.Windows.Forms.Button()
        Me.Button_Start1 = New System.Windows.Forms.Button()
        Me.Frame2Top = New System.Windows.Forms.Button()
        Me.Frame2Right = New System.Windows.Forms.Button()
        Me.Frame2Left = New System.Windows.Forms.Button()
        Me.Frame2Bottom = New System.Windows.Forms.Button()
        Me.ToLeftList = New System.Windows.Forms.ListBox()
        Me.InstructionsList = New System.Windows.Forms.ListBox()
        Me.Instructions_Shadow = New System.Windows.Forms.Button()
        Me.Instructions = New System.Windows.Forms.Label()
        Me.DoorsAndTextDisplay = New System.Windows.Forms.Panel()
        Me.Button_Volume2 = New System.Windows.Forms.Button()
        Me.DoorCoverRight = New System.Windows.Forms.Button()
        Me.RightDoor = New System.Windows.Forms.Button()
        Me.DoorCoverLeft = New System.Windows.Forms.Button()
        Me.LeftDoor = New System.Windows.Forms.Button()
        Me.PhaseDisplay = New System.Windows.Forms.Label()
        Me.FramePiece = New System.Windows.Forms.Button()
        Me.Timer_Counter = New System.Windows.Forms.Timer(Me.components)
        Me.SoundPlayer2 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.LightOn = New System.Windows.Forms.Button()
        Me.LightOff = New System.Windows.Forms.Button()
        Me.Label_Record = New System.Windows.Forms.Label()
        Me.Label_Record_Shadow = New System.Windows.Forms.Button()
        Me.TimeDisplay = New System.Windows.Forms.Label()
        Me.TimeDisplay_Shadow = New System.Windows.Forms.Button()
        Me.Buttons1 = New System.Windows.Forms.Panel()
        Me.Button_Back = New System.Windows.Forms.Button()
        Me.Button_Quit = New System.Windows.Forms.Button()
        Me.Button_Volume = New System.Windows.Forms.Button()
        Me.Button_Help = New System.Windows.Forms.Button()
        Me.Button_Buttons1 = New System.Windows.Forms.Button()
        Me.UserControls = New System.Windows.Forms.Panel()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.Button_Pause = New System.Windows.Forms.Button()
        Me.Button_Record = New System.Windows.Forms.Button()
        Me.Timer_RedLight = New System.Windows.Forms.Timer(Me.components)
        Me.FrontDoor = New System.Windows.Forms.Button()
        Me.Timer_Restart = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Help = New System.Windows.Forms.TextBox()
        Me.Label_ShowMessage_Shadow = New System.Windows.Forms.Button()
        Me.Label_ShowMessage = New System.Windows.Forms.Label()
        Me.Label_ShowMessage1 = New System.Windows.Forms.Label()
        Me.Label_ShowMessage_Shadow1 = New System.Windows.Forms.Button()
        Me.Timer_RunSoundPlayer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_OnWebPage = New System.Windows.Forms.Panel()
        Me.Label_Reload = New System.Windows.Forms.Label()
        Me.UserControls_Instructions = New System.Windows.Forms.Label()
        Me.UserControls_Shadow = New System.Windows.Forms.Button()
        Me.Button_Volume3 = New System.Windows.Forms.Button()
        Me.TimeLeft = New System.Windows.Forms.Panel()
        Me.TimeLeft_Seconds = New System.Windows.Forms.Label()
        Me.TimeLeft_Phase = New System.Windows.Forms.Label()
        Me.CounterDisplay = New System.Windows.Forms.Label()
        Me.TimeLeft_Base = New System.Windows.Forms.Label()
        Me.TimeLeft_Shadow = New System.Windows.Forms.Button()
        Me.Button_PlayerShadow = New System.Windows.Forms.Button()
        Me.Panel_Player = New System.Windows.Forms.Panel()
        Me.Arrow_Button = New System.Windows.Forms.Button()
        Me.Recording_Instructions = New System.Windows.Forms.Label()
        Me.SoundPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.RecordingInstructions_Shadow = New System.Windows.Forms.Button()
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
        Me.Timer_Loading = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker_PlayRecord = New System.ComponentModel.BackgroundWorker()
        Me.Button_Backdrop = New System.Windows.Forms.Button()
        Me.Panel_TextDisplay = New System.Windows.Forms.Panel()
        Me.Mask = New System.Windows.Forms.Button()
        Me.LeftBorder = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Base = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buttons2.SuspendLayout()
        Me.DoorsAndTextDisplay.SuspendLayout()
        CType(Me.SoundPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buttons1.SuspendLayout()
        Me.UserControls.SuspendLayout()
        Me.Panel_OnWebPage.SuspendLayout()
        Me.TimeLeft.SuspendLayout()
        Me.Panel_Player.SuspendLayout()
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TextDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(18, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Shadow
        '
        Me.Shadow.BackColor = System.Drawing.Color.Black
        Me.Shadow.Enabled = False
        Me.Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Shadow.FlatAppearance.BorderSize = 0
        Me.Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Shadow.Location = New System.Drawing.Point(12, 7)
        Me.Shadow.Name = "Shadow"
        Me.Shadow.Size = New System.Drawing.Size(75, 23)
        Me.Shadow.TabIndex = 33
        Me.Shadow.UseVisualStyleBackColor = False
        Me.Shadow.Visible = False
        '
        'Label_Branelio
        '
        Me.Label_Branelio.AutoSize = True
        Me.Label_Branelio.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label_Branelio.Font = New System.Drawing.Font("Georgia", 27.75!, System.Drawing.FontStyle.Italic)
        Me.Label_Branelio.ForeColor = System.Drawing.Color.White
        Me.Label_Branelio.Location = New System.Drawing.Point(167, 138)
        Me.Label_Branelio.Name = "Label_Branelio"
        Me.Label_Branelio.Size = New System.Drawing.Size(214, 43)
        Me.Label_Branelio.TabIndex = 37
        Me.Label_Branelio.Text = "Médiacours"
        '
        'Label_System
        '
        Me.Label_System.AutoSize = True
        Me.Label_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label_System.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Label_System.ForeColor = System.Drawing.Color.White
        Me.Label_System.Location = New System.Drawing.Point(159, 210)
        Me.Label_System.MaximumSize = New System.Drawing.Size(250, 0)
        Me.Label_System.Name = "Label_System"
        Me.Label_System.Size = New System.Drawing.Size(240, 75)
        Me.Label_System.TabIndex = 38
        Me.Label_System.Text = "Système d'exploitation pédagogique de fichiers multimédia."
        '
        'Buttons2
        '
        Me.Buttons2.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Buttons2.Controls.Add(Me.Button_Start2)
        Me.Buttons2.Controls.Add(Me.Button_Start1)
        Me.Buttons2.Controls.Add(Me.Frame2Top)
        Me.Buttons2.Controls.Add(Me.Frame2Right)
        Me.Buttons2.Controls.Add(Me.Frame2Left)
        Me.Buttons2.Controls.Add(Me.Frame2Bottom)
        Me.Buttons2.Location = New System.Drawing.Point(86, 70)
        Me.Buttons2.Name = "Buttons2"
        Me.Buttons2.Size = New System.Drawing.Size(359, 346)
        Me.Buttons2.TabIndex = 76
        Me.Buttons2.Visible = False
        '
        'Button_Start2
        '
        Me.Button_Start2.BackColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_Start2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Start2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Start2.Image = My.Resources.Resources.start1
        Me.Button_Start2.Location = New System.Drawing.Point(195, 216)
        Me.Button_Start2.Name = "Button_Start2"
        Me.Button_Start2.Size = New System.Drawing.Size(86, 41)
        Me.Button_Start2.TabIndex = 7
        Me.Button_Start2.UseVisualStyleBackColor = False
        '
        'Button_Start1
        '
        Me.Button_Start1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button_Start1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Start1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Start1.Image = My.Resources.Resources.start1
        Me.Button_Start1.Location = New System.Drawing.Point(92, 216)
        Me.Button_Start1.Name = "Button_Start1"
        Me.Button_Start1.Size = New System.Drawing.Size(86, 41)
        Me.Button_Start1.TabIndex = 6
        Me.Button_Start1.UseVisualStyleBackColor = False
        '
        'Frame2Top
        '
        Me.Frame2Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame2Top.Enabled = False
        Me.Frame2Top.FlatAppearance.BorderSize = 0
        Me.Frame2Top.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Top.Location = New System.Drawing.Point(47, 202)
        Me.Frame2Top.Name = "Frame2Top"
        Me.Frame2Top.Size = New System.Drawing.Size(276, 3)
        Me.Frame2Top.TabIndex = 1
        Me.Frame2Top.UseVisualStyleBackColor = False
        '
        'Frame2Right
        '
        Me.Frame2Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Frame2Right.Enabled = False
        Me.Frame2Right.FlatAppearance.BorderSize = 0
        Me.Frame2Right.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Right.Location = New System.Drawing.Point(322, 203)
        Me.Frame2Right.Name = "Frame2Right"
        Me.Frame2Right.Size = New System.Drawing.Size(3, 63)
        Me.Frame2Right.TabIndex = 5
        Me.Frame2Right.UseVisualStyleBackColor = False
        '
        'Frame2Left
        '
        Me.Frame2Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame2Left.Enabled = False
        Me.Frame2Left.FlatAppearance.BorderSize = 0
        Me.Frame2Left.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Left.Location = New System.Drawing.Point(47, 204)
        Me.Frame2Left.Name = "Frame2Left"
        Me.Frame2Left.Size = New System.Drawing.Size(3, 63)
        Me.Frame2Left.TabIndex = 3
        Me.Frame2Left.UseVisualStyleBackColor = False
        '
        'Frame2Bottom
        '
        Me.Frame2Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Frame2Bottom.Enabled = False
        Me.Frame2Bottom.FlatAppearance.BorderSize = 0
        Me.Frame2Bottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Frame2Bottom.Location = New System.Drawing.Point(47, 266)
        Me.Frame2Bottom.Name = "Frame2Bottom"
        Me.Frame2Bottom.Size = New System.Drawing.Size(278, 3)
        Me.Frame2Bottom.TabIndex = 4
        Me.Frame2Bottom.UseVisualStyleBackColor = False
        '
        'ToLeftList
        '
        Me.ToLeftList.FormattingEnabled = True
        Me.ToLeftList.Location = New System.Drawing.Point(590, 300)
        Me.ToLeftList.Name = "ToLeftList"
        Me.ToLeftList.Size = New System.Drawing.Size(120, 95)
        Me.ToLeftList.TabIndex = 103
        Me.ToLeftList.Visible = False
        '
        'InstructionsList
        '
        Me.InstructionsList.FormattingEnabled = True
        Me.InstructionsList.Items.AddRange(New Object() {"Button_Help;45", "Button_Volume;111", "Button_Quit;82", "Button_Back;9", "Button_Record;86", "Button_Pause;75", "Button_Start1;16", "Button_Start2;98", "Button_Next;90"})
        Me.InstructionsList.Location = New System.Drawing.Point(449, 329)
        Me.InstructionsList.Name = "InstructionsList"
        Me.InstructionsList.Size = New System.Drawing.Size(120, 95)
        Me.InstructionsList.TabIndex = 102
        Me.InstructionsList.Visible = False
        '
        'Instructions_Shadow
        '
        Me.Instructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.Instructions_Shadow.Enabled = False
        Me.Instructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Instructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions_Shadow.Location = New System.Drawing.Point(453, 354)
        Me.Instructions_Shadow.Name = "Instructions_Shadow"
        Me.Instructions_Shadow.Size = New System.Drawing.Size(100, 23)
        Me.Instructions_Shadow.TabIndex = 107
        Me.Instructions_Shadow.Text = "Button4"
        Me.Instructions_Shadow.UseVisualStyleBackColor = False
        Me.Instructions_Shadow.Visible = False
        '
        'Instructions
        '
        Me.Instructions.AutoSize = True
        Me.Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Instructions.Location = New System.Drawing.Point(450, 350)
        Me.Instructions.MaximumSize = New System.Drawing.Size(200, 10000)
        Me.Instructions.MinimumSize = New System.Drawing.Size(2, 23)
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Size = New System.Drawing.Size(100, 23)
        Me.Instructions.TabIndex = 108
        Me.Instructions.Text = "Instructions"
        Me.Instructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Instructions.Visible = False
        '
        'DoorsAndTextDisplay
        '
        Me.DoorsAndTextDisplay.Controls.Add(Me.Button_Volume2)
        Me.DoorsAndTextDisplay.Controls.Add(Me.DoorCoverRight)
        Me.DoorsAndTextDisplay.Controls.Add(Me.RightDoor)
        Me.DoorsAndTextDisplay.Controls.Add(Me.DoorCoverLeft)
        Me.DoorsAndTextDisplay.Controls.Add(Me.LeftDoor)
        Me.DoorsAndTextDisplay.Controls.Add(Me.PhaseDisplay)
        Me.DoorsAndTextDisplay.Controls.Add(Me.FramePiece)
        Me.DoorsAndTextDisplay.Location = New System.Drawing.Point(495, 1)
        Me.DoorsAndTextDisplay.Name = "DoorsAndTextDisplay"
        Me.DoorsAndTextDisplay.Size = New System.Drawing.Size(480, 698)
        Me.DoorsAndTextDisplay.TabIndex = 109
        Me.DoorsAndTextDisplay.Visible = False
        '
        'Button_Volume2
        '
        Me.Button_Volume2.AutoSize = True
        Me.Button_Volume2.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Button_Volume2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume2.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Button_Volume2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Volume2.Image = CType(resources.GetObject("Button_Volume2.Image"), System.Drawing.Image)
        Me.Button_Volume2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume2.Location = New System.Drawing.Point(380, 3)
        Me.Button_Volume2.MaximumSize = New System.Drawing.Size(200, 30)
        Me.Button_Volume2.Name = "Button_Volume2"
        Me.Button_Volume2.Size = New System.Drawing.Size(100, 30)
        Me.Button_Volume2.TabIndex = 173
        Me.Button_Volume2.Text = "&Volume"
        Me.Button_Volume2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume2.UseVisualStyleBackColor = False
        '
        'DoorCoverRight
        '
        Me.DoorCoverRight.BackgroundImage = CType(resources.GetObject("DoorCoverRight.BackgroundImage"), System.Drawing.Image)
        Me.DoorCoverRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoorCoverRight.FlatAppearance.BorderSize = 0
        Me.DoorCoverRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoorCoverRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DoorCoverRight.Location = New System.Drawing.Point(352, 1)
        Me.DoorCoverRight.Name = "DoorCoverRight"
        Me.DoorCoverRight.Size = New System.Drawing.Size(20, 34)
        Me.DoorCoverRight.TabIndex = 114
        Me.DoorCoverRight.UseVisualStyleBackColor = True
        Me.DoorCoverRight.Visible = False
        '
        'RightDoor
        '
        Me.RightDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RightDoor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RightDoor.Location = New System.Drawing.Point(188, 4)
        Me.RightDoor.Name = "RightDoor"
        Me.RightDoor.Size = New System.Drawing.Size(167, 29)
        Me.RightDoor.TabIndex = 116
        Me.RightDoor.UseVisualStyleBackColor = True
        Me.RightDoor.Visible = False
        '
        'DoorCoverLeft
        '
        Me.DoorCoverLeft.BackgroundImage = CType(resources.GetObject("DoorCoverLeft.BackgroundImage"), System.Drawing.Image)
        Me.DoorCoverLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoorCoverLeft.FlatAppearance.BorderSize = 0
        Me.DoorCoverLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoorCoverLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DoorCoverLeft.Location = New System.Drawing.Point(8, 1)
        Me.DoorCoverLeft.Name = "DoorCoverLeft"
        Me.DoorCoverLeft.Size = New System.Drawing.Size(20, 34)
        Me.DoorCoverLeft.TabIndex = 111
        Me.DoorCoverLeft.UseVisualStyleBackColor = True
        Me.DoorCoverLeft.Visible = False
        '
        'LeftDoor
        '
        Me.LeftDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LeftDoor.Location = New System.Drawing.Point(22, 4)
        Me.LeftDoor.Name = "LeftDoor"
        Me.LeftDoor.Size = New System.Drawing.Size(167, 29)
        Me.LeftDoor.TabIndex = 115
        Me.LeftDoor.UseVisualStyleBackColor = True
        Me.LeftDoor.Visible = False
        '
        'PhaseDisplay
        '
        Me.PhaseDisplay.BackColor = System.Drawing.Color.LemonChiffon
        Me.PhaseDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PhaseDisplay.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.PhaseDisplay.Location = New System.Drawing.Point(22, 7)
        Me.PhaseDisplay.Name = "PhaseDisplay"
        Me.PhaseDisplay.Size = New System.Drawing.Size(333, 23)
        Me.PhaseDisplay.TabIndex = 112
        Me.PhaseDisplay.Text = "Label1"
        Me.PhaseDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PhaseDisplay.Visible = False
        '
        'FramePiece
        '
        Me.FramePiece.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.FramePiece.Enabled = False
        Me.FramePiece.FlatAppearance.BorderSize = 0
        Me.FramePiece.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FramePiece.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FramePiece.Location = New System.Drawing.Point(0, 37)
        Me.FramePiece.Name = "FramePiece"
        Me.FramePiece.Size = New System.Drawing.Size(491, 3)
        Me.FramePiece.TabIndex = 2
        Me.FramePiece.UseVisualStyleBackColor = False
        '
        'Timer_Counter
        '
        Me.Timer_Counter.Interval = 1000
        '
        'SoundPlayer2
        '
        Me.SoundPlayer2.Enabled = True
        Me.SoundPlayer2.Location = New System.Drawing.Point(242, 30)
        Me.SoundPlayer2.Name = "SoundPlayer2"
        Me.SoundPlayer2.OcxState = CType(resources.GetObject("SoundPlayer2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SoundPlayer2.Size = New System.Drawing.Size(139, 35)
        Me.SoundPlayer2.TabIndex = 111
        Me.SoundPlayer2.Visible = False
        '
        'LightOn
        '
        Me.LightOn.BackgroundImage = CType(resources.GetObject("LightOn.BackgroundImage"), System.Drawing.Image)
        Me.LightOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOn.Enabled = False
        Me.LightOn.FlatAppearance.BorderSize = 0
        Me.LightOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOn.Location = New System.Drawing.Point(472, 23)
        Me.LightOn.Name = "LightOn"
        Me.LightOn.Size = New System.Drawing.Size(94, 94)
        Me.LightOn.TabIndex = 113
        Me.LightOn.UseVisualStyleBackColor = True
        Me.LightOn.Visible = False
        '
        'LightOff
        '
        Me.LightOff.BackgroundImage = CType(resources.GetObject("LightOff.BackgroundImage"), System.Drawing.Image)
        Me.LightOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOff.Enabled = False
        Me.LightOff.FlatAppearance.BorderSize = 0
        Me.LightOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOff.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOff.Location = New System.Drawing.Point(472, 23)
        Me.LightOff.Name = "LightOff"
        Me.LightOff.Size = New System.Drawing.Size(94, 94)
        Me.LightOff.TabIndex = 114
        Me.LightOff.UseVisualStyleBackColor = True
        Me.LightOff.Visible = False
        '
        'Label_Record
        '
        Me.Label_Record.AutoSize = True
        Me.Label_Record.BackColor = System.Drawing.Color.White
        Me.Label_Record.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Record.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Record.Font = New System.Drawing.Font("Arial", 15.75!)
        Me.Label_Record.ForeColor = System.Drawing.Color.Red
        Me.Label_Record.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Record.Location = New System.Drawing.Point(571, 29)
        Me.Label_Record.MaximumSize = New System.Drawing.Size(170, 10000)
        Me.Label_Record.Name = "Label_Record"
        Me.Label_Record.Size = New System.Drawing.Size(170, 82)
        Me.Label_Record.TabIndex = 124
        Me.Label_Record.Text = "Enregistrement" & ChrW(160) & ": parlez maintenant."
        Me.Label_Record.UseCompatibleTextRendering = True
        Me.Label_Record.Visible = False
        '
        'Label_Record_Shadow
        '
        Me.Label_Record_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_Record_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Label_Record_Shadow.FlatAppearance.BorderSize = 0
        Me.Label_Record_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Record_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Record_Shadow.Location = New System.Drawing.Point(576, 35)
        Me.Label_Record_Shadow.Name = "Label_Record_Shadow"
        Me.Label_Record_Shadow.Size = New System.Drawing.Size(170, 82)
        Me.Label_Record_Shadow.TabIndex = 125
        Me.Label_Record_Shadow.UseVisualStyleBackColor = False
        Me.Label_Record_Shadow.Visible = False
        '
        'TimeDisplay
        '
        Me.TimeDisplay.AutoSize = True
        Me.TimeDisplay.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TimeDisplay.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.TimeDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeDisplay.Location = New System.Drawing.Point(587, 29)
        Me.TimeDisplay.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.TimeDisplay.Name = "TimeDisplay"
        Me.TimeDisplay.Size = New System.Drawing.Size(300, 74)
        Me.TimeDisplay.TabIndex = 126
        Me.TimeDisplay.Text = "Observation - en mode exercice vous disposerez d'un temps d'observation illimité."
        Me.TimeDisplay.UseCompatibleTextRendering = True
        Me.TimeDisplay.Visible = False
        '
        'TimeDisplay_Shadow
        '
        Me.TimeDisplay_Shadow.BackColor = System.Drawing.Color.Black
        Me.TimeDisplay_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.TimeDisplay_Shadow.FlatAppearance.BorderSize = 0
        Me.TimeDisplay_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TimeDisplay_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeDisplay_Shadow.Location = New System.Drawing.Point(592, 34)
        Me.TimeDisplay_Shadow.Name = "TimeDisplay_Shadow"
        Me.TimeDisplay_Shadow.Size = New System.Drawing.Size(300, 74)
        Me.TimeDisplay_Shadow.TabIndex = 127
        Me.TimeDisplay_Shadow.UseVisualStyleBackColor = False
        Me.TimeDisplay_Shadow.Visible = False
        '
        'Buttons1
        '
        Me.Buttons1.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Buttons1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buttons1.Controls.Add(Me.Button_Back)
        Me.Buttons1.Controls.Add(Me.Button_Quit)
        Me.Buttons1.Controls.Add(Me.Button_Volume)
        Me.Buttons1.Controls.Add(Me.Button_Help)
        Me.Buttons1.Controls.Add(Me.Button_Buttons1)
        Me.Buttons1.Location = New System.Drawing.Point(109, 427)
        Me.Buttons1.Name = "Buttons1"
        Me.Buttons1.Size = New System.Drawing.Size(317, 117)
        Me.Buttons1.TabIndex = 128
        '
        'Button_Back
        '
        Me.Button_Back.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button_Back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Back.Image = CType(resources.GetObject("Button_Back.Image"), System.Drawing.Image)
        Me.Button_Back.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Back.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Back.Location = New System.Drawing.Point(162, 12)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(140, 41)
        Me.Button_Back.TabIndex = 14
        Me.Button_Back.Text = "     &Console"
        Me.Button_Back.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Back.UseCompatibleTextRendering = True
        Me.Button_Back.UseVisualStyleBackColor = False
        '
        'Button_Quit
        '
        Me.Button_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button_Quit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Quit.Image = My.Resources.Resources.Out
        Me.Button_Quit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Quit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Quit.Location = New System.Drawing.Point(162, 63)
        Me.Button_Quit.Name = "Button_Quit"
        Me.Button_Quit.Size = New System.Drawing.Size(140, 41)
        Me.Button_Quit.TabIndex = 12
        Me.Button_Quit.Text = "     &Quitter"
        Me.Button_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Quit.UseVisualStyleBackColor = False
        '
        'Button_Volume
        '
        Me.Button_Volume.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button_Volume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Volume.Image = CType(resources.GetObject("Button_Volume.Image"), System.Drawing.Image)
        Me.Button_Volume.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume.Location = New System.Drawing.Point(15, 63)
        Me.Button_Volume.Name = "Button_Volume"
        Me.Button_Volume.Size = New System.Drawing.Size(140, 41)
        Me.Button_Volume.TabIndex = 9
        Me.Button_Volume.Text = "     &Volume"
        Me.Button_Volume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume.UseVisualStyleBackColor = False
        '
        'Button_Help
        '
        Me.Button_Help.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Help.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Help.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic)
        Me.Button_Help.Image = CType(resources.GetObject("Button_Help.Image"), System.Drawing.Image)
        Me.Button_Help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Help.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Help.Location = New System.Drawing.Point(14, 12)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(140, 41)
        Me.Button_Help.TabIndex = 7
        Me.Button_Help.Text = "&Aide"
        Me.Button_Help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Help.UseVisualStyleBackColor = False
        '
        'Button_Buttons1
        '
        Me.Button_Buttons1.BackgroundImage = CType(resources.GetObject("Button_Buttons1.BackgroundImage"), System.Drawing.Image)
        Me.Button_Buttons1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Buttons1.Enabled = False
        Me.Button_Buttons1.FlatAppearance.BorderSize = 0
        Me.Button_Buttons1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Buttons1.Location = New System.Drawing.Point(0, 0)
        Me.Button_Buttons1.Name = "Button_Buttons1"
        Me.Button_Buttons1.Size = New System.Drawing.Size(317, 117)
        Me.Button_Buttons1.TabIndex = 15
        Me.Button_Buttons1.UseVisualStyleBackColor = True
        '
        'UserControls
        '
        Me.UserControls.Controls.Add(Me.Button_Next)
        Me.UserControls.Controls.Add(Me.Button_Pause)
        Me.UserControls.Controls.Add(Me.Button_Record)
        Me.UserControls.Location = New System.Drawing.Point(5, 103)
        Me.UserControls.Name = "UserControls"
        Me.UserControls.Size = New System.Drawing.Size(474, 43)
        Me.UserControls.TabIndex = 134
        Me.UserControls.Visible = False
        '
        'Button_Next
        '
        Me.Button_Next.BackColor = System.Drawing.Color.DarkGray
        Me.Button_Next.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next.Enabled = False
        Me.Button_Next.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Next.Image = CType(resources.GetObject("Button_Next.Image"), System.Drawing.Image)
        Me.Button_Next.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Next.Location = New System.Drawing.Point(387, 1)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(86, 41)
        Me.Button_Next.TabIndex = 9
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = False
        '
        'Button_Pause
        '
        Me.Button_Pause.BackColor = System.Drawing.Color.DarkGray
        Me.Button_Pause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Pause.Enabled = False
        Me.Button_Pause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Pause.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Pause.Image = My.Resources.Resources.MIC_paused
        Me.Button_Pause.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Pause.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Pause.Location = New System.Drawing.Point(250, 1)
        Me.Button_Pause.Name = "Button_Pause"
        Me.Button_Pause.Size = New System.Drawing.Size(131, 38)
        Me.Button_Pause.TabIndex = 8
        Me.Button_Pause.Text = "&Pause"
        Me.Button_Pause.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Pause.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button_Pause.UseVisualStyleBackColor = False
        '
        'Button_Record
        '
        Me.Button_Record.BackColor = System.Drawing.Color.DarkGray
        Me.Button_Record.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Record.Enabled = False
        Me.Button_Record.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Record.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_Record.Image = My.Resources.Resources.MIC_on
        Me.Button_Record.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Record.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Record.Location = New System.Drawing.Point(0, 1)
        Me.Button_Record.Name = "Button_Record"
        Me.Button_Record.Size = New System.Drawing.Size(244, 38)
        Me.Button_Record.TabIndex = 7
        Me.Button_Record.Text = "&Enregistrement"
        Me.Button_Record.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Record.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button_Record.UseVisualStyleBackColor = False
        '
        'Timer_RedLight
        '
        Me.Timer_RedLight.Interval = 300
        '
        'FrontDoor
        '
        Me.FrontDoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.FrontDoor.Enabled = False
        Me.FrontDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrontDoor.Location = New System.Drawing.Point(0, 0)
        Me.FrontDoor.Name = "FrontDoor"
        Me.FrontDoor.Size = New System.Drawing.Size(75, 23)
        Me.FrontDoor.TabIndex = 171
        Me.FrontDoor.UseVisualStyleBackColor = False
        Me.FrontDoor.Visible = False
        '
        'Timer_Restart
        '
        Me.Timer_Restart.Interval = 4000
        '
        'TextBox_Help
        '
        Me.TextBox_Help.Location = New System.Drawing.Point(153, 0)
        Me.TextBox_Help.Multiline = True
        Me.TextBox_Help.Name = "TextBox_Help"
        Me.TextBox_Help.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help.TabIndex = 176
        Me.TextBox_Help.Text = resources.GetString("TextBox_Help.Text")
        Me.TextBox_Help.Visible = False
        '
        'Label_ShowMessage_Shadow
        '
        Me.Label_ShowMessage_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_ShowMessage_Shadow.Enabled = False
        Me.Label_ShowMessage_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Label_ShowMessage_Shadow.FlatAppearance.BorderSize = 0
        Me.Label_ShowMessage_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_ShowMessage_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage_Shadow.Location = New System.Drawing.Point(604, 260)
        Me.Label_ShowMessage_Shadow.Name = "Label_ShowMessage_Shadow"
        Me.Label_ShowMessage_Shadow.Size = New System.Drawing.Size(222, 44)
        Me.Label_ShowMessage_Shadow.TabIndex = 177
        Me.Label_ShowMessage_Shadow.UseVisualStyleBackColor = False
        Me.Label_ShowMessage_Shadow.Visible = False
        '
        'Label_ShowMessage
        '
        Me.Label_ShowMessage.AutoSize = True
        Me.Label_ShowMessage.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label_ShowMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ShowMessage.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Label_ShowMessage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage.Location = New System.Drawing.Point(599, 255)
        Me.Label_ShowMessage.MaximumSize = New System.Drawing.Size(250, 1000)
        Me.Label_ShowMessage.Name = "Label_ShowMessage"
        Me.Label_ShowMessage.Size = New System.Drawing.Size(222, 44)
        Me.Label_ShowMessage.TabIndex = 178
        Me.Label_ShowMessage.Text = "Veuillez patienter pendant la conversion du fichier son."
        Me.Label_ShowMessage.Visible = False
        '
        'Label_ShowMessage1
        '
        Me.Label_ShowMessage1.AutoSize = True
        Me.Label_ShowMessage1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label_ShowMessage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ShowMessage1.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Label_ShowMessage1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage1.Location = New System.Drawing.Point(143, 11)
        Me.Label_ShowMessage1.MaximumSize = New System.Drawing.Size(250, 1000)
        Me.Label_ShowMessage1.Name = "Label_ShowMessage1"
        Me.Label_ShowMessage1.Size = New System.Drawing.Size(222, 44)
        Me.Label_ShowMessage1.TabIndex = 179
        Me.Label_ShowMessage1.Text = "Veuillez patienter pendant le chargement."
        Me.Label_ShowMessage1.Visible = False
        '
        'Label_ShowMessage_Shadow1
        '
        Me.Label_ShowMessage_Shadow1.BackColor = System.Drawing.Color.Black
        Me.Label_ShowMessage_Shadow1.Enabled = False
        Me.Label_ShowMessage_Shadow1.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Label_ShowMessage_Shadow1.FlatAppearance.BorderSize = 0
        Me.Label_ShowMessage_Shadow1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_ShowMessage_Shadow1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_ShowMessage_Shadow1.Location = New System.Drawing.Point(148, 16)
        Me.Label_ShowMessage_Shadow1.Name = "Label_ShowMessage_Shadow1"
        Me.Label_ShowMessage_Shadow1.Size = New System.Drawing.Size(222, 44)
        Me.Label_ShowMessage_Shadow1.TabIndex = 180
        Me.Label_ShowMessage_Shadow1.UseVisualStyleBackColor = False
        Me.Label_ShowMessage_Shadow1.Visible = False
        '
        'Panel_OnWebPage
        '
        Me.Panel_OnWebPage.Controls.Add(Me.Label_Reload)
        Me.Panel_OnWebPage.Controls.Add(Me.UserControls_Instructions)
        Me.Panel_OnWebPage.Controls.Add(Me.UserControls_Shadow)
        Me.Panel_OnWebPage.Controls.Add(Me.UserControls)
        Me.Panel_OnWebPage.Controls.Add(Me.LightOn)
        Me.Panel_OnWebPage.Controls.Add(Me.Label_Record)
        Me.Panel_OnWebPage.Controls.Add(Me.Label_Record_Shadow)
        Me.Panel_OnWebPage.Controls.Add(Me.Button_Volume3)
        Me.Panel_OnWebPage.Controls.Add(Me.LightOff)
        Me.Panel_OnWebPage.Controls.Add(Me.TimeDisplay)
        Me.Panel_OnWebPage.Controls.Add(Me.TimeDisplay_Shadow)
        Me.Panel_OnWebPage.Controls.Add(Me.TimeLeft)
        Me.Panel_OnWebPage.Location = New System.Drawing.Point(41, 550)
        Me.Panel_OnWebPage.Name = "Panel_OnWebPage"
        Me.Panel_OnWebPage.Size = New System.Drawing.Size(925, 149)
        Me.Panel_OnWebPage.TabIndex = 182
        '
        'Label_Reload
        '
        Me.Label_Reload.AutoSize = True
        Me.Label_Reload.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label_Reload.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Reload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Reload.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Reload.Location = New System.Drawing.Point(393, 0)
        Me.Label_Reload.Name = "Label_Reload"
        Me.Label_Reload.Size = New System.Drawing.Size(86, 23)
        Me.Label_Reload.TabIndex = 177
        Me.Label_Reload.Text = "Neu laden"
        Me.Label_Reload.Visible = False
        '
        'UserControls_Instructions
        '
        Me.UserControls_Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.UserControls_Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserControls_Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.UserControls_Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UserControls_Instructions.Location = New System.Drawing.Point(30, 71)
        Me.UserControls_Instructions.Name = "UserControls_Instructions"
        Me.UserControls_Instructions.Size = New System.Drawing.Size(283, 50)
        Me.UserControls_Instructions.TabIndex = 136
        Me.UserControls_Instructions.Text = "En mode exercice vous devez vous servir des trois boutons ci-dessous."
        Me.UserControls_Instructions.Visible = False
        '
        'UserControls_Shadow
        '
        Me.UserControls_Shadow.BackColor = System.Drawing.Color.Black
        Me.UserControls_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.UserControls_Shadow.FlatAppearance.BorderSize = 0
        Me.UserControls_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UserControls_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UserControls_Shadow.Location = New System.Drawing.Point(35, 76)
        Me.UserControls_Shadow.Name = "UserControls_Shadow"
        Me.UserControls_Shadow.Size = New System.Drawing.Size(283, 50)
        Me.UserControls_Shadow.TabIndex = 137
        Me.UserControls_Shadow.Text = "En mode exercice vous devez vous servir des trois boutons ci-dessous."
        Me.UserControls_Shadow.UseVisualStyleBackColor = False
        Me.UserControls_Shadow.Visible = False
        '
        'Button_Volume3
        '
        Me.Button_Volume3.AutoSize = True
        Me.Button_Volume3.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Button_Volume3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume3.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Button_Volume3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Volume3.Image = CType(resources.GetObject("Button_Volume3.Image"), System.Drawing.Image)
        Me.Button_Volume3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume3.Location = New System.Drawing.Point(353, 59)
        Me.Button_Volume3.MaximumSize = New System.Drawing.Size(200, 30)
        Me.Button_Volume3.Name = "Button_Volume3"
        Me.Button_Volume3.Size = New System.Drawing.Size(100, 30)
        Me.Button_Volume3.TabIndex = 175
        Me.Button_Volume3.Text = "&Volume"
        Me.Button_Volume3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume3.UseVisualStyleBackColor = False
        Me.Button_Volume3.Visible = False
        '
        'TimeLeft
        '
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Seconds)
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Phase)
        Me.TimeLeft.Controls.Add(Me.CounterDisplay)
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Base)
        Me.TimeLeft.Controls.Add(Me.TimeLeft_Shadow)
        Me.TimeLeft.Location = New System.Drawing.Point(20, 105)
        Me.TimeLeft.Name = "TimeLeft"
        Me.TimeLeft.Size = New System.Drawing.Size(410, 38)
        Me.TimeLeft.TabIndex = 176
        Me.TimeLeft.Visible = False
        '
        'TimeLeft_Seconds
        '
        Me.TimeLeft_Seconds.AutoSize = True
        Me.TimeLeft_Seconds.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeLeft_Seconds.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.TimeLeft_Seconds.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeLeft_Seconds.Location = New System.Drawing.Point(306, 6)
        Me.TimeLeft_Seconds.Name = "TimeLeft_Seconds"
        Me.TimeLeft_Seconds.Size = New System.Drawing.Size(92, 21)
        Me.TimeLeft_Seconds.TabIndex = 131
        Me.TimeLeft_Seconds.Text = "(secondes)"
        '
        'TimeLeft_Phase
        '
        Me.TimeLeft_Phase.AutoSize = True
        Me.TimeLeft_Phase.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeLeft_Phase.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.TimeLeft_Phase.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeLeft_Phase.Location = New System.Drawing.Point(4, 6)
        Me.TimeLeft_Phase.Name = "TimeLeft_Phase"
        Me.TimeLeft_Phase.Size = New System.Drawing.Size(240, 21)
        Me.TimeLeft_Phase.TabIndex = 130
        Me.TimeLeft_Phase.Text = "Fin observation dans (minutes)"
        '
        'CounterDisplay
        '
        Me.CounterDisplay.BackColor = System.Drawing.Color.White
        Me.CounterDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CounterDisplay.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.CounterDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CounterDisplay.Location = New System.Drawing.Point(248, 4)
        Me.CounterDisplay.Name = "CounterDisplay"
        Me.CounterDisplay.Size = New System.Drawing.Size(52, 22)
        Me.CounterDisplay.TabIndex = 110
        '
        'TimeLeft_Base
        '
        Me.TimeLeft_Base.BackColor = System.Drawing.Color.LemonChiffon
        Me.TimeLeft_Base.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TimeLeft_Base.Enabled = False
        Me.TimeLeft_Base.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeLeft_Base.Location = New System.Drawing.Point(-1, -3)
        Me.TimeLeft_Base.Name = "TimeLeft_Base"
        Me.TimeLeft_Base.Size = New System.Drawing.Size(403, 35)
        Me.TimeLeft_Base.TabIndex = 132
        '
        'TimeLeft_Shadow
        '
        Me.TimeLeft_Shadow.BackColor = System.Drawing.Color.Black
        Me.TimeLeft_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.TimeLeft_Shadow.FlatAppearance.BorderSize = 0
        Me.TimeLeft_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TimeLeft_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeLeft_Shadow.Location = New System.Drawing.Point(3, 2)
        Me.TimeLeft_Shadow.Name = "TimeLeft_Shadow"
        Me.TimeLeft_Shadow.Size = New System.Drawing.Size(403, 35)
        Me.TimeLeft_Shadow.TabIndex = 133
        Me.TimeLeft_Shadow.UseVisualStyleBackColor = False
        '
        'Button_PlayerShadow
        '
        Me.Button_PlayerShadow.BackColor = System.Drawing.Color.Black
        Me.Button_PlayerShadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Button_PlayerShadow.FlatAppearance.BorderSize = 0
        Me.Button_PlayerShadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PlayerShadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PlayerShadow.Location = New System.Drawing.Point(574, 369)
        Me.Button_PlayerShadow.Name = "Button_PlayerShadow"
        Me.Button_PlayerShadow.Size = New System.Drawing.Size(290, 180)
        Me.Button_PlayerShadow.TabIndex = 187
        Me.Button_PlayerShadow.UseVisualStyleBackColor = False
        Me.Button_PlayerShadow.Visible = False
        '
        'Panel_Player
        '
        Me.Panel_Player.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Player.Controls.Add(Me.Arrow_Button)
        Me.Panel_Player.Controls.Add(Me.Recording_Instructions)
        Me.Panel_Player.Controls.Add(Me.SoundPlayer)
        Me.Panel_Player.Controls.Add(Me.RecordingInstructions_Shadow)
        Me.Panel_Player.Location = New System.Drawing.Point(567, 362)
        Me.Panel_Player.Name = "Panel_Player"
        Me.Panel_Player.Size = New System.Drawing.Size(290, 180)
        Me.Panel_Player.TabIndex = 204
        Me.Panel_Player.Visible = False
        '
        'Arrow_Button
        '
        Me.Arrow_Button.BackColor = System.Drawing.Color.LemonChiffon
        Me.Arrow_Button.BackgroundImage = CType(resources.GetObject("Arrow_Button.BackgroundImage"), System.Drawing.Image)
        Me.Arrow_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Arrow_Button.Enabled = False
        Me.Arrow_Button.FlatAppearance.BorderSize = 0
        Me.Arrow_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Arrow_Button.Location = New System.Drawing.Point(210, 73)
        Me.Arrow_Button.Name = "Arrow_Button"
        Me.Arrow_Button.Size = New System.Drawing.Size(31, 16)
        Me.Arrow_Button.TabIndex = 202
        Me.Arrow_Button.UseVisualStyleBackColor = False
        '
        'Recording_Instructions
        '
        Me.Recording_Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Recording_Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Recording_Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Recording_Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Recording_Instructions.Location = New System.Drawing.Point(38, 2)
        Me.Recording_Instructions.Name = "Recording_Instructions"
        Me.Recording_Instructions.Size = New System.Drawing.Size(211, 94)
        Me.Recording_Instructions.TabIndex = 189
        Me.Recording_Instructions.Text = "Pour sauvegarder votre enregistrement et continuer l'exercice, cliquez sur le bou" & _
    "ton" & ChrW(160) & ":"
        '
        'SoundPlayer
        '
        Me.SoundPlayer.Enabled = True
        Me.SoundPlayer.Location = New System.Drawing.Point(31, 116)
        Me.SoundPlayer.Name = "SoundPlayer"
        Me.SoundPlayer.OcxState = CType(resources.GetObject("SoundPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SoundPlayer.Size = New System.Drawing.Size(229, 46)
        Me.SoundPlayer.TabIndex = 198
        '
        'RecordingInstructions_Shadow
        '
        Me.RecordingInstructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderSize = 0
        Me.RecordingInstructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RecordingInstructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RecordingInstructions_Shadow.Location = New System.Drawing.Point(42, 6)
        Me.RecordingInstructions_Shadow.Name = "RecordingInstructions_Shadow"
        Me.RecordingInstructions_Shadow.Size = New System.Drawing.Size(211, 94)
        Me.RecordingInstructions_Shadow.TabIndex = 191
        Me.RecordingInstructions_Shadow.UseVisualStyleBackColor = False
        '
        'block10
        '
        Me.block10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block10.FlatAppearance.BorderSize = 0
        Me.block10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block10.Location = New System.Drawing.Point(826, 327)
        Me.block10.Name = "block10"
        Me.block10.Size = New System.Drawing.Size(20, 20)
        Me.block10.TabIndex = 268
        Me.block10.UseVisualStyleBackColor = False
        Me.block10.Visible = False
        '
        'block9
        '
        Me.block9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block9.FlatAppearance.BorderSize = 0
        Me.block9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block9.Location = New System.Drawing.Point(800, 327)
        Me.block9.Name = "block9"
        Me.block9.Size = New System.Drawing.Size(20, 20)
        Me.block9.TabIndex = 267
        Me.block9.UseVisualStyleBackColor = False
        Me.block9.Visible = False
        '
        'block8
        '
        Me.block8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block8.FlatAppearance.BorderSize = 0
        Me.block8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block8.Location = New System.Drawing.Point(774, 327)
        Me.block8.Name = "block8"
        Me.block8.Size = New System.Drawing.Size(20, 20)
        Me.block8.TabIndex = 266
        Me.block8.UseVisualStyleBackColor = False
        Me.block8.Visible = False
        '
        'block7
        '
        Me.block7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block7.FlatAppearance.BorderSize = 0
        Me.block7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block7.Location = New System.Drawing.Point(748, 327)
        Me.block7.Name = "block7"
        Me.block7.Size = New System.Drawing.Size(20, 20)
        Me.block7.TabIndex = 265
        Me.block7.UseVisualStyleBackColor = False
        Me.block7.Visible = False
        '
        'block6
        '
        Me.block6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block6.FlatAppearance.BorderSize = 0
        Me.block6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block6.Location = New System.Drawing.Point(722, 327)
        Me.block6.Name = "block6"
        Me.block6.Size = New System.Drawing.Size(20, 20)
        Me.block6.TabIndex = 264
        Me.block6.UseVisualStyleBackColor = False
        Me.block6.Visible = False
        '
        'block5
        '
        Me.block5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block5.FlatAppearance.BorderSize = 0
        Me.block5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block5.Location = New System.Drawing.Point(696, 327)
        Me.block5.Name = "block5"
        Me.block5.Size = New System.Drawing.Size(20, 20)
        Me.block5.TabIndex = 263
        Me.block5.UseVisualStyleBackColor = False
        Me.block5.Visible = False
        '
        'block4
        '
        Me.block4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block4.FlatAppearance.BorderSize = 0
        Me.block4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block4.Location = New System.Drawing.Point(670, 327)
        Me.block4.Name = "block4"
        Me.block4.Size = New System.Drawing.Size(20, 20)
        Me.block4.TabIndex = 262
        Me.block4.UseVisualStyleBackColor = False
        Me.block4.Visible = False
        '
        'block3
        '
        Me.block3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block3.FlatAppearance.BorderSize = 0
        Me.block3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block3.Location = New System.Drawing.Point(644, 327)
        Me.block3.Name = "block3"
        Me.block3.Size = New System.Drawing.Size(20, 20)
        Me.block3.TabIndex = 261
        Me.block3.UseVisualStyleBackColor = False
        Me.block3.Visible = False
        '
        'block2
        '
        Me.block2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block2.FlatAppearance.BorderSize = 0
        Me.block2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block2.Location = New System.Drawing.Point(618, 327)
        Me.block2.Name = "block2"
        Me.block2.Size = New System.Drawing.Size(20, 20)
        Me.block2.TabIndex = 260
        Me.block2.UseVisualStyleBackColor = False
        Me.block2.Visible = False
        '
        'block1
        '
        Me.block1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.block1.FlatAppearance.BorderSize = 0
        Me.block1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block1.Location = New System.Drawing.Point(592, 327)
        Me.block1.Name = "block1"
        Me.block1.Size = New System.Drawing.Size(20, 20)
        Me.block1.TabIndex = 259
        Me.block1.UseVisualStyleBackColor = False
        Me.block1.Visible = False
        '
        'Button_Backdrop
        '
        Me.Button_Backdrop.BackgroundImage = CType(resources.GetObject("Button_Backdrop.BackgroundImage"), System.Drawing.Image)
        Me.Button_Backdrop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Backdrop.Enabled = False
        Me.Button_Backdrop.FlatAppearance.BorderSize = 0
        Me.Button_Backdrop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Backdrop.Location = New System.Drawing.Point(0, 12)
        Me.Button_Backdrop.Name = "Button_Backdrop"
        Me.Button_Backdrop.Size = New System.Drawing.Size(1010, 720)
        Me.Button_Backdrop.TabIndex = 269
        Me.Button_Backdrop.UseVisualStyleBackColor = True
        '
        'Panel_TextDisplay
        '
        Me.Panel_TextDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_TextDisplay.Controls.Add(Me.Mask)
        Me.Panel_TextDisplay.Controls.Add(Me.LeftBorder)
        Me.Panel_TextDisplay.Controls.Add(Me.RichTextBox1)
        Me.Panel_TextDisplay.Controls.Add(Me.Label1)
        Me.Panel_TextDisplay.Controls.Add(Me.Button_Base)
        Me.Panel_TextDisplay.Location = New System.Drawing.Point(540, 47)
        Me.Panel_TextDisplay.Name = "Panel_TextDisplay"
        Me.Panel_TextDisplay.Size = New System.Drawing.Size(451, 88)
        Me.Panel_TextDisplay.TabIndex = 322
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
        Me.Button_Base.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Base.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.FlatAppearance.BorderSize = 0
        Me.Button_Base.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button_Base.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Base.Location = New System.Drawing.Point(0, 0)
        Me.Button_Base.Name = "Button_Base"
        Me.Button_Base.Size = New System.Drawing.Size(447, 84)
        Me.Button_Base.TabIndex = 18
        Me.Button_Base.TabStop = False
        Me.Button_Base.UseVisualStyleBackColor = False
        '
        'Images
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.Controls.Add(Me.Panel_TextDisplay)
        Me.Controls.Add(Me.Instructions)
        Me.Controls.Add(Me.Instructions_Shadow)
        Me.Controls.Add(Me.Label_ShowMessage)
        Me.Controls.Add(Me.Label_ShowMessage_Shadow)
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
        Me.Controls.Add(Me.Panel_Player)
        Me.Controls.Add(Me.Button_PlayerShadow)
        Me.Controls.Add(Me.Panel_OnWebPage)
        Me.Controls.Add(Me.Label_ShowMessage1)
        Me.Controls.Add(Me.Label_ShowMessage_Shadow1)
        Me.Controls.Add(Me.FrontDoor)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Shadow)
        Me.Controls.Add(Me.TextBox_Help)
        Me.Controls.Add(Me.InstructionsList)
        Me.Controls.Add(Me.Buttons2)
        Me.Controls.Add(Me.Label_Branelio)
        Me.Controls.Add(Me.Label_System)
        Me.Controls.Add(Me.SoundPlayer2)
        Me.Controls.Add(Me.Buttons1)
        Me.Controls.Add(Me.DoorsAndTextDisplay)
        Me.Controls.Add(Me.ToLeftList)
        Me.Controls.Add(Me.Button_Backdrop)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Images"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Médiacours - création et exploitation de diaporama"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Buttons2.ResumeLayout(False)
        Me.DoorsAndTextDisplay.ResumeLayout(False)
        Me.DoorsAndTextDisplay.PerformLayout()
        CType(Me.SoundPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Buttons1.ResumeLayout(False)
        Me.UserControls.ResumeLayout(False)
        Me.Panel_OnWebPage.ResumeLayout(False)
        Me.Panel_OnWebPage.PerformLayout()
        Me.TimeLeft.ResumeLayout(False)
        Me.TimeLeft.PerformLayout()
        Me.Panel_Player.ResumeLayout(False)
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_TextDisplay.ResumeLayout(False)
        Me.Panel_TextDisplay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
