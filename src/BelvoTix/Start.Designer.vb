<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Start))
        Me.Speech = New System.Windows.Forms.Button()
        Me.SpeechLines = New System.Windows.Forms.ListBox()
        Me.Timer_Animation = New System.Windows.Forms.Timer(Me.components)
        Me.FrontDoor = New System.Windows.Forms.Button()
        Me.ListBox_Sorter = New System.Windows.Forms.ListBox()
        Me.Label_Click = New System.Windows.Forms.Label()
        Me.Timer_Label_Click = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_SubjectList = New System.Windows.Forms.Panel()
        Me.Button_OpenExercises = New System.Windows.Forms.Button()
        Me.Button_AddName = New System.Windows.Forms.Button()
        Me.ListBox_Subjects = New System.Windows.Forms.ListBox()
        Me.Select_Base = New System.Windows.Forms.Button()
        Me.Label_Test = New System.Windows.Forms.Label()
        Me.Timer_GetSubjects = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Help = New System.Windows.Forms.TextBox()
        Me.Label_Message = New System.Windows.Forms.Label()
        Me.Label_Message_Shadow = New System.Windows.Forms.Button()
        Me.Timer_SetVol = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_Splash = New System.Windows.Forms.Panel()
        Me.Label_Distribution = New System.Windows.Forms.Label()
        Me.Label_ClickToStart = New System.Windows.Forms.Label()
        Me.Label_Details = New System.Windows.Forms.Label()
        Me.Label_Title = New System.Windows.Forms.Label()
        Me.Panel_Splash_Shadow = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ListBox_FR = New System.Windows.Forms.ListBox()
        Me.ListBox_EN = New System.Windows.Forms.ListBox()
        Me.ListBox_IT = New System.Windows.Forms.ListBox()
        Me.ListBox_ES = New System.Windows.Forms.ListBox()
        Me.ListBox_DE = New System.Windows.Forms.ListBox()
        Me.Button_Quit = New System.Windows.Forms.Button()
        Me.Timer_CloseStarter = New System.Windows.Forms.Timer(Me.components)
        Me.Button_Record = New System.Windows.Forms.Button()
        Me.LightOn = New System.Windows.Forms.Button()
        Me.LightOff = New System.Windows.Forms.Button()
        Me.Button_Volume = New System.Windows.Forms.Button()
        Me.Button_Picture = New System.Windows.Forms.Button()
        Me.Button_Animation = New System.Windows.Forms.Button()
        Me.LinkLabel_Video = New System.Windows.Forms.LinkLabel()
        Me.Button_Backdrop = New System.Windows.Forms.Button()
        Me.Button_Quit2 = New System.Windows.Forms.Button()
        Me.Label_System = New System.Windows.Forms.Label()
        Me.Label_Branelio = New System.Windows.Forms.Label()
        Me.Panel_RoundShape = New System.Windows.Forms.Panel()
        Me.Button_RoundShape = New System.Windows.Forms.Button()
        Me.Process_Win7Record = New System.Diagnostics.Process()
        Me.Timer_StopRecording = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker_Docs = New System.ComponentModel.BackgroundWorker()
        Me.Timer_Shutdown = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_SubjectList.SuspendLayout()
        Me.Panel_Splash.SuspendLayout()
        Me.Panel_RoundShape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Speech
        '
        Me.Speech.BackgroundImage = CType(resources.GetObject("Speech.BackgroundImage"), System.Drawing.Image)
        Me.Speech.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Speech.FlatAppearance.BorderSize = 0
        Me.Speech.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Speech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Speech.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Speech.Location = New System.Drawing.Point(731, 508)
        Me.Speech.Name = "Speech"
        Me.Speech.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Speech.Size = New System.Drawing.Size(140, 51)
        Me.Speech.TabIndex = 137
        Me.Speech.Text = "Speech"
        Me.Speech.UseCompatibleTextRendering = True
        Me.Speech.UseVisualStyleBackColor = True
        Me.Speech.Visible = False
        '
        'SpeechLines
        '
        Me.SpeechLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.SpeechLines.FormattingEnabled = True
        Me.SpeechLines.ItemHeight = 15
        Me.SpeechLines.Items.AddRange(New Object() {"Hello!;How are you?;Fine thanks.", "¡Buenos días!;¿Qué tal?;Bien gracias.", "Guten Tag!;Wie geht's?;Danke gut.", "Buon giorno!;Come stai?;Bene grazie.", "Bonjour !;Ça va ?;Bien merci.", "你好 !;好嗎？;嗯，謝謝."})
        Me.SpeechLines.Location = New System.Drawing.Point(460, 349)
        Me.SpeechLines.Name = "SpeechLines"
        Me.SpeechLines.Size = New System.Drawing.Size(89, 34)
        Me.SpeechLines.TabIndex = 138
        Me.SpeechLines.Visible = False
        '
        'Timer_Animation
        '
        Me.Timer_Animation.Interval = 700
        '
        'FrontDoor
        '
        Me.FrontDoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.FrontDoor.Enabled = False
        Me.FrontDoor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrontDoor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FrontDoor.Location = New System.Drawing.Point(0, 0)
        Me.FrontDoor.Name = "FrontDoor"
        Me.FrontDoor.Size = New System.Drawing.Size(75, 23)
        Me.FrontDoor.TabIndex = 172
        Me.FrontDoor.UseVisualStyleBackColor = False
        Me.FrontDoor.Visible = False
        '
        'ListBox_Sorter
        '
        Me.ListBox_Sorter.FormattingEnabled = True
        Me.ListBox_Sorter.Location = New System.Drawing.Point(38, 29)
        Me.ListBox_Sorter.Name = "ListBox_Sorter"
        Me.ListBox_Sorter.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_Sorter.Sorted = True
        Me.ListBox_Sorter.TabIndex = 173
        Me.ListBox_Sorter.Visible = False
        '
        'Label_Click
        '
        Me.Label_Click.AutoSize = True
        Me.Label_Click.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_Click.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Click.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Click.Location = New System.Drawing.Point(40, 37)
        Me.Label_Click.Name = "Label_Click"
        Me.Label_Click.Size = New System.Drawing.Size(203, 33)
        Me.Label_Click.TabIndex = 174
        Me.Label_Click.Text = "Veuillez patienter ..."
        Me.Label_Click.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Click.UseCompatibleTextRendering = True
        Me.Label_Click.Visible = False
        '
        'Timer_Label_Click
        '
        Me.Timer_Label_Click.Interval = 200
        '
        'Panel_SubjectList
        '
        Me.Panel_SubjectList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Panel_SubjectList.Controls.Add(Me.Button_OpenExercises)
        Me.Panel_SubjectList.Controls.Add(Me.Button_AddName)
        Me.Panel_SubjectList.Controls.Add(Me.ListBox_Subjects)
        Me.Panel_SubjectList.Controls.Add(Me.Select_Base)
        Me.Panel_SubjectList.Location = New System.Drawing.Point(98, 79)
        Me.Panel_SubjectList.Name = "Panel_SubjectList"
        Me.Panel_SubjectList.Size = New System.Drawing.Size(376, 604)
        Me.Panel_SubjectList.TabIndex = 184
        Me.Panel_SubjectList.Visible = False
        '
        'Button_OpenExercises
        '
        Me.Button_OpenExercises.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_OpenExercises.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OpenExercises.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_OpenExercises.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OpenExercises.ForeColor = System.Drawing.Color.Black
        Me.Button_OpenExercises.Image = CType(resources.GetObject("Button_OpenExercises.Image"), System.Drawing.Image)
        Me.Button_OpenExercises.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OpenExercises.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OpenExercises.Location = New System.Drawing.Point(67, 533)
        Me.Button_OpenExercises.Name = "Button_OpenExercises"
        Me.Button_OpenExercises.Size = New System.Drawing.Size(246, 50)
        Me.Button_OpenExercises.TabIndex = 187
        Me.Button_OpenExercises.Text = "&Résultats"
        Me.Button_OpenExercises.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_OpenExercises.UseCompatibleTextRendering = True
        Me.Button_OpenExercises.UseVisualStyleBackColor = False
        Me.Button_OpenExercises.Visible = False
        '
        'Button_AddName
        '
        Me.Button_AddName.AutoSize = True
        Me.Button_AddName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_AddName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_AddName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_AddName.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AddName.Image = CType(resources.GetObject("Button_AddName.Image"), System.Drawing.Image)
        Me.Button_AddName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_AddName.Location = New System.Drawing.Point(67, 533)
        Me.Button_AddName.Name = "Button_AddName"
        Me.Button_AddName.Size = New System.Drawing.Size(246, 50)
        Me.Button_AddName.TabIndex = 186
        Me.Button_AddName.Text = "&Ajouter votre nom"
        Me.Button_AddName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_AddName.UseCompatibleTextRendering = True
        Me.Button_AddName.UseVisualStyleBackColor = False
        Me.Button_AddName.Visible = False
        '
        'ListBox_Subjects
        '
        Me.ListBox_Subjects.AllowDrop = True
        Me.ListBox_Subjects.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListBox_Subjects.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox_Subjects.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_Subjects.ForeColor = System.Drawing.Color.Black
        Me.ListBox_Subjects.FormattingEnabled = True
        Me.ListBox_Subjects.ItemHeight = 21
        Me.ListBox_Subjects.Location = New System.Drawing.Point(66, 34)
        Me.ListBox_Subjects.Name = "ListBox_Subjects"
        Me.ListBox_Subjects.ScrollAlwaysVisible = True
        Me.ListBox_Subjects.Size = New System.Drawing.Size(245, 487)
        Me.ListBox_Subjects.Sorted = True
        Me.ListBox_Subjects.TabIndex = 185
        '
        'Select_Base
        '
        Me.Select_Base.AutoSize = True
        Me.Select_Base.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Select_Base.Enabled = False
        Me.Select_Base.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Select_Base.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Select_Base.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Select_Base.ForeColor = System.Drawing.Color.White
        Me.Select_Base.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Select_Base.Location = New System.Drawing.Point(36, 6)
        Me.Select_Base.Name = "Select_Base"
        Me.Select_Base.Size = New System.Drawing.Size(304, 593)
        Me.Select_Base.TabIndex = 184
        Me.Select_Base.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Select_Base.UseCompatibleTextRendering = True
        Me.Select_Base.UseVisualStyleBackColor = False
        '
        'Label_Test
        '
        Me.Label_Test.AutoSize = True
        Me.Label_Test.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Test.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Test.Location = New System.Drawing.Point(534, 239)
        Me.Label_Test.MinimumSize = New System.Drawing.Size(171, 25)
        Me.Label_Test.Name = "Label_Test"
        Me.Label_Test.Size = New System.Drawing.Size(171, 30)
        Me.Label_Test.TabIndex = 185
        Me.Label_Test.Text = "Label_Test"
        Me.Label_Test.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Test.UseCompatibleTextRendering = True
        Me.Label_Test.Visible = False
        '
        'Timer_GetSubjects
        '
        Me.Timer_GetSubjects.Interval = 3000
        '
        'TextBox_Help
        '
        Me.TextBox_Help.Location = New System.Drawing.Point(0, 159)
        Me.TextBox_Help.Multiline = True
        Me.TextBox_Help.Name = "TextBox_Help"
        Me.TextBox_Help.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help.TabIndex = 203
        Me.TextBox_Help.Text = resources.GetString("TextBox_Help.Text")
        Me.TextBox_Help.Visible = False
        '
        'Label_Message
        '
        Me.Label_Message.AutoSize = True
        Me.Label_Message.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label_Message.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Message.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Label_Message.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Message.Location = New System.Drawing.Point(173, 515)
        Me.Label_Message.MaximumSize = New System.Drawing.Size(250, 600)
        Me.Label_Message.Name = "Label_Message"
        Me.Label_Message.Size = New System.Drawing.Size(216, 65)
        Me.Label_Message.TabIndex = 208
        Me.Label_Message.Text = "Il n'y a aucun groupe matière/classe ouvert en ce moment." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label_Message.Visible = False
        '
        'Label_Message_Shadow
        '
        Me.Label_Message_Shadow.BackColor = System.Drawing.Color.Black
        Me.Label_Message_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Label_Message_Shadow.FlatAppearance.BorderSize = 0
        Me.Label_Message_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Message_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Message_Shadow.Location = New System.Drawing.Point(178, 520)
        Me.Label_Message_Shadow.Name = "Label_Message_Shadow"
        Me.Label_Message_Shadow.Size = New System.Drawing.Size(216, 65)
        Me.Label_Message_Shadow.TabIndex = 209
        Me.Label_Message_Shadow.UseCompatibleTextRendering = True
        Me.Label_Message_Shadow.UseVisualStyleBackColor = False
        Me.Label_Message_Shadow.Visible = False
        '
        'Timer_SetVol
        '
        '
        'Panel_Splash
        '
        Me.Panel_Splash.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel_Splash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Splash.Controls.Add(Me.Label_Distribution)
        Me.Panel_Splash.Controls.Add(Me.Label_ClickToStart)
        Me.Panel_Splash.Controls.Add(Me.Label_Details)
        Me.Panel_Splash.Controls.Add(Me.Label_Title)
        Me.Panel_Splash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Splash.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Panel_Splash.Location = New System.Drawing.Point(117, 189)
        Me.Panel_Splash.Name = "Panel_Splash"
        Me.Panel_Splash.Size = New System.Drawing.Size(790, 390)
        Me.Panel_Splash.TabIndex = 217
        '
        'Label_Distribution
        '
        Me.Label_Distribution.AutoSize = True
        Me.Label_Distribution.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Distribution.ForeColor = System.Drawing.Color.Black
        Me.Label_Distribution.Location = New System.Drawing.Point(110, 335)
        Me.Label_Distribution.Name = "Label_Distribution"
        Me.Label_Distribution.Size = New System.Drawing.Size(0, 18)
        Me.Label_Distribution.TabIndex = 3
        '
        'Label_ClickToStart
        '
        Me.Label_ClickToStart.AutoSize = True
        Me.Label_ClickToStart.Font = New System.Drawing.Font("Georgia", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ClickToStart.ForeColor = System.Drawing.Color.Black
        Me.Label_ClickToStart.Location = New System.Drawing.Point(108, 287)
        Me.Label_ClickToStart.Name = "Label_ClickToStart"
        Me.Label_ClickToStart.Size = New System.Drawing.Size(460, 41)
        Me.Label_ClickToStart.TabIndex = 2
        Me.Label_ClickToStart.Text = "Cliquez ici pour commencer."
        '
        'Label_Details
        '
        Me.Label_Details.AutoSize = True
        Me.Label_Details.Font = New System.Drawing.Font("Georgia", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Label_Details.ForeColor = System.Drawing.Color.Black
        Me.Label_Details.Location = New System.Drawing.Point(108, 95)
        Me.Label_Details.MaximumSize = New System.Drawing.Size(600, 1000)
        Me.Label_Details.Name = "Label_Details"
        Me.Label_Details.Size = New System.Drawing.Size(99, 31)
        Me.Label_Details.TabIndex = 1
        Me.Label_Details.Text = "Details"
        Me.Label_Details.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("Georgia", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.ForeColor = System.Drawing.Color.Black
        Me.Label_Title.Location = New System.Drawing.Point(108, 39)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(462, 41)
        Me.Label_Title.TabIndex = 0
        Me.Label_Title.Text = "Médiacours - version d'essai"
        '
        'Panel_Splash_Shadow
        '
        Me.Panel_Splash_Shadow.BackColor = System.Drawing.Color.Black
        Me.Panel_Splash_Shadow.Enabled = False
        Me.Panel_Splash_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Splash_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Panel_Splash_Shadow.Location = New System.Drawing.Point(127, 199)
        Me.Panel_Splash_Shadow.Name = "Panel_Splash_Shadow"
        Me.Panel_Splash_Shadow.Size = New System.Drawing.Size(790, 390)
        Me.Panel_Splash_Shadow.TabIndex = 216
        Me.Panel_Splash_Shadow.Text = "Button4"
        Me.Panel_Splash_Shadow.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"OPGRT", "P54VM", "54IRC", "MWS1E", "AK8KO", "EDEMW", "4CB16", "YE1AM", "6UEM2", "U878H", "QJEFH", "GEB1R", "AJAGQ", "KP7NA", "DWMZ4", "6V2EF", "ON25W", "ZR8ZI", "UPU4M", "VEYSB", "2HNV0", "OMJSH", "XWM3W", "NTXYP", "OJ4C6", "E8UAY", "PVDLH", "AGFHN", "IQST6", "DZBZI", "TA2VO", "7RT2K", "MXRIA", "IRVGN", "QLG6Z", "KE3N7", "40FO2", "R6JRW", "L5AT7", "AL64I"})
        Me.ListBox1.Location = New System.Drawing.Point(476, 238)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(66, 264)
        Me.ListBox1.TabIndex = 218
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Items.AddRange(New Object() {"2HP7F", "HF2D4", "BAZ2S", "NAHRW", "06PVR", "WSEZY", "RNWES", "BHWGT", "3GJSW", "SZ74U", "214QM", "412QS", "YACON", "WMUKR", "GMB61", "UX687", "5TIE5", "YRG1W", "INGW4", "3D3EA", "FXNOQ", "07X1H", "43RVF", "07SXE", "G2WI2", "FNC7Q", "21820", "4ZO7T", "S8ONT", "YBZCF", "LP48L", "AEUKM", "5YKNC", "3Y3J4", "HDZTW", "2H4JQ", "L5LRM", "D2O30", "EDUX2", "YBKY8"})
        Me.ListBox2.Location = New System.Drawing.Point(484, 246)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(66, 264)
        Me.ListBox2.TabIndex = 219
        Me.ListBox2.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Items.AddRange(New Object() {"6TE4E", "TPVZG", "AR87U", "G8LNA", "SZHSO", "I2ONO", "BOKQF", "2SAD1", "HG8WZ", "H4S3M", "VXTDJ", "HLUP4", "0AILF", "UGS20", "X7IV1", "LZT2H", "NJUB1", "M4GH7", "Q6THA", "H7WQF", "AMYCY", "WP7K6", "Q1IRQ", "OHS2Z", "8L3JZ", "OAVUM", "CXGBU", "RLF54", "JRYEK", "YS10E", "XOBA4", "17HPL", "ZUNYE", "CQ564", "N62DC", "MUEKC", "2V7OI", "FAYN6", "PUFYD", "AIV35"})
        Me.ListBox3.Location = New System.Drawing.Point(492, 254)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(66, 264)
        Me.ListBox3.TabIndex = 220
        Me.ListBox3.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Items.AddRange(New Object() {"PR2PE", "KTUWM", "0XZXJ", "PV3F8", "58TMI", "487XE", "VT8Y3", "IRLMJ", "ELMJR", "ZLUIA", "JODPQ", "7PHIK", "U5S0H", "XA3A6", "KS1Z0", "WGD0E", "XMODL", "E4JMK", "BECBX", "I1UB2", "ZQUKZ", "0WNY2", "0MPDW", "HQPOC", "10RZ5", "GP0BS", "4VB6O", "G1EMU", "RUSYX", "8NP0L", "F8A78", "3OTL5", "LF7FL", "RXQPM", "D3UKG", "7GRPM", "V1SPC", "6QH6Y", "1JVGO", "UNFK6"})
        Me.ListBox4.Location = New System.Drawing.Point(500, 262)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(66, 264)
        Me.ListBox4.TabIndex = 221
        Me.ListBox4.Visible = False
        '
        'ListBox_FR
        '
        Me.ListBox_FR.Name = "ListBox_FR"
        Me.ListBox_FR.TabIndex = 230
        Me.ListBox_FR.Visible = False
        '
        'ListBox_EN
        '
        Me.ListBox_EN.Name = "ListBox_EN"
        Me.ListBox_EN.TabIndex = 231
        Me.ListBox_EN.Visible = False
        '
        'ListBox_IT
        '
        Me.ListBox_IT.Name = "ListBox_IT"
        Me.ListBox_IT.TabIndex = 232
        Me.ListBox_IT.Visible = False
        '
        'ListBox_ES
        '
        Me.ListBox_ES.Name = "ListBox_ES"
        Me.ListBox_ES.TabIndex = 233
        Me.ListBox_ES.Visible = False
        '
        'ListBox_DE
        '
        Me.ListBox_DE.Name = "ListBox_DE"
        Me.ListBox_DE.TabIndex = 234
        Me.ListBox_DE.Visible = False
        '
        'Button_Quit
        '
        Me.Button_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Quit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Quit.ForeColor = System.Drawing.Color.Black
        Me.Button_Quit.Image = My.Resources.Resources.Out
        Me.Button_Quit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Quit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Quit.Location = New System.Drawing.Point(165, 612)
        Me.Button_Quit.Name = "Button_Quit"
        Me.Button_Quit.Size = New System.Drawing.Size(246, 50)
        Me.Button_Quit.TabIndex = 222
        Me.Button_Quit.Text = "&Quitter"
        Me.Button_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Quit.UseCompatibleTextRendering = True
        Me.Button_Quit.UseVisualStyleBackColor = False
        '
        'Timer_CloseStarter
        '
        '
        'Button_Record
        '
        Me.Button_Record.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Record.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Record.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Record.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Record.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Record.ForeColor = System.Drawing.Color.Black
        Me.Button_Record.Image = My.Resources.Resources.MIC_on
        Me.Button_Record.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Record.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Record.Location = New System.Drawing.Point(578, 86)
        Me.Button_Record.Name = "Button_Record"
        Me.Button_Record.Size = New System.Drawing.Size(246, 50)
        Me.Button_Record.TabIndex = 226
        Me.Button_Record.Text = "Enregistrer"
        Me.Button_Record.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Record.UseCompatibleTextRendering = True
        Me.Button_Record.UseVisualStyleBackColor = False
        Me.Button_Record.Visible = False
        '
        'LightOn
        '
        Me.LightOn.BackgroundImage = CType(resources.GetObject("LightOn.BackgroundImage"), System.Drawing.Image)
        Me.LightOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LightOn.Enabled = False
        Me.LightOn.FlatAppearance.BorderSize = 0
        Me.LightOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LightOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LightOn.Location = New System.Drawing.Point(871, 89)
        Me.LightOn.Name = "LightOn"
        Me.LightOn.Size = New System.Drawing.Size(94, 94)
        Me.LightOn.TabIndex = 227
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
        Me.LightOff.Location = New System.Drawing.Point(871, 89)
        Me.LightOff.Name = "LightOff"
        Me.LightOff.Size = New System.Drawing.Size(94, 94)
        Me.LightOff.TabIndex = 228
        Me.LightOff.UseVisualStyleBackColor = True
        Me.LightOff.Visible = False
        '
        'Button_Volume
        '
        Me.Button_Volume.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Volume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Volume.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Volume.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Volume.Image = CType(resources.GetObject("Button_Volume.Image"), System.Drawing.Image)
        Me.Button_Volume.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Volume.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Volume.Location = New System.Drawing.Point(578, 142)
        Me.Button_Volume.Name = "Button_Volume"
        Me.Button_Volume.Size = New System.Drawing.Size(246, 50)
        Me.Button_Volume.TabIndex = 229
        Me.Button_Volume.Text = "&Volume"
        Me.Button_Volume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Volume.UseVisualStyleBackColor = False
        Me.Button_Volume.Visible = False
        '
        'Button_Picture
        '
        Me.Button_Picture.BackgroundImage = CType(resources.GetObject("Button_Picture.BackgroundImage"), System.Drawing.Image)
        Me.Button_Picture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Picture.Enabled = False
        Me.Button_Picture.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_Picture.FlatAppearance.BorderSize = 0
        Me.Button_Picture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Picture.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Picture.Location = New System.Drawing.Point(605, 333)
        Me.Button_Picture.Name = "Button_Picture"
        Me.Button_Picture.Size = New System.Drawing.Size(350, 350)
        Me.Button_Picture.TabIndex = 231
        Me.Button_Picture.TabStop = False
        Me.Button_Picture.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Picture.UseVisualStyleBackColor = False
        Me.Button_Picture.Visible = False
        '
        'Button_Animation
        '
        Me.Button_Animation.BackgroundImage = My.Resources.Resources.pink
        Me.Button_Animation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Animation.Enabled = False
        Me.Button_Animation.FlatAppearance.BorderSize = 0
        Me.Button_Animation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Animation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Animation.Location = New System.Drawing.Point(605, 333)
        Me.Button_Animation.Name = "Button_Animation"
        Me.Button_Animation.Size = New System.Drawing.Size(350, 350)
        Me.Button_Animation.TabIndex = 241
        Me.Button_Animation.UseVisualStyleBackColor = True
        '
        'LinkLabel_Video
        '
        Me.LinkLabel_Video.AutoSize = True
        Me.LinkLabel_Video.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_Video.Location = New System.Drawing.Point(42, 618)
        Me.LinkLabel_Video.Name = "LinkLabel_Video"
        Me.LinkLabel_Video.Size = New System.Drawing.Size(69, 60)
        Me.LinkLabel_Video.TabIndex = 311
        Me.LinkLabel_Video.TabStop = True
        Me.LinkLabel_Video.Text = "Internet " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIDEO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F1"
        Me.LinkLabel_Video.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Backdrop
        '
        Me.Button_Backdrop.BackgroundImage = CType(resources.GetObject("Button_Backdrop.BackgroundImage"), System.Drawing.Image)
        Me.Button_Backdrop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Backdrop.Enabled = False
        Me.Button_Backdrop.FlatAppearance.BorderSize = 0
        Me.Button_Backdrop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Backdrop.Location = New System.Drawing.Point(0, 0)
        Me.Button_Backdrop.Name = "Button_Backdrop"
        Me.Button_Backdrop.Size = New System.Drawing.Size(1010, 735)
        Me.Button_Backdrop.TabIndex = 312
        Me.Button_Backdrop.UseVisualStyleBackColor = True
        '
        'Button_Quit2
        '
        Me.Button_Quit2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Quit2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Quit2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Quit2.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Quit2.ForeColor = System.Drawing.Color.Black
        Me.Button_Quit2.Image = My.Resources.Resources.Out
        Me.Button_Quit2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Quit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Quit2.Location = New System.Drawing.Point(578, 198)
        Me.Button_Quit2.Name = "Button_Quit2"
        Me.Button_Quit2.Size = New System.Drawing.Size(246, 50)
        Me.Button_Quit2.TabIndex = 313
        Me.Button_Quit2.Text = "&Quitter"
        Me.Button_Quit2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Quit2.UseCompatibleTextRendering = True
        Me.Button_Quit2.UseVisualStyleBackColor = False
        Me.Button_Quit2.Visible = False
        '
        'Label_System
        '
        Me.Label_System.AutoSize = True
        Me.Label_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_System.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic)
        Me.Label_System.ForeColor = System.Drawing.Color.Black
        Me.Label_System.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_System.Location = New System.Drawing.Point(38, 123)
        Me.Label_System.MaximumSize = New System.Drawing.Size(250, 0)
        Me.Label_System.Name = "Label_System"
        Me.Label_System.Size = New System.Drawing.Size(235, 125)
        Me.Label_System.TabIndex = 136
        Me.Label_System.Text = "Système d'exploitation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pédagogique de fichi" &
    "ers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "multimédia."
        Me.Label_System.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Panel_RoundShape
        '
        Me.Panel_RoundShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_RoundShape.Controls.Add(Me.Label_Branelio)
        Me.Panel_RoundShape.Controls.Add(Me.Label_System)
        Me.Panel_RoundShape.Controls.Add(Me.Button_RoundShape)
        Me.Panel_RoundShape.Location = New System.Drawing.Point(98, 72)
        Me.Panel_RoundShape.Name = "Panel_RoundShape"
        Me.Panel_RoundShape.Size = New System.Drawing.Size(320, 324)
        Me.Panel_RoundShape.TabIndex = 240
        '
        'Button_RoundShape
        '
        Me.Button_RoundShape.BackgroundImage = CType(resources.GetObject("Button_RoundShape.BackgroundImage"), System.Drawing.Image)
        Me.Button_RoundShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_RoundShape.Enabled = False
        Me.Button_RoundShape.FlatAppearance.BorderSize = 0
        Me.Button_RoundShape.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RoundShape.Location = New System.Drawing.Point(0, 0)
        Me.Button_RoundShape.Name = "Button_RoundShape"
        Me.Button_RoundShape.Size = New System.Drawing.Size(320, 324)
        Me.Button_RoundShape.TabIndex = 315
        Me.Button_RoundShape.UseVisualStyleBackColor = True
        '
        'Process_Win7Record
        '
        Me.Process_Win7Record.StartInfo.Arguments = "shell32.dll,Control_RunDLL mmsys.cpl,,1"
        Me.Process_Win7Record.StartInfo.Domain = ""
        Me.Process_Win7Record.StartInfo.FileName = "rundll32.exe"
        Me.Process_Win7Record.StartInfo.LoadUserProfile = False
        Me.Process_Win7Record.StartInfo.Password = Nothing
        Me.Process_Win7Record.StartInfo.StandardErrorEncoding = Nothing
        Me.Process_Win7Record.StartInfo.StandardOutputEncoding = Nothing
        Me.Process_Win7Record.StartInfo.UserName = ""
        Me.Process_Win7Record.SynchronizingObject = Me
        '
        'Timer_StopRecording
        '
        Me.Timer_StopRecording.Interval = 5000
        '
        'BackgroundWorker_Docs
        '
        '
        'Timer_Shutdown
        '
        Me.Timer_Shutdown.Enabled = True
        '
        'Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.Controls.Add(Me.LinkLabel_Video)
        Me.Controls.Add(Me.Button_Picture)
        Me.Controls.Add(Me.LightOn)
        Me.Controls.Add(Me.Button_Record)
        Me.Controls.Add(Me.Button_Quit)
        Me.Controls.Add(Me.Label_Message)
        Me.Controls.Add(Me.Label_Message_Shadow)
        Me.Controls.Add(Me.Panel_Splash)
        Me.Controls.Add(Me.Panel_Splash_Shadow)
        Me.Controls.Add(Me.Label_Click)
        Me.Controls.Add(Me.Panel_SubjectList)
        Me.Controls.Add(Me.TextBox_Help)
        Me.Controls.Add(Me.Label_Test)
        Me.Controls.Add(Me.ListBox_Sorter)
        Me.Controls.Add(Me.FrontDoor)
        Me.Controls.Add(Me.SpeechLines)
        Me.Controls.Add(Me.Speech)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.ListBox_FR)
        Me.Controls.Add(Me.ListBox_EN)
        Me.Controls.Add(Me.ListBox_IT)
        Me.Controls.Add(Me.ListBox_ES)
        Me.Controls.Add(Me.ListBox_DE)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.LightOff)
        Me.Controls.Add(Me.Button_Volume)
        Me.Controls.Add(Me.Panel_RoundShape)
        Me.Controls.Add(Me.Button_Animation)
        Me.Controls.Add(Me.Button_Quit2)
        Me.Controls.Add(Me.Button_Backdrop)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Médiacours - Page d'accueil"
        Me.Panel_SubjectList.ResumeLayout(False)
        Me.Panel_SubjectList.PerformLayout()
        Me.Panel_Splash.ResumeLayout(False)
        Me.Panel_Splash.PerformLayout()
        Me.Panel_RoundShape.ResumeLayout(False)
        Me.Panel_RoundShape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Speech As Button
    Friend WithEvents SpeechLines As ListBox
    Friend WithEvents Timer_Animation As Timer
    Friend WithEvents FrontDoor As Button
    Friend WithEvents ListBox_Sorter As ListBox
    Friend WithEvents Label_Click As Label
    Friend WithEvents Panel_SubjectList As Panel
    Friend WithEvents Button_AddName As Button
    Friend WithEvents ListBox_Subjects As ListBox
    Friend WithEvents Select_Base As Button
    Friend WithEvents Label_Test As Label
    Friend WithEvents Timer_GetSubjects As Timer
    Friend WithEvents TextBox_Help As TextBox
    Friend WithEvents Button_OpenExercises As Button
    Friend WithEvents Label_Message As Label
    Friend WithEvents Label_Message_Shadow As Button
    Friend WithEvents Timer_SetVol As Timer
    Friend WithEvents Panel_Splash As Panel
    Friend WithEvents Label_Distribution As Label
    Friend WithEvents Label_ClickToStart As Label
    Friend WithEvents Label_Details As Label
    Friend WithEvents Label_Title As Label
    Friend WithEvents Panel_Splash_Shadow As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents ListBox_FR As ListBox
    Friend WithEvents ListBox_EN As ListBox
    Friend WithEvents ListBox_IT As ListBox
    Friend WithEvents ListBox_ES As ListBox
    Friend WithEvents ListBox_DE As ListBox
    Friend WithEvents Button_Quit As Button
    Friend WithEvents Timer_CloseStarter As Timer
    Friend WithEvents Button_Record As Button
    Friend WithEvents LightOn As Button
    Friend WithEvents LightOff As Button
    Friend WithEvents Button_Volume As Button
    Friend WithEvents Button_Picture As Button
    Friend WithEvents Button_Animation As Button
    Friend WithEvents LinkLabel_Video As LinkLabel
    Friend WithEvents Button_Backdrop As Button
    Friend WithEvents Button_Quit2 As Button
    Friend WithEvents Panel_RoundShape As Panel
    Friend WithEvents Label_Branelio As Label
    Friend WithEvents Label_System As Label
    Friend WithEvents Button_RoundShape As Button
    Friend WithEvents Process_Win7Record As Process
    Friend WithEvents Timer_Label_Click As Timer
    Friend WithEvents Timer_StopRecording As Timer
    Friend WithEvents BackgroundWorker_Docs As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer_Shutdown As Timer
End Class
