Partial Class RecordingHelp
    Inherits System.Windows.Forms.Form

    'NOTE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordingHelp))
        Me.Panel_Help = New System.Windows.Forms.Panel()
        Me.Label_info2 = New System.Windows.Forms.Label()
        Me.Label_Back9 = New System.Windows.Forms.Label()
        Me.Button_Back9 = New System.Windows.Forms.Button()
        Me.Label_Back8 = New System.Windows.Forms.Label()
        Me.Button_Back8 = New System.Windows.Forms.Button()
        Me.Label_Back7 = New System.Windows.Forms.Label()
        Me.Button_Back7 = New System.Windows.Forms.Button()
        Me.Label_Back6 = New System.Windows.Forms.Label()
        Me.Button_Back6 = New System.Windows.Forms.Button()
        Me.Label_Back5 = New System.Windows.Forms.Label()
        Me.Button_Back5 = New System.Windows.Forms.Button()
        Me.Label_Back4 = New System.Windows.Forms.Label()
        Me.Button_Back4 = New System.Windows.Forms.Button()
        Me.Label_Back3 = New System.Windows.Forms.Label()
        Me.Button_Back3 = New System.Windows.Forms.Button()
        Me.Label_Back2 = New System.Windows.Forms.Label()
        Me.Button_Back2 = New System.Windows.Forms.Button()
        Me.Label_Back1 = New System.Windows.Forms.Label()
        Me.Button_Back1 = New System.Windows.Forms.Button()
        Me.Button_Next10 = New System.Windows.Forms.Button()
        Me.Label_Next10 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button_Next9 = New System.Windows.Forms.Button()
        Me.Label_Next9 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button_Next8 = New System.Windows.Forms.Button()
        Me.Label_Next8 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button_Next7 = New System.Windows.Forms.Button()
        Me.Label_Next7 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button_Next6 = New System.Windows.Forms.Button()
        Me.Label_Next6 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button_Next5 = New System.Windows.Forms.Button()
        Me.Label_Next5 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button_Next4 = New System.Windows.Forms.Button()
        Me.Label_Next4 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button_Next3 = New System.Windows.Forms.Button()
        Me.Label_Next3 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button_Next2 = New System.Windows.Forms.Button()
        Me.Label_Next2 = New System.Windows.Forms.Label()
        Me.Label_Next1 = New System.Windows.Forms.Label()
        Me.Button_Next1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer_Position = New System.Windows.Forms.Timer(Me.components)
        Me.Label_XPNext1 = New System.Windows.Forms.Label()
        Me.Label_XP2 = New System.Windows.Forms.Label()
        Me.Label_XPNext2 = New System.Windows.Forms.Label()
        Me.Label_XPBack1 = New System.Windows.Forms.Label()
        Me.Label_XPBack2 = New System.Windows.Forms.Label()
        Me.Label_XP3 = New System.Windows.Forms.Label()
        Me.Label_XPNext3 = New System.Windows.Forms.Label()
        Me.Label_XPBack3 = New System.Windows.Forms.Label()
        Me.Label_XP4 = New System.Windows.Forms.Label()
        Me.Label_XPNext4 = New System.Windows.Forms.Label()
        Me.Label_XPBack4 = New System.Windows.Forms.Label()
        Me.Label_XPNext5 = New System.Windows.Forms.Label()
        Me.Label_XP5 = New System.Windows.Forms.Label()
        Me.Label_XPBack5 = New System.Windows.Forms.Label()
        Me.Label_XPNext6 = New System.Windows.Forms.Label()
        Me.Label_XP6 = New System.Windows.Forms.Label()
        Me.Label_XPBack6 = New System.Windows.Forms.Label()
        Me.Label_XP7 = New System.Windows.Forms.Label()
        Me.Label_XPGoStart = New System.Windows.Forms.Label()
        Me.Panel_XPHelp1 = New System.Windows.Forms.Panel()
        Me.Label_info3 = New System.Windows.Forms.Label()
        Me.Label_XP1 = New System.Windows.Forms.Label()
        Me.Button_XP1 = New System.Windows.Forms.Button()
        Me.Button_XPGoStart = New System.Windows.Forms.Button()
        Me.Button_XP7 = New System.Windows.Forms.Button()
        Me.Button_XPBack6 = New System.Windows.Forms.Button()
        Me.Button_XPNext6 = New System.Windows.Forms.Button()
        Me.Button_XP6 = New System.Windows.Forms.Button()
        Me.Button_XPBack5 = New System.Windows.Forms.Button()
        Me.Button_XPNext5 = New System.Windows.Forms.Button()
        Me.Button_XP5 = New System.Windows.Forms.Button()
        Me.Button_XPBack4 = New System.Windows.Forms.Button()
        Me.Button_XPNext4 = New System.Windows.Forms.Button()
        Me.Button_XP4 = New System.Windows.Forms.Button()
        Me.Button_XPBack3 = New System.Windows.Forms.Button()
        Me.Button_XPNext3 = New System.Windows.Forms.Button()
        Me.Button_XPBack2 = New System.Windows.Forms.Button()
        Me.Button_XP3 = New System.Windows.Forms.Button()
        Me.Button_XPNext2 = New System.Windows.Forms.Button()
        Me.Button_XPBack1 = New System.Windows.Forms.Button()
        Me.Button_XP2 = New System.Windows.Forms.Button()
        Me.Button_XPNext1 = New System.Windows.Forms.Button()
        Me.Panel_XPHelp2 = New System.Windows.Forms.Panel()
        Me.Label_info = New System.Windows.Forms.Label()
        Me.Label_XR1 = New System.Windows.Forms.Label()
        Me.Label_XRGoStart = New System.Windows.Forms.Label()
        Me.Button_XR1 = New System.Windows.Forms.Button()
        Me.Button_XRGoStart = New System.Windows.Forms.Button()
        Me.Label_XR7 = New System.Windows.Forms.Label()
        Me.Button_XR7 = New System.Windows.Forms.Button()
        Me.Label_XRBack6 = New System.Windows.Forms.Label()
        Me.Button_XRBack6 = New System.Windows.Forms.Button()
        Me.Label_XR6 = New System.Windows.Forms.Label()
        Me.Label_XRNext6 = New System.Windows.Forms.Label()
        Me.Button_XRNext6 = New System.Windows.Forms.Button()
        Me.Button_XR6 = New System.Windows.Forms.Button()
        Me.Label_XRBack5 = New System.Windows.Forms.Label()
        Me.Button_XRBack5 = New System.Windows.Forms.Button()
        Me.Label_XR5 = New System.Windows.Forms.Label()
        Me.Label_XRNext5 = New System.Windows.Forms.Label()
        Me.Button_XRNext5 = New System.Windows.Forms.Button()
        Me.Button_XR5 = New System.Windows.Forms.Button()
        Me.Label_XRBack4 = New System.Windows.Forms.Label()
        Me.Button_XRBack4 = New System.Windows.Forms.Button()
        Me.Label_XRNext4 = New System.Windows.Forms.Label()
        Me.Button_XRNext4 = New System.Windows.Forms.Button()
        Me.Label_XR4 = New System.Windows.Forms.Label()
        Me.Button_XR4 = New System.Windows.Forms.Button()
        Me.Label_XRBack3 = New System.Windows.Forms.Label()
        Me.Label_XRNext3 = New System.Windows.Forms.Label()
        Me.Button_XRBack3 = New System.Windows.Forms.Button()
        Me.Button_XRNext3 = New System.Windows.Forms.Button()
        Me.Label_XR3 = New System.Windows.Forms.Label()
        Me.Label_XRBack2 = New System.Windows.Forms.Label()
        Me.Button_XRBack2 = New System.Windows.Forms.Button()
        Me.Button_XR3 = New System.Windows.Forms.Button()
        Me.Label_XRBack1 = New System.Windows.Forms.Label()
        Me.Label_XRNext2 = New System.Windows.Forms.Label()
        Me.Button_XRNext2 = New System.Windows.Forms.Button()
        Me.Label_XR2 = New System.Windows.Forms.Label()
        Me.Button_XRBack1 = New System.Windows.Forms.Button()
        Me.Label_XRNext1 = New System.Windows.Forms.Label()
        Me.Button_XR2 = New System.Windows.Forms.Button()
        Me.Button_XRNext1 = New System.Windows.Forms.Button()
        Me.ListBox_FR = New System.Windows.Forms.ListBox()
        Me.ListBox_EN = New System.Windows.Forms.ListBox()
        Me.ListBox_IT = New System.Windows.Forms.ListBox()
        Me.ListBox_ES = New System.Windows.Forms.ListBox()
        Me.ListBox_DE = New System.Windows.Forms.ListBox()
        Me.Panel_Help.SuspendLayout()
        Me.Panel_XPHelp1.SuspendLayout()
        Me.Panel_XPHelp2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Help
        '
        Me.Panel_Help.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Help.Controls.Add(Me.Label_info2)
        Me.Panel_Help.Controls.Add(Me.Label_Back9)
        Me.Panel_Help.Controls.Add(Me.Button_Back9)
        Me.Panel_Help.Controls.Add(Me.Label_Back8)
        Me.Panel_Help.Controls.Add(Me.Button_Back8)
        Me.Panel_Help.Controls.Add(Me.Label_Back7)
        Me.Panel_Help.Controls.Add(Me.Button_Back7)
        Me.Panel_Help.Controls.Add(Me.Label_Back6)
        Me.Panel_Help.Controls.Add(Me.Button_Back6)
        Me.Panel_Help.Controls.Add(Me.Label_Back5)
        Me.Panel_Help.Controls.Add(Me.Button_Back5)
        Me.Panel_Help.Controls.Add(Me.Label_Back4)
        Me.Panel_Help.Controls.Add(Me.Button_Back4)
        Me.Panel_Help.Controls.Add(Me.Label_Back3)
        Me.Panel_Help.Controls.Add(Me.Button_Back3)
        Me.Panel_Help.Controls.Add(Me.Label_Back2)
        Me.Panel_Help.Controls.Add(Me.Button_Back2)
        Me.Panel_Help.Controls.Add(Me.Label_Back1)
        Me.Panel_Help.Controls.Add(Me.Button_Back1)
        Me.Panel_Help.Controls.Add(Me.Button_Next10)
        Me.Panel_Help.Controls.Add(Me.Label_Next10)
        Me.Panel_Help.Controls.Add(Me.Label10)
        Me.Panel_Help.Controls.Add(Me.Button10)
        Me.Panel_Help.Controls.Add(Me.Button_Next9)
        Me.Panel_Help.Controls.Add(Me.Label_Next9)
        Me.Panel_Help.Controls.Add(Me.Label9)
        Me.Panel_Help.Controls.Add(Me.Button9)
        Me.Panel_Help.Controls.Add(Me.Button_Next8)
        Me.Panel_Help.Controls.Add(Me.Label_Next8)
        Me.Panel_Help.Controls.Add(Me.Label8)
        Me.Panel_Help.Controls.Add(Me.Button8)
        Me.Panel_Help.Controls.Add(Me.Button_Next7)
        Me.Panel_Help.Controls.Add(Me.Label_Next7)
        Me.Panel_Help.Controls.Add(Me.Label7)
        Me.Panel_Help.Controls.Add(Me.Button7)
        Me.Panel_Help.Controls.Add(Me.Button_Next6)
        Me.Panel_Help.Controls.Add(Me.Label_Next6)
        Me.Panel_Help.Controls.Add(Me.Label6)
        Me.Panel_Help.Controls.Add(Me.Button6)
        Me.Panel_Help.Controls.Add(Me.Button_Next5)
        Me.Panel_Help.Controls.Add(Me.Label_Next5)
        Me.Panel_Help.Controls.Add(Me.Label5)
        Me.Panel_Help.Controls.Add(Me.Button5)
        Me.Panel_Help.Controls.Add(Me.Button_Next4)
        Me.Panel_Help.Controls.Add(Me.Label_Next4)
        Me.Panel_Help.Controls.Add(Me.Label4)
        Me.Panel_Help.Controls.Add(Me.Button4)
        Me.Panel_Help.Controls.Add(Me.Button_Next3)
        Me.Panel_Help.Controls.Add(Me.Label_Next3)
        Me.Panel_Help.Controls.Add(Me.Label3)
        Me.Panel_Help.Controls.Add(Me.Button3)
        Me.Panel_Help.Controls.Add(Me.Button_Next2)
        Me.Panel_Help.Controls.Add(Me.Label_Next2)
        Me.Panel_Help.Controls.Add(Me.Label_Next1)
        Me.Panel_Help.Controls.Add(Me.Button_Next1)
        Me.Panel_Help.Controls.Add(Me.Label2)
        Me.Panel_Help.Controls.Add(Me.Button2)
        Me.Panel_Help.Controls.Add(Me.Label1)
        Me.Panel_Help.Controls.Add(Me.Button1)
        Me.Panel_Help.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Help.Name = "Panel_Help"
        Me.Panel_Help.Size = New System.Drawing.Size(7000, 279)
        Me.Panel_Help.TabIndex = 0
        '
        'Label_info2
        '
        Me.Label_info2.AutoSize = True
        Me.Label_info2.Location = New System.Drawing.Point(34, 260)
        Me.Label_info2.Name = "Label_info2"
        Me.Label_info2.Size = New System.Drawing.Size(365, 13)
        Me.Label_info2.TabIndex = 119
        Me.Label_info2.Text = "Ces images sont des exemples. Les outils de votre système seront différents."
        '
        'Label_Back9
        '
        Me.Label_Back9.AutoSize = True
        Me.Label_Back9.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back9.Location = New System.Drawing.Point(6015, 215)
        Me.Label_Back9.Name = "Label_Back9"
        Me.Label_Back9.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back9.TabIndex = 78
        Me.Label_Back9.Text = "Retour"
        '
        'Button_Back9
        '
        Me.Button_Back9.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back9.Image = My.Resources.Resources.Left
        Me.Button_Back9.Location = New System.Drawing.Point(5965, 213)
        Me.Button_Back9.Name = "Button_Back9"
        Me.Button_Back9.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back9.TabIndex = 77
        Me.Button_Back9.UseVisualStyleBackColor = False
        '
        'Label_Back8
        '
        Me.Label_Back8.AutoSize = True
        Me.Label_Back8.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back8.Location = New System.Drawing.Point(5380, 215)
        Me.Label_Back8.Name = "Label_Back8"
        Me.Label_Back8.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back8.TabIndex = 76
        Me.Label_Back8.Text = "Retour"
        '
        'Button_Back8
        '
        Me.Button_Back8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back8.Image = My.Resources.Resources.Left
        Me.Button_Back8.Location = New System.Drawing.Point(5330, 213)
        Me.Button_Back8.Name = "Button_Back8"
        Me.Button_Back8.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back8.TabIndex = 75
        Me.Button_Back8.UseVisualStyleBackColor = False
        '
        'Label_Back7
        '
        Me.Label_Back7.AutoSize = True
        Me.Label_Back7.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back7.Location = New System.Drawing.Point(4745, 215)
        Me.Label_Back7.Name = "Label_Back7"
        Me.Label_Back7.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back7.TabIndex = 74
        Me.Label_Back7.Text = "Retour"
        '
        'Button_Back7
        '
        Me.Button_Back7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back7.Image = My.Resources.Resources.Left
        Me.Button_Back7.Location = New System.Drawing.Point(4695, 213)
        Me.Button_Back7.Name = "Button_Back7"
        Me.Button_Back7.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back7.TabIndex = 73
        Me.Button_Back7.UseVisualStyleBackColor = False
        '
        'Label_Back6
        '
        Me.Label_Back6.AutoSize = True
        Me.Label_Back6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back6.Location = New System.Drawing.Point(4110, 215)
        Me.Label_Back6.Name = "Label_Back6"
        Me.Label_Back6.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back6.TabIndex = 72
        Me.Label_Back6.Text = "Retour"
        '
        'Button_Back6
        '
        Me.Button_Back6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back6.Image = My.Resources.Resources.Left
        Me.Button_Back6.Location = New System.Drawing.Point(4060, 213)
        Me.Button_Back6.Name = "Button_Back6"
        Me.Button_Back6.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back6.TabIndex = 71
        Me.Button_Back6.UseVisualStyleBackColor = False
        '
        'Label_Back5
        '
        Me.Label_Back5.AutoSize = True
        Me.Label_Back5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back5.Location = New System.Drawing.Point(3475, 215)
        Me.Label_Back5.Name = "Label_Back5"
        Me.Label_Back5.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back5.TabIndex = 70
        Me.Label_Back5.Text = "Retour"
        '
        'Button_Back5
        '
        Me.Button_Back5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back5.Image = My.Resources.Resources.Left
        Me.Button_Back5.Location = New System.Drawing.Point(3425, 213)
        Me.Button_Back5.Name = "Button_Back5"
        Me.Button_Back5.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back5.TabIndex = 69
        Me.Button_Back5.UseVisualStyleBackColor = False
        '
        'Label_Back4
        '
        Me.Label_Back4.AutoSize = True
        Me.Label_Back4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back4.Location = New System.Drawing.Point(2873, 215)
        Me.Label_Back4.Name = "Label_Back4"
        Me.Label_Back4.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back4.TabIndex = 68
        Me.Label_Back4.Text = "Retour"
        '
        'Button_Back4
        '
        Me.Button_Back4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back4.Image = My.Resources.Resources.Left
        Me.Button_Back4.Location = New System.Drawing.Point(2820, 213)
        Me.Button_Back4.Name = "Button_Back4"
        Me.Button_Back4.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back4.TabIndex = 67
        Me.Button_Back4.UseVisualStyleBackColor = False
        '
        'Label_Back3
        '
        Me.Label_Back3.AutoSize = True
        Me.Label_Back3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back3.Location = New System.Drawing.Point(2236, 215)
        Me.Label_Back3.Name = "Label_Back3"
        Me.Label_Back3.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back3.TabIndex = 66
        Me.Label_Back3.Text = "Retour"
        '
        'Button_Back3
        '
        Me.Button_Back3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back3.Image = My.Resources.Resources.Left
        Me.Button_Back3.Location = New System.Drawing.Point(2184, 213)
        Me.Button_Back3.Name = "Button_Back3"
        Me.Button_Back3.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back3.TabIndex = 65
        Me.Button_Back3.UseVisualStyleBackColor = False
        '
        'Label_Back2
        '
        Me.Label_Back2.AutoSize = True
        Me.Label_Back2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back2.Location = New System.Drawing.Point(1570, 215)
        Me.Label_Back2.Name = "Label_Back2"
        Me.Label_Back2.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back2.TabIndex = 64
        Me.Label_Back2.Text = "Retour"
        '
        'Button_Back2
        '
        Me.Button_Back2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back2.Image = My.Resources.Resources.Left
        Me.Button_Back2.Location = New System.Drawing.Point(1520, 213)
        Me.Button_Back2.Name = "Button_Back2"
        Me.Button_Back2.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back2.TabIndex = 63
        Me.Button_Back2.UseVisualStyleBackColor = False
        '
        'Label_Back1
        '
        Me.Label_Back1.AutoSize = True
        Me.Label_Back1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back1.Location = New System.Drawing.Point(935, 215)
        Me.Label_Back1.Name = "Label_Back1"
        Me.Label_Back1.Size = New System.Drawing.Size(77, 25)
        Me.Label_Back1.TabIndex = 62
        Me.Label_Back1.Text = "Retour"
        '
        'Button_Back1
        '
        Me.Button_Back1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Back1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Back1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back1.Image = My.Resources.Resources.Left
        Me.Button_Back1.Location = New System.Drawing.Point(885, 213)
        Me.Button_Back1.Name = "Button_Back1"
        Me.Button_Back1.Size = New System.Drawing.Size(40, 35)
        Me.Button_Back1.TabIndex = 61
        Me.Button_Back1.UseVisualStyleBackColor = False
        '
        'Button_Next10
        '
        Me.Button_Next10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next10.Image = My.Resources.Resources.Right
        Me.Button_Next10.Location = New System.Drawing.Point(6270, 213)
        Me.Button_Next10.Name = "Button_Next10"
        Me.Button_Next10.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next10.TabIndex = 56
        Me.Button_Next10.UseVisualStyleBackColor = False
        '
        'Label_Next10
        '
        Me.Label_Next10.AutoSize = True
        Me.Label_Next10.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next10.Location = New System.Drawing.Point(6195, 215)
        Me.Label_Next10.Name = "Label_Next10"
        Me.Label_Next10.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next10.TabIndex = 55
        Me.Label_Next10.Text = "Suite"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5958, 16)
        Me.Label10.MaximumSize = New System.Drawing.Size(350, 10000)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(349, 154)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.Enabled = False
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(5720, 20)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(185, 220)
        Me.Button10.TabIndex = 53
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button_Next9
        '
        Me.Button_Next9.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next9.Image = My.Resources.Resources.Right
        Me.Button_Next9.Location = New System.Drawing.Point(5635, 213)
        Me.Button_Next9.Name = "Button_Next9"
        Me.Button_Next9.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next9.TabIndex = 51
        Me.Button_Next9.UseVisualStyleBackColor = False
        '
        'Label_Next9
        '
        Me.Label_Next9.AutoSize = True
        Me.Label_Next9.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next9.Location = New System.Drawing.Point(5560, 215)
        Me.Label_Next9.Name = "Label_Next9"
        Me.Label_Next9.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next9.TabIndex = 50
        Me.Label_Next9.Text = "Suite"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5341, 28)
        Me.Label9.MaximumSize = New System.Drawing.Size(320, 10000)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(315, 135)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Button9
        '
        Me.Button9.BackgroundImage = CType(resources.GetObject("Button9.BackgroundImage"), System.Drawing.Image)
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.Enabled = False
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(5085, 20)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(185, 220)
        Me.Button9.TabIndex = 48
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button_Next8
        '
        Me.Button_Next8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next8.Image = My.Resources.Resources.Right
        Me.Button_Next8.Location = New System.Drawing.Point(5000, 213)
        Me.Button_Next8.Name = "Button_Next8"
        Me.Button_Next8.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next8.TabIndex = 46
        Me.Button_Next8.UseVisualStyleBackColor = False
        '
        'Label_Next8
        '
        Me.Label_Next8.AutoSize = True
        Me.Label_Next8.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next8.Location = New System.Drawing.Point(4925, 215)
        Me.Label_Next8.Name = "Label_Next8"
        Me.Label_Next8.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next8.TabIndex = 45
        Me.Label_Next8.Text = "Suite"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4711, 28)
        Me.Label8.MaximumSize = New System.Drawing.Size(312, 10000)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(312, 116)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.Enabled = False
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(4450, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(192, 220)
        Me.Button8.TabIndex = 43
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button_Next7
        '
        Me.Button_Next7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next7.Image = My.Resources.Resources.Right
        Me.Button_Next7.Location = New System.Drawing.Point(4365, 213)
        Me.Button_Next7.Name = "Button_Next7"
        Me.Button_Next7.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next7.TabIndex = 41
        Me.Button_Next7.UseVisualStyleBackColor = False
        '
        'Label_Next7
        '
        Me.Label_Next7.AutoSize = True
        Me.Label_Next7.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next7.Location = New System.Drawing.Point(4290, 215)
        Me.Label_Next7.Name = "Label_Next7"
        Me.Label_Next7.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next7.TabIndex = 40
        Me.Label_Next7.Text = "Suite"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4136, 28)
        Me.Label7.MaximumSize = New System.Drawing.Size(182, 10000)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 40)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "Un contrôle de volume" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s'affichera."
        '
        'Button7
        '
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.Enabled = False
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(3815, 24)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(197, 220)
        Me.Button7.TabIndex = 38
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button_Next6
        '
        Me.Button_Next6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next6.Image = My.Resources.Resources.Right
        Me.Button_Next6.Location = New System.Drawing.Point(3730, 213)
        Me.Button_Next6.Name = "Button_Next6"
        Me.Button_Next6.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next6.TabIndex = 37
        Me.Button_Next6.UseVisualStyleBackColor = False
        '
        'Label_Next6
        '
        Me.Label_Next6.AutoSize = True
        Me.Label_Next6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next6.Location = New System.Drawing.Point(3655, 215)
        Me.Label_Next6.Name = "Label_Next6"
        Me.Label_Next6.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next6.TabIndex = 36
        Me.Label_Next6.Text = "Suite"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3504, 28)
        Me.Label6.MaximumSize = New System.Drawing.Size(174, 10000)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 21)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Cliquez sur 'Niveaux'."
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.Enabled = False
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(3180, 24)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(197, 220)
        Me.Button6.TabIndex = 33
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button_Next5
        '
        Me.Button_Next5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next5.Image = My.Resources.Resources.Right
        Me.Button_Next5.Location = New System.Drawing.Point(3095, 213)
        Me.Button_Next5.Name = "Button_Next5"
        Me.Button_Next5.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next5.TabIndex = 32
        Me.Button_Next5.UseVisualStyleBackColor = False
        '
        'Label_Next5
        '
        Me.Label_Next5.AutoSize = True
        Me.Label_Next5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next5.Location = New System.Drawing.Point(3020, 215)
        Me.Label_Next5.Name = "Label_Next5"
        Me.Label_Next5.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next5.TabIndex = 31
        Me.Label_Next5.Text = "Suite"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2886, 28)
        Me.Label5.MaximumSize = New System.Drawing.Size(190, 10000)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 21)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Cliquez sur 'Propriétés'."
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(2545, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(263, 254)
        Me.Button5.TabIndex = 28
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button_Next4
        '
        Me.Button_Next4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next4.Image = My.Resources.Resources.Right
        Me.Button_Next4.Location = New System.Drawing.Point(2460, 213)
        Me.Button_Next4.Name = "Button_Next4"
        Me.Button_Next4.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next4.TabIndex = 26
        Me.Button_Next4.UseVisualStyleBackColor = False
        '
        'Label_Next4
        '
        Me.Label_Next4.AutoSize = True
        Me.Label_Next4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next4.Location = New System.Drawing.Point(2385, 215)
        Me.Label_Next4.Name = "Label_Next4"
        Me.Label_Next4.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next4.TabIndex = 25
        Me.Label_Next4.Text = "Suite"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2200, 28)
        Me.Label4.MaximumSize = New System.Drawing.Size(283, 10000)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(282, 78)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Cliquez sur le microphone que vous voulez utiliser. S'il n'est pas défini en tant " &
    "que périphérique par défaut, cliquez sur le bouton 'Par défaut'."
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(1910, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(263, 254)
        Me.Button4.TabIndex = 22
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button_Next3
        '
        Me.Button_Next3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next3.Image = My.Resources.Resources.Right
        Me.Button_Next3.Location = New System.Drawing.Point(1826, 213)
        Me.Button_Next3.Name = "Button_Next3"
        Me.Button_Next3.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next3.TabIndex = 21
        Me.Button_Next3.UseVisualStyleBackColor = False
        '
        'Label_Next3
        '
        Me.Label_Next3.AutoSize = True
        Me.Label_Next3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next3.Location = New System.Drawing.Point(1750, 215)
        Me.Label_Next3.Name = "Label_Next3"
        Me.Label_Next3.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next3.TabIndex = 20
        Me.Label_Next3.Text = "Suite"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1562, 28)
        Me.Label3.MaximumSize = New System.Drawing.Size(244, 10000)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(242, 59)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Le cas échéant, vous devez cliquer sur 'Activer' après avoir cliqué sur le périphé" &
    "rique que vous voulez utiliser."
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(1275, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(226, 254)
        Me.Button3.TabIndex = 17
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button_Next2
        '
        Me.Button_Next2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next2.Image = My.Resources.Resources.Right
        Me.Button_Next2.Location = New System.Drawing.Point(1190, 213)
        Me.Button_Next2.Name = "Button_Next2"
        Me.Button_Next2.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next2.TabIndex = 16
        Me.Button_Next2.UseVisualStyleBackColor = False
        '
        'Label_Next2
        '
        Me.Label_Next2.AutoSize = True
        Me.Label_Next2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next2.Location = New System.Drawing.Point(1115, 215)
        Me.Label_Next2.Name = "Label_Next2"
        Me.Label_Next2.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next2.TabIndex = 15
        Me.Label_Next2.Text = "Suite"
        '
        'Label_Next1
        '
        Me.Label_Next1.AutoSize = True
        Me.Label_Next1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next1.Location = New System.Drawing.Point(480, 215)
        Me.Label_Next1.Name = "Label_Next1"
        Me.Label_Next1.Size = New System.Drawing.Size(59, 25)
        Me.Label_Next1.TabIndex = 13
        Me.Label_Next1.Text = "Suite"
        '
        'Button_Next1
        '
        Me.Button_Next1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_Next1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Next1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Next1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Next1.Image = My.Resources.Resources.Right
        Me.Button_Next1.Location = New System.Drawing.Point(555, 213)
        Me.Button_Next1.Name = "Button_Next1"
        Me.Button_Next1.Size = New System.Drawing.Size(40, 35)
        Me.Button_Next1.TabIndex = 12
        Me.Button_Next1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(914, 28)
        Me.Label2.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(286, 97)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(640, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(226, 254)
        Me.Button2.TabIndex = 2
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(248, 28)
        Me.Label1.MaximumSize = New System.Drawing.Size(329, 10000)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cliquez sur l'onglet 'Enregistrement' pour afficher les périphériques d'enregistre" &
    "ment."
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(0, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(226, 254)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer_Position
        '
        Me.Timer_Position.Enabled = True
        '
        'Label_XPNext1
        '
        Me.Label_XPNext1.AutoSize = True
        Me.Label_XPNext1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext1.Location = New System.Drawing.Point(480, 215)
        Me.Label_XPNext1.Name = "Label_XPNext1"
        Me.Label_XPNext1.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext1.TabIndex = 16
        Me.Label_XPNext1.Text = "Suite"
        '
        'Label_XP2
        '
        Me.Label_XP2.AutoSize = True
        Me.Label_XP2.BackColor = System.Drawing.Color.White
        Me.Label_XP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP2.Location = New System.Drawing.Point(1033, 36)
        Me.Label_XP2.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XP2.Name = "Label_XP2"
        Me.Label_XP2.Size = New System.Drawing.Size(189, 135)
        Me.Label_XP2.TabIndex = 63
        Me.Label_XP2.Text = "Si vous ne voyez pas le contrôle de volume principal, le contrôle du volume wave " &
    "ou le contrôle du volume microphone, cliquez sur 'Propriétés' dans le menu 'Opti" &
    "ons'."
        '
        'Label_XPNext2
        '
        Me.Label_XPNext2.AutoSize = True
        Me.Label_XPNext2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext2.Location = New System.Drawing.Point(1115, 215)
        Me.Label_XPNext2.Name = "Label_XPNext2"
        Me.Label_XPNext2.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext2.TabIndex = 65
        Me.Label_XPNext2.Text = "Suite"
        '
        'Label_XPBack1
        '
        Me.Label_XPBack1.AutoSize = True
        Me.Label_XPBack1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack1.Location = New System.Drawing.Point(793, 215)
        Me.Label_XPBack1.Name = "Label_XPBack1"
        Me.Label_XPBack1.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack1.TabIndex = 83
        Me.Label_XPBack1.Text = "Retour"
        '
        'Label_XPBack2
        '
        Me.Label_XPBack2.AutoSize = True
        Me.Label_XPBack2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack2.Location = New System.Drawing.Point(1584, 213)
        Me.Label_XPBack2.Name = "Label_XPBack2"
        Me.Label_XPBack2.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack2.TabIndex = 86
        Me.Label_XPBack2.Text = "Retour"
        '
        'Label_XP3
        '
        Me.Label_XP3.AutoSize = True
        Me.Label_XP3.BackColor = System.Drawing.Color.White
        Me.Label_XP3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP3.Location = New System.Drawing.Point(1576, 36)
        Me.Label_XP3.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XP3.Name = "Label_XP3"
        Me.Label_XP3.Size = New System.Drawing.Size(250, 116)
        Me.Label_XP3.TabIndex = 87
        Me.Label_XP3.Text = resources.GetString("Label_XP3.Text")
        '
        'Label_XPNext3
        '
        Me.Label_XPNext3.AutoSize = True
        Me.Label_XPNext3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext3.Location = New System.Drawing.Point(1750, 215)
        Me.Label_XPNext3.Name = "Label_XPNext3"
        Me.Label_XPNext3.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext3.TabIndex = 90
        Me.Label_XPNext3.Text = "Suite"
        '
        'Label_XPBack3
        '
        Me.Label_XPBack3.AutoSize = True
        Me.Label_XPBack3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack3.Location = New System.Drawing.Point(2236, 215)
        Me.Label_XPBack3.Name = "Label_XPBack3"
        Me.Label_XPBack3.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack3.TabIndex = 91
        Me.Label_XPBack3.Text = "Retour"
        '
        'Label_XP4
        '
        Me.Label_XP4.AutoSize = True
        Me.Label_XP4.BackColor = System.Drawing.Color.White
        Me.Label_XP4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP4.Location = New System.Drawing.Point(2215, 36)
        Me.Label_XP4.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XP4.Name = "Label_XP4"
        Me.Label_XP4.Size = New System.Drawing.Size(242, 135)
        Me.Label_XP4.TabIndex = 93
        Me.Label_XP4.Text = resources.GetString("Label_XP4.Text")
        '
        'Label_XPNext4
        '
        Me.Label_XPNext4.AutoSize = True
        Me.Label_XPNext4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext4.Location = New System.Drawing.Point(2385, 215)
        Me.Label_XPNext4.Name = "Label_XPNext4"
        Me.Label_XPNext4.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext4.TabIndex = 95
        Me.Label_XPNext4.Text = "Suite"
        '
        'Label_XPBack4
        '
        Me.Label_XPBack4.AutoSize = True
        Me.Label_XPBack4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack4.Location = New System.Drawing.Point(2730, 215)
        Me.Label_XPBack4.Name = "Label_XPBack4"
        Me.Label_XPBack4.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack4.TabIndex = 97
        Me.Label_XPBack4.Text = "Retour"
        '
        'Label_XPNext5
        '
        Me.Label_XPNext5.AutoSize = True
        Me.Label_XPNext5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext5.Location = New System.Drawing.Point(3020, 215)
        Me.Label_XPNext5.Name = "Label_XPNext5"
        Me.Label_XPNext5.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext5.TabIndex = 100
        Me.Label_XPNext5.Text = "Suite"
        '
        'Label_XP5
        '
        Me.Label_XP5.AutoSize = True
        Me.Label_XP5.BackColor = System.Drawing.Color.White
        Me.Label_XP5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP5.Location = New System.Drawing.Point(2929, 28)
        Me.Label_XP5.MaximumSize = New System.Drawing.Size(220, 10000)
        Me.Label_XP5.Name = "Label_XP5"
        Me.Label_XP5.Size = New System.Drawing.Size(220, 154)
        Me.Label_XP5.TabIndex = 101
        Me.Label_XP5.Text = resources.GetString("Label_XP5.Text")
        '
        'Label_XPBack5
        '
        Me.Label_XPBack5.AutoSize = True
        Me.Label_XPBack5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack5.Location = New System.Drawing.Point(3475, 215)
        Me.Label_XPBack5.Name = "Label_XPBack5"
        Me.Label_XPBack5.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack5.TabIndex = 103
        Me.Label_XPBack5.Text = "Retour"
        '
        'Label_XPNext6
        '
        Me.Label_XPNext6.AutoSize = True
        Me.Label_XPNext6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPNext6.Location = New System.Drawing.Point(3665, 215)
        Me.Label_XPNext6.Name = "Label_XPNext6"
        Me.Label_XPNext6.Size = New System.Drawing.Size(59, 25)
        Me.Label_XPNext6.TabIndex = 106
        Me.Label_XPNext6.Text = "Suite"
        '
        'Label_XP6
        '
        Me.Label_XP6.AutoSize = True
        Me.Label_XP6.BackColor = System.Drawing.Color.White
        Me.Label_XP6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP6.Location = New System.Drawing.Point(3559, 0)
        Me.Label_XP6.MaximumSize = New System.Drawing.Size(220, 10000)
        Me.Label_XP6.Name = "Label_XP6"
        Me.Label_XP6.Size = New System.Drawing.Size(220, 154)
        Me.Label_XP6.TabIndex = 107
        Me.Label_XP6.Text = resources.GetString("Label_XP6.Text")
        '
        'Label_XPBack6
        '
        Me.Label_XPBack6.AutoSize = True
        Me.Label_XPBack6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPBack6.Location = New System.Drawing.Point(4124, 215)
        Me.Label_XPBack6.Name = "Label_XPBack6"
        Me.Label_XPBack6.Size = New System.Drawing.Size(77, 25)
        Me.Label_XPBack6.TabIndex = 109
        Me.Label_XPBack6.Text = "Retour"
        '
        'Label_XP7
        '
        Me.Label_XP7.AutoSize = True
        Me.Label_XP7.BackColor = System.Drawing.Color.White
        Me.Label_XP7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP7.Location = New System.Drawing.Point(4119, 9)
        Me.Label_XP7.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XP7.Name = "Label_XP7"
        Me.Label_XP7.Size = New System.Drawing.Size(236, 97)
        Me.Label_XP7.TabIndex = 111
        Me.Label_XP7.Text = "(Amplification du microphone - suite)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliquez sur 'Ampli mic' ou 'Amplifica" &
    "tion' et ensuite sur 'Fermer' pour activer l'amplification du microphone."
        '
        'Label_XPGoStart
        '
        Me.Label_XPGoStart.AutoSize = True
        Me.Label_XPGoStart.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XPGoStart.Location = New System.Drawing.Point(4209, 215)
        Me.Label_XPGoStart.Name = "Label_XPGoStart"
        Me.Label_XPGoStart.Size = New System.Drawing.Size(146, 25)
        Me.Label_XPGoStart.TabIndex = 113
        Me.Label_XPGoStart.Text = "Recommencer"
        '
        'Panel_XPHelp1
        '
        Me.Panel_XPHelp1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_XPHelp1.Controls.Add(Me.Label_info3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP1)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP1)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPGoStart)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPGoStart)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP7)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP7)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack6)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack6)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP6)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext6)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext6)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP6)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack5)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack5)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP5)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext5)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext5)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP5)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack4)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack4)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext4)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext4)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP4)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP4)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext3)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack3)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP3)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPBack1)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext2)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XP2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPBack1)
        Me.Panel_XPHelp1.Controls.Add(Me.Label_XPNext1)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XP2)
        Me.Panel_XPHelp1.Controls.Add(Me.Button_XPNext1)
        Me.Panel_XPHelp1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_XPHelp1.Name = "Panel_XPHelp1"
        Me.Panel_XPHelp1.Size = New System.Drawing.Size(4459, 279)
        Me.Panel_XPHelp1.TabIndex = 1
        Me.Panel_XPHelp1.Visible = False
        '
        'Label_info3
        '
        Me.Label_info3.AutoSize = True
        Me.Label_info3.Location = New System.Drawing.Point(34, 236)
        Me.Label_info3.Name = "Label_info3"
        Me.Label_info3.Size = New System.Drawing.Size(365, 13)
        Me.Label_info3.TabIndex = 119
        Me.Label_info3.Text = "Ces images sont des exemples. Les outils de votre système seront différents."
        '
        'Label_XP1
        '
        Me.Label_XP1.AutoSize = True
        Me.Label_XP1.BackColor = System.Drawing.Color.White
        Me.Label_XP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XP1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XP1.Location = New System.Drawing.Point(404, 36)
        Me.Label_XP1.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XP1.Name = "Label_XP1"
        Me.Label_XP1.Size = New System.Drawing.Size(186, 40)
        Me.Label_XP1.TabIndex = 117
        Me.Label_XP1.Text = "Voici les contrôles du volume de lecture Windows XP ®."
        '
        'Button_XP1
        '
        Me.Button_XP1.BackgroundImage = CType(resources.GetObject("Button_XP1.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP1.FlatAppearance.BorderSize = 0
        Me.Button_XP1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP1.Location = New System.Drawing.Point(4, 4)
        Me.Button_XP1.Name = "Button_XP1"
        Me.Button_XP1.Size = New System.Drawing.Size(370, 200)
        Me.Button_XP1.TabIndex = 114
        Me.Button_XP1.UseVisualStyleBackColor = True
        '
        'Button_XPGoStart
        '
        Me.Button_XPGoStart.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPGoStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPGoStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPGoStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPGoStart.Image = My.Resources.Resources.Left
        Me.Button_XPGoStart.Location = New System.Drawing.Point(4365, 213)
        Me.Button_XPGoStart.Name = "Button_XPGoStart"
        Me.Button_XPGoStart.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPGoStart.TabIndex = 112
        Me.Button_XPGoStart.UseVisualStyleBackColor = False
        '
        'Button_XP7
        '
        Me.Button_XP7.BackgroundImage = CType(resources.GetObject("Button_XP7.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP7.FlatAppearance.BorderSize = 0
        Me.Button_XP7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP7.Location = New System.Drawing.Point(3813, 14)
        Me.Button_XP7.Name = "Button_XP7"
        Me.Button_XP7.Size = New System.Drawing.Size(258, 250)
        Me.Button_XP7.TabIndex = 110
        Me.Button_XP7.UseVisualStyleBackColor = True
        '
        'Button_XPBack6
        '
        Me.Button_XPBack6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack6.Image = My.Resources.Resources.Left
        Me.Button_XPBack6.Location = New System.Drawing.Point(4074, 213)
        Me.Button_XPBack6.Name = "Button_XPBack6"
        Me.Button_XPBack6.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack6.TabIndex = 108
        Me.Button_XPBack6.UseVisualStyleBackColor = False
        '
        'Button_XPNext6
        '
        Me.Button_XPNext6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext6.Image = My.Resources.Resources.Right
        Me.Button_XPNext6.Location = New System.Drawing.Point(3730, 213)
        Me.Button_XPNext6.Name = "Button_XPNext6"
        Me.Button_XPNext6.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext6.TabIndex = 105
        Me.Button_XPNext6.UseVisualStyleBackColor = False
        '
        'Button_XP6
        '
        Me.Button_XP6.BackgroundImage = CType(resources.GetObject("Button_XP6.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP6.FlatAppearance.BorderSize = 0
        Me.Button_XP6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP6.Location = New System.Drawing.Point(3181, 9)
        Me.Button_XP6.Name = "Button_XP6"
        Me.Button_XP6.Size = New System.Drawing.Size(370, 184)
        Me.Button_XP6.TabIndex = 104
        Me.Button_XP6.UseVisualStyleBackColor = True
        '
        'Button_XPBack5
        '
        Me.Button_XPBack5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack5.Image = My.Resources.Resources.Left
        Me.Button_XPBack5.Location = New System.Drawing.Point(3425, 213)
        Me.Button_XPBack5.Name = "Button_XPBack5"
        Me.Button_XPBack5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack5.TabIndex = 102
        Me.Button_XPBack5.UseVisualStyleBackColor = False
        '
        'Button_XPNext5
        '
        Me.Button_XPNext5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext5.Image = My.Resources.Resources.Right
        Me.Button_XPNext5.Location = New System.Drawing.Point(3095, 213)
        Me.Button_XPNext5.Name = "Button_XPNext5"
        Me.Button_XPNext5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext5.TabIndex = 99
        Me.Button_XPNext5.UseVisualStyleBackColor = False
        '
        'Button_XP5
        '
        Me.Button_XP5.BackgroundImage = CType(resources.GetObject("Button_XP5.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP5.FlatAppearance.BorderSize = 0
        Me.Button_XP5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP5.Location = New System.Drawing.Point(2544, 9)
        Me.Button_XP5.Name = "Button_XP5"
        Me.Button_XP5.Size = New System.Drawing.Size(370, 183)
        Me.Button_XP5.TabIndex = 98
        Me.Button_XP5.UseVisualStyleBackColor = True
        '
        'Button_XPBack4
        '
        Me.Button_XPBack4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack4.Image = My.Resources.Resources.Left
        Me.Button_XPBack4.Location = New System.Drawing.Point(2820, 213)
        Me.Button_XPBack4.Name = "Button_XPBack4"
        Me.Button_XPBack4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack4.TabIndex = 96
        Me.Button_XPBack4.UseVisualStyleBackColor = False
        '
        'Button_XPNext4
        '
        Me.Button_XPNext4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext4.Image = My.Resources.Resources.Right
        Me.Button_XPNext4.Location = New System.Drawing.Point(2460, 213)
        Me.Button_XPNext4.Name = "Button_XPNext4"
        Me.Button_XPNext4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext4.TabIndex = 94
        Me.Button_XPNext4.UseVisualStyleBackColor = False
        '
        'Button_XP4
        '
        Me.Button_XP4.BackgroundImage = CType(resources.GetObject("Button_XP4.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP4.FlatAppearance.BorderSize = 0
        Me.Button_XP4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP4.Location = New System.Drawing.Point(1907, 0)
        Me.Button_XP4.Name = "Button_XP4"
        Me.Button_XP4.Size = New System.Drawing.Size(218, 279)
        Me.Button_XP4.TabIndex = 92
        Me.Button_XP4.UseVisualStyleBackColor = True
        '
        'Button_XPBack3
        '
        Me.Button_XPBack3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack3.Image = My.Resources.Resources.Left
        Me.Button_XPBack3.Location = New System.Drawing.Point(2184, 213)
        Me.Button_XPBack3.Name = "Button_XPBack3"
        Me.Button_XPBack3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack3.TabIndex = 89
        Me.Button_XPBack3.UseVisualStyleBackColor = False
        '
        'Button_XPNext3
        '
        Me.Button_XPNext3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext3.Image = My.Resources.Resources.Right
        Me.Button_XPNext3.Location = New System.Drawing.Point(1826, 213)
        Me.Button_XPNext3.Name = "Button_XPNext3"
        Me.Button_XPNext3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext3.TabIndex = 88
        Me.Button_XPNext3.UseVisualStyleBackColor = False
        '
        'Button_XPBack2
        '
        Me.Button_XPBack2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack2.Image = My.Resources.Resources.Left
        Me.Button_XPBack2.Location = New System.Drawing.Point(1520, 213)
        Me.Button_XPBack2.Name = "Button_XPBack2"
        Me.Button_XPBack2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack2.TabIndex = 85
        Me.Button_XPBack2.UseVisualStyleBackColor = False
        '
        'Button_XP3
        '
        Me.Button_XP3.BackgroundImage = CType(resources.GetObject("Button_XP3.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP3.FlatAppearance.BorderSize = 0
        Me.Button_XP3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP3.Location = New System.Drawing.Point(1275, 0)
        Me.Button_XP3.Name = "Button_XP3"
        Me.Button_XP3.Size = New System.Drawing.Size(215, 279)
        Me.Button_XP3.TabIndex = 84
        Me.Button_XP3.UseVisualStyleBackColor = True
        '
        'Button_XPNext2
        '
        Me.Button_XPNext2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext2.Image = My.Resources.Resources.Right
        Me.Button_XPNext2.Location = New System.Drawing.Point(1190, 213)
        Me.Button_XPNext2.Name = "Button_XPNext2"
        Me.Button_XPNext2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext2.TabIndex = 64
        Me.Button_XPNext2.UseVisualStyleBackColor = False
        '
        'Button_XPBack1
        '
        Me.Button_XPBack1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPBack1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPBack1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPBack1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPBack1.Image = My.Resources.Resources.Left
        Me.Button_XPBack1.Location = New System.Drawing.Point(885, 213)
        Me.Button_XPBack1.Name = "Button_XPBack1"
        Me.Button_XPBack1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPBack1.TabIndex = 62
        Me.Button_XPBack1.UseVisualStyleBackColor = False
        '
        'Button_XP2
        '
        Me.Button_XP2.BackgroundImage = CType(resources.GetObject("Button_XP2.BackgroundImage"), System.Drawing.Image)
        Me.Button_XP2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XP2.FlatAppearance.BorderSize = 0
        Me.Button_XP2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XP2.Location = New System.Drawing.Point(639, 4)
        Me.Button_XP2.Name = "Button_XP2"
        Me.Button_XP2.Size = New System.Drawing.Size(370, 200)
        Me.Button_XP2.TabIndex = 14
        Me.Button_XP2.UseVisualStyleBackColor = True
        '
        'Button_XPNext1
        '
        Me.Button_XPNext1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XPNext1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XPNext1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XPNext1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XPNext1.Image = My.Resources.Resources.Right
        Me.Button_XPNext1.Location = New System.Drawing.Point(555, 213)
        Me.Button_XPNext1.Name = "Button_XPNext1"
        Me.Button_XPNext1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XPNext1.TabIndex = 13
        Me.Button_XPNext1.UseVisualStyleBackColor = False
        '
        'Panel_XPHelp2
        '
        Me.Panel_XPHelp2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_XPHelp2.Controls.Add(Me.Label_info)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR1)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRGoStart)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR1)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRGoStart)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR7)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR7)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack6)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack6)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR6)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext6)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext6)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR6)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack5)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack5)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR5)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext5)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext5)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR5)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack4)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack4)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext4)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext4)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR4)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR4)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext3)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack3)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR3)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRBack1)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext2)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XR2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRBack1)
        Me.Panel_XPHelp2.Controls.Add(Me.Label_XRNext1)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XR2)
        Me.Panel_XPHelp2.Controls.Add(Me.Button_XRNext1)
        Me.Panel_XPHelp2.Location = New System.Drawing.Point(0, 0)
        Me.Panel_XPHelp2.Name = "Panel_XPHelp2"
        Me.Panel_XPHelp2.Size = New System.Drawing.Size(4459, 279)
        Me.Panel_XPHelp2.TabIndex = 115
        Me.Panel_XPHelp2.Visible = False
        '
        'Label_info
        '
        Me.Label_info.AutoSize = True
        Me.Label_info.Location = New System.Drawing.Point(34, 236)
        Me.Label_info.Name = "Label_info"
        Me.Label_info.Size = New System.Drawing.Size(365, 13)
        Me.Label_info.TabIndex = 118
        Me.Label_info.Text = "Ces images sont des exemples. Les outils de votre système seront différents."
        '
        'Label_XR1
        '
        Me.Label_XR1.AutoSize = True
        Me.Label_XR1.BackColor = System.Drawing.Color.White
        Me.Label_XR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR1.Location = New System.Drawing.Point(364, 36)
        Me.Label_XR1.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XR1.Name = "Label_XR1"
        Me.Label_XR1.Size = New System.Drawing.Size(186, 59)
        Me.Label_XR1.TabIndex = 116
        Me.Label_XR1.Text = "Voici les contrôles du volume d'enregistrement Windows XP ®."
        '
        'Label_XRGoStart
        '
        Me.Label_XRGoStart.AutoSize = True
        Me.Label_XRGoStart.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRGoStart.Location = New System.Drawing.Point(4209, 215)
        Me.Label_XRGoStart.Name = "Label_XRGoStart"
        Me.Label_XRGoStart.Size = New System.Drawing.Size(146, 25)
        Me.Label_XRGoStart.TabIndex = 113
        Me.Label_XRGoStart.Text = "Recommencer"
        '
        'Button_XR1
        '
        Me.Button_XR1.BackgroundImage = CType(resources.GetObject("Button_XR1.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR1.FlatAppearance.BorderSize = 0
        Me.Button_XR1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR1.Location = New System.Drawing.Point(5, 4)
        Me.Button_XR1.Name = "Button_XR1"
        Me.Button_XR1.Size = New System.Drawing.Size(282, 219)
        Me.Button_XR1.TabIndex = 115
        Me.Button_XR1.UseVisualStyleBackColor = True
        '
        'Button_XRGoStart
        '
        Me.Button_XRGoStart.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRGoStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRGoStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRGoStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRGoStart.Image = My.Resources.Resources.Left
        Me.Button_XRGoStart.Location = New System.Drawing.Point(4365, 213)
        Me.Button_XRGoStart.Name = "Button_XRGoStart"
        Me.Button_XRGoStart.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRGoStart.TabIndex = 112
        Me.Button_XRGoStart.UseVisualStyleBackColor = False
        '
        'Label_XR7
        '
        Me.Label_XR7.AutoSize = True
        Me.Label_XR7.BackColor = System.Drawing.Color.White
        Me.Label_XR7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR7.Location = New System.Drawing.Point(4124, 29)
        Me.Label_XR7.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XR7.Name = "Label_XR7"
        Me.Label_XR7.Size = New System.Drawing.Size(236, 97)
        Me.Label_XR7.TabIndex = 111
        Me.Label_XR7.Text = "(Amplification du microphone - suite)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliquez sur 'Ampli mic' ou 'Amplifica" &
    "tion' et ensuite sur 'Fermer' pour activer l'amplification du microphone."
        '
        'Button_XR7
        '
        Me.Button_XR7.BackgroundImage = CType(resources.GetObject("Button_XR7.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR7.FlatAppearance.BorderSize = 0
        Me.Button_XR7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR7.Location = New System.Drawing.Point(3813, 14)
        Me.Button_XR7.Name = "Button_XR7"
        Me.Button_XR7.Size = New System.Drawing.Size(258, 250)
        Me.Button_XR7.TabIndex = 110
        Me.Button_XR7.UseVisualStyleBackColor = True
        '
        'Label_XRBack6
        '
        Me.Label_XRBack6.AutoSize = True
        Me.Label_XRBack6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack6.Location = New System.Drawing.Point(4124, 215)
        Me.Label_XRBack6.Name = "Label_XRBack6"
        Me.Label_XRBack6.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack6.TabIndex = 109
        Me.Label_XRBack6.Text = "Retour"
        '
        'Button_XRBack6
        '
        Me.Button_XRBack6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack6.Image = My.Resources.Resources.Left
        Me.Button_XRBack6.Location = New System.Drawing.Point(4074, 213)
        Me.Button_XRBack6.Name = "Button_XRBack6"
        Me.Button_XRBack6.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack6.TabIndex = 108
        Me.Button_XRBack6.UseVisualStyleBackColor = False
        '
        'Label_XR6
        '
        Me.Label_XR6.AutoSize = True
        Me.Label_XR6.BackColor = System.Drawing.Color.White
        Me.Label_XR6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR6.Location = New System.Drawing.Point(3479, 15)
        Me.Label_XR6.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XR6.Name = "Label_XR6"
        Me.Label_XR6.Size = New System.Drawing.Size(249, 135)
        Me.Label_XR6.TabIndex = 107
        Me.Label_XR6.Text = resources.GetString("Label_XR6.Text")
        '
        'Label_XRNext6
        '
        Me.Label_XRNext6.AutoSize = True
        Me.Label_XRNext6.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext6.Location = New System.Drawing.Point(3665, 215)
        Me.Label_XRNext6.Name = "Label_XRNext6"
        Me.Label_XRNext6.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext6.TabIndex = 106
        Me.Label_XRNext6.Text = "Suite"
        '
        'Button_XRNext6
        '
        Me.Button_XRNext6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext6.Image = My.Resources.Resources.Right
        Me.Button_XRNext6.Location = New System.Drawing.Point(3730, 213)
        Me.Button_XRNext6.Name = "Button_XRNext6"
        Me.Button_XRNext6.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext6.TabIndex = 105
        Me.Button_XRNext6.UseVisualStyleBackColor = False
        '
        'Button_XR6
        '
        Me.Button_XR6.BackgroundImage = CType(resources.GetObject("Button_XR6.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR6.FlatAppearance.BorderSize = 0
        Me.Button_XR6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR6.Location = New System.Drawing.Point(3179, 9)
        Me.Button_XR6.Name = "Button_XR6"
        Me.Button_XR6.Size = New System.Drawing.Size(258, 200)
        Me.Button_XR6.TabIndex = 104
        Me.Button_XR6.UseVisualStyleBackColor = True
        '
        'Label_XRBack5
        '
        Me.Label_XRBack5.AutoSize = True
        Me.Label_XRBack5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack5.Location = New System.Drawing.Point(3475, 215)
        Me.Label_XRBack5.Name = "Label_XRBack5"
        Me.Label_XRBack5.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack5.TabIndex = 103
        Me.Label_XRBack5.Text = "Retour"
        '
        'Button_XRBack5
        '
        Me.Button_XRBack5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack5.Image = My.Resources.Resources.Left
        Me.Button_XRBack5.Location = New System.Drawing.Point(3425, 213)
        Me.Button_XRBack5.Name = "Button_XRBack5"
        Me.Button_XRBack5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack5.TabIndex = 102
        Me.Button_XRBack5.UseVisualStyleBackColor = False
        '
        'Label_XR5
        '
        Me.Label_XR5.AutoSize = True
        Me.Label_XR5.BackColor = System.Drawing.Color.White
        Me.Label_XR5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR5.Location = New System.Drawing.Point(2836, 28)
        Me.Label_XR5.MaximumSize = New System.Drawing.Size(300, 10000)
        Me.Label_XR5.Name = "Label_XR5"
        Me.Label_XR5.Size = New System.Drawing.Size(299, 135)
        Me.Label_XR5.TabIndex = 101
        Me.Label_XR5.Text = resources.GetString("Label_XR5.Text")
        '
        'Label_XRNext5
        '
        Me.Label_XRNext5.AutoSize = True
        Me.Label_XRNext5.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext5.Location = New System.Drawing.Point(3020, 215)
        Me.Label_XRNext5.Name = "Label_XRNext5"
        Me.Label_XRNext5.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext5.TabIndex = 100
        Me.Label_XRNext5.Text = "Suite"
        '
        'Button_XRNext5
        '
        Me.Button_XRNext5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext5.Image = My.Resources.Resources.Right
        Me.Button_XRNext5.Location = New System.Drawing.Point(3095, 213)
        Me.Button_XRNext5.Name = "Button_XRNext5"
        Me.Button_XRNext5.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext5.TabIndex = 99
        Me.Button_XRNext5.UseVisualStyleBackColor = False
        '
        'Button_XR5
        '
        Me.Button_XR5.BackgroundImage = CType(resources.GetObject("Button_XR5.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR5.FlatAppearance.BorderSize = 0
        Me.Button_XR5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR5.Location = New System.Drawing.Point(2546, 9)
        Me.Button_XR5.Name = "Button_XR5"
        Me.Button_XR5.Size = New System.Drawing.Size(258, 200)
        Me.Button_XR5.TabIndex = 98
        Me.Button_XR5.UseVisualStyleBackColor = True
        '
        'Label_XRBack4
        '
        Me.Label_XRBack4.AutoSize = True
        Me.Label_XRBack4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack4.Location = New System.Drawing.Point(2730, 215)
        Me.Label_XRBack4.Name = "Label_XRBack4"
        Me.Label_XRBack4.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack4.TabIndex = 97
        Me.Label_XRBack4.Text = "Retour"
        '
        'Button_XRBack4
        '
        Me.Button_XRBack4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack4.Image = My.Resources.Resources.Left
        Me.Button_XRBack4.Location = New System.Drawing.Point(2820, 213)
        Me.Button_XRBack4.Name = "Button_XRBack4"
        Me.Button_XRBack4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack4.TabIndex = 96
        Me.Button_XRBack4.UseVisualStyleBackColor = False
        '
        'Label_XRNext4
        '
        Me.Label_XRNext4.AutoSize = True
        Me.Label_XRNext4.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext4.Location = New System.Drawing.Point(2385, 215)
        Me.Label_XRNext4.Name = "Label_XRNext4"
        Me.Label_XRNext4.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext4.TabIndex = 95
        Me.Label_XRNext4.Text = "Suite"
        '
        'Button_XRNext4
        '
        Me.Button_XRNext4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext4.Image = My.Resources.Resources.Right
        Me.Button_XRNext4.Location = New System.Drawing.Point(2460, 213)
        Me.Button_XRNext4.Name = "Button_XRNext4"
        Me.Button_XRNext4.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext4.TabIndex = 94
        Me.Button_XRNext4.UseVisualStyleBackColor = False
        '
        'Label_XR4
        '
        Me.Label_XR4.AutoSize = True
        Me.Label_XR4.BackColor = System.Drawing.Color.White
        Me.Label_XR4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR4.Location = New System.Drawing.Point(2215, 36)
        Me.Label_XR4.MaximumSize = New System.Drawing.Size(250, 10000)
        Me.Label_XR4.Name = "Label_XR4"
        Me.Label_XR4.Size = New System.Drawing.Size(243, 135)
        Me.Label_XR4.TabIndex = 93
        Me.Label_XR4.Text = resources.GetString("Label_XR4.Text")
        '
        'Button_XR4
        '
        Me.Button_XR4.BackgroundImage = CType(resources.GetObject("Button_XR4.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR4.FlatAppearance.BorderSize = 0
        Me.Button_XR4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR4.Location = New System.Drawing.Point(1907, 0)
        Me.Button_XR4.Name = "Button_XR4"
        Me.Button_XR4.Size = New System.Drawing.Size(218, 279)
        Me.Button_XR4.TabIndex = 92
        Me.Button_XR4.UseVisualStyleBackColor = True
        '
        'Label_XRBack3
        '
        Me.Label_XRBack3.AutoSize = True
        Me.Label_XRBack3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack3.Location = New System.Drawing.Point(2236, 215)
        Me.Label_XRBack3.Name = "Label_XRBack3"
        Me.Label_XRBack3.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack3.TabIndex = 91
        Me.Label_XRBack3.Text = "Retour"
        '
        'Label_XRNext3
        '
        Me.Label_XRNext3.AutoSize = True
        Me.Label_XRNext3.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext3.Location = New System.Drawing.Point(1750, 215)
        Me.Label_XRNext3.Name = "Label_XRNext3"
        Me.Label_XRNext3.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext3.TabIndex = 90
        Me.Label_XRNext3.Text = "Suite"
        '
        'Button_XRBack3
        '
        Me.Button_XRBack3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack3.Image = My.Resources.Resources.Left
        Me.Button_XRBack3.Location = New System.Drawing.Point(2184, 213)
        Me.Button_XRBack3.Name = "Button_XRBack3"
        Me.Button_XRBack3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack3.TabIndex = 89
        Me.Button_XRBack3.UseVisualStyleBackColor = False
        '
        'Button_XRNext3
        '
        Me.Button_XRNext3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext3.Image = My.Resources.Resources.Right
        Me.Button_XRNext3.Location = New System.Drawing.Point(1826, 213)
        Me.Button_XRNext3.Name = "Button_XRNext3"
        Me.Button_XRNext3.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext3.TabIndex = 88
        Me.Button_XRNext3.UseVisualStyleBackColor = False
        '
        'Label_XR3
        '
        Me.Label_XR3.AutoSize = True
        Me.Label_XR3.BackColor = System.Drawing.Color.White
        Me.Label_XR3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR3.Location = New System.Drawing.Point(1554, 9)
        Me.Label_XR3.MaximumSize = New System.Drawing.Size(280, 10000)
        Me.Label_XR3.Name = "Label_XR3"
        Me.Label_XR3.Size = New System.Drawing.Size(280, 173)
        Me.Label_XR3.TabIndex = 87
        Me.Label_XR3.Text = resources.GetString("Label_XR3.Text")
        '
        'Label_XRBack2
        '
        Me.Label_XRBack2.AutoSize = True
        Me.Label_XRBack2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack2.Location = New System.Drawing.Point(1584, 213)
        Me.Label_XRBack2.Name = "Label_XRBack2"
        Me.Label_XRBack2.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack2.TabIndex = 86
        Me.Label_XRBack2.Text = "Retour"
        '
        'Button_XRBack2
        '
        Me.Button_XRBack2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack2.Image = My.Resources.Resources.Left
        Me.Button_XRBack2.Location = New System.Drawing.Point(1520, 213)
        Me.Button_XRBack2.Name = "Button_XRBack2"
        Me.Button_XRBack2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack2.TabIndex = 85
        Me.Button_XRBack2.UseVisualStyleBackColor = False
        '
        'Button_XR3
        '
        Me.Button_XR3.BackgroundImage = CType(resources.GetObject("Button_XR3.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR3.FlatAppearance.BorderSize = 0
        Me.Button_XR3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR3.Location = New System.Drawing.Point(1275, 0)
        Me.Button_XR3.Name = "Button_XR3"
        Me.Button_XR3.Size = New System.Drawing.Size(218, 279)
        Me.Button_XR3.TabIndex = 84
        Me.Button_XR3.UseVisualStyleBackColor = True
        '
        'Label_XRBack1
        '
        Me.Label_XRBack1.AutoSize = True
        Me.Label_XRBack1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRBack1.Location = New System.Drawing.Point(793, 215)
        Me.Label_XRBack1.Name = "Label_XRBack1"
        Me.Label_XRBack1.Size = New System.Drawing.Size(77, 25)
        Me.Label_XRBack1.TabIndex = 83
        Me.Label_XRBack1.Text = "Retour"
        '
        'Label_XRNext2
        '
        Me.Label_XRNext2.AutoSize = True
        Me.Label_XRNext2.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext2.Location = New System.Drawing.Point(1115, 215)
        Me.Label_XRNext2.Name = "Label_XRNext2"
        Me.Label_XRNext2.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext2.TabIndex = 65
        Me.Label_XRNext2.Text = "Suite"
        '
        'Button_XRNext2
        '
        Me.Button_XRNext2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext2.Image = My.Resources.Resources.Right
        Me.Button_XRNext2.Location = New System.Drawing.Point(1190, 213)
        Me.Button_XRNext2.Name = "Button_XRNext2"
        Me.Button_XRNext2.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext2.TabIndex = 64
        Me.Button_XRNext2.UseVisualStyleBackColor = False
        '
        'Label_XR2
        '
        Me.Label_XR2.AutoSize = True
        Me.Label_XR2.BackColor = System.Drawing.Color.White
        Me.Label_XR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_XR2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XR2.Location = New System.Drawing.Point(969, 36)
        Me.Label_XR2.MaximumSize = New System.Drawing.Size(189, 10000)
        Me.Label_XR2.Name = "Label_XR2"
        Me.Label_XR2.Size = New System.Drawing.Size(166, 97)
        Me.Label_XR2.TabIndex = 63
        Me.Label_XR2.Text = "Si vous ne voyez pas le contrôle de volume 'Microphone', cliquez sur 'Propriétés'" &
    " dans le menu 'Options'."
        '
        'Button_XRBack1
        '
        Me.Button_XRBack1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRBack1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRBack1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRBack1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRBack1.Image = My.Resources.Resources.Left
        Me.Button_XRBack1.Location = New System.Drawing.Point(885, 213)
        Me.Button_XRBack1.Name = "Button_XRBack1"
        Me.Button_XRBack1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRBack1.TabIndex = 62
        Me.Button_XRBack1.UseVisualStyleBackColor = False
        '
        'Label_XRNext1
        '
        Me.Label_XRNext1.AutoSize = True
        Me.Label_XRNext1.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_XRNext1.Location = New System.Drawing.Point(480, 215)
        Me.Label_XRNext1.Name = "Label_XRNext1"
        Me.Label_XRNext1.Size = New System.Drawing.Size(59, 25)
        Me.Label_XRNext1.TabIndex = 16
        Me.Label_XRNext1.Text = "Suite"
        '
        'Button_XR2
        '
        Me.Button_XR2.BackgroundImage = CType(resources.GetObject("Button_XR2.BackgroundImage"), System.Drawing.Image)
        Me.Button_XR2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XR2.FlatAppearance.BorderSize = 0
        Me.Button_XR2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XR2.Location = New System.Drawing.Point(636, 4)
        Me.Button_XR2.Name = "Button_XR2"
        Me.Button_XR2.Size = New System.Drawing.Size(258, 200)
        Me.Button_XR2.TabIndex = 14
        Me.Button_XR2.UseVisualStyleBackColor = True
        '
        'Button_XRNext1
        '
        Me.Button_XRNext1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button_XRNext1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_XRNext1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_XRNext1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_XRNext1.Image = My.Resources.Resources.Right
        Me.Button_XRNext1.Location = New System.Drawing.Point(555, 213)
        Me.Button_XRNext1.Name = "Button_XRNext1"
        Me.Button_XRNext1.Size = New System.Drawing.Size(40, 35)
        Me.Button_XRNext1.TabIndex = 13
        Me.Button_XRNext1.UseVisualStyleBackColor = False
        '
        'ListBox_FR
        '
        Me.ListBox_FR.FormattingEnabled = True
        Me.ListBox_FR.Items.AddRange(New Object() {"FRANÇAIS", resources.GetString("ListBox_FR.Items"), resources.GetString("ListBox_FR.Items1"), "(Dans certains cas, les cases 'Muet' ne fonctionnent pas. C'est normal.)", resources.GetString("ListBox_FR.Items2"), "Ligne sélectionnée :", "Erreur : aucune carte son disponible.", "Aucune ligne de destination n'a été trouvée. Vérifiez que votre carte son est cor" &
        "rectement installée et activée et que votre MICROPHONE EST BRANCHÉ.", "Sélectionner une ligne.", "Sélectionner", "Aucune ligne de source n'a été trouvée.Vérifier que votre carte son est correcteme" &
        "nt installée et activée.", "ligne :", "contrôle primaire" & Global.Microsoft.VisualBasic.ChrW(160) & ":", "contrôle secondaire :", "Tester contrôle du volume wave.", resources.GetString("ListBox_FR.Items3"), "Servez-vous du contrôle de volume et de la case 'Muet' ci-dessous. (Ces contrôles doi" &
        "vent activer ceux de Windows ® en face.) Ensuite cliquez sur le bouton rouge 'Su" &
        "ite' ci-dessous.", "Est-ce que le contrôle du volume et la case 'Muet' ci-dessous activent les contrôle" &
        "s Windows ® à droite" & Global.Microsoft.VisualBasic.ChrW(160) & "?", "Est-ce que les contrôles du volume et les cases 'Muet' ci-dessous activent les c" &
        "ontrôles Windows ® à droite" & Global.Microsoft.VisualBasic.ChrW(160) & "?", "Médiacours affichera le contrôle de volume Windows ®.", "(Contrôle primaire)", "Est-ce que le contrôle de volume sélectionné active le contrôle des niveaux Windo" &
        "ws ® (en dessous à droite)" & Global.Microsoft.VisualBasic.ChrW(160) & "? Ce n'est pas grave si la case 'Muet' n'active pas l" &
        "a case 'Muet' Windows ®.", "Est-ce que le contrôle de volume sélectionné active le contrôle des niveaux Windo" &
        "ws ® (en dessous à droite)" & Global.Microsoft.VisualBasic.ChrW(160) & "?", "Voici la fenêtre qui permet de configurer Ultra VNC. Cliquez sur l'onglet 'Securi" &
        "ty'.", "Médiacours affichera les réglages du son Windows ® ainsi qu'une fenêtre d'aide pour g" &
        "uider l'utilisateur.", "Volume casque", "Volume microphone", resources.GetString("ListBox_FR.Items4"), "La configuration du système audio est terminée.", "Veuillez confirmer que vous n'avez pas réussi a régler le niveau du volume d'enregi" &
        "strement à l'aide un contrôle fourni par cette application.", "Etes-vous sur de vouloir fermer cette fenêtre" & Global.Microsoft.VisualBasic.ChrW(160) & "? L'installation n'est pas terminée" &
        ". Il faudra la recommencer. (Vous n'avez pas cliqué sur le bouton 'Suite'.)", "Configuration du système audio", "Suite", "Echec", "Lecture", "Quitter", "Le périphérique de mixage '$' doit toujours être sélectionné en tant que périphér" &
        "ique d’enregistrement par défaut dans la boîte de dialogue Windows ® '£'.", "Muet", "Vous devez sélectionner un périphérique microphone.", resources.GetString("ListBox_FR.Items5"), "Casque", "Certains systèmes exigent que le casque soit branché à l'avant de l'ordinateur.", "Suivez toutes les instructions affichées ci-dessous. Cliquez sur le bouton 'Suite'" &
        " pour afficher l'étape suivante.", "Entrée ligne (aux.)", "Microphone", "Sans explications", "(La disposition exacte des prises varie selon le type d'ordinateur.)", "(Contrôles secondaires)", "Tester contrôle du volume lecture principal.", "Exemples", resources.GetString("ListBox_FR.Items6"), "Cliquez sur le nom d'un périphérique de mixage mono ou stéréo, parfois appelé 'Ce " &
        "que vous entendez'. (Si ces périphériques n'existent pas, cliquez sur le bouton '" &
        "Mixage absent'.)", resources.GetString("ListBox_FR.Items7"), "Le cas échéant, cliquez de nouveau sur Mixage mono ou stéréo (ou sur Microphone), s" &
        "ur Propriétés, et ensuite sur Niveaux pour afficher le contrôle de volume du pér" &
        "iphérique sélectionné.", "Si vous ne voyez pas le contrôle de volume 'Microphone', ou un contrôle du volu" &
        "me mixage ('Mixage stéréo', 'Mixage mono' ou 'Ce que vous entendez'), cliquez su" &
        "r 'Propriétés' dans le menu 'Options'.", resources.GetString("ListBox_FR.Items8"), "Ces images sont des exemples. Les outils de votre système seront probablement diffé" &
        "rents.", resources.GetString("ListBox_FR.Items9"), resources.GetString("ListBox_FR.Items10"), "Le cas échéant, cliquez de nouveau sur 'Niveaux' pour afficher le contrôle de volu" &
        "me du microphone avant de cliquer sur 'Suite'.", resources.GetString("ListBox_FR.Items11"), "Le cas échéant, vous devez cliquer sur 'Activer' après avoir cliqué sur le périphé" &
        "rique que vous voulez utiliser.", "Cliquez sur le périphérique microphone que vous voulez utiliser. (Il peut y en avoir " &
        "plusieurs.)  S'il n'est pas défini en tant que périphérique par défaut, cliquez sur" &
        " le bouton 'Par défaut'.", "Cliquez sur 'Propriétés'.", "Cliquez sur 'Niveaux'.", "Un contrôle de volume s'affichera.", resources.GetString("ListBox_FR.Items12"), "Autre cas : pas de réglage progressif de l'amplification. Cliquez sur 'Personnalisé' d" &
        "ans 'Propriétés' et sélectionnez 'Ampli microphone'.", "Voici les contrôles du volume de lecture Windows XP ®.", "Si vous ne voyez pas le contrôle de volume principal, le contrôle du volume wave" &
        " ou le contrôle du volume microphone, cliquez sur 'Propriétés' dans le menu 'Op" &
        "tions'.", resources.GetString("ListBox_FR.Items13"), resources.GetString("ListBox_FR.Items14"), "Normalement, pour assurer la communication orale entre le professeur et les élèves" &
        ", le son du microphone doit être amplifié. Cliquez sur la rubrique 'Contrôles av" &
        "ancés' pour accéder à cette option.", resources.GetString("ListBox_FR.Items15"), "(Amplification du microphone – suite)#Cliquez sur 'Ampli mic' ou 'Amplification' e" &
        "t ensuite sur 'Fermer' pour activer l'amplification du microphone.", resources.GetString("ListBox_FR.Items16"), "Si vous ne voyez pas le contrôle de volume 'Microphone', cliquez sur 'Propriétés" &
        "' dans le menu 'Options'.", resources.GetString("ListBox_FR.Items17"), resources.GetString("ListBox_FR.Items18"), resources.GetString("ListBox_FR.Items19"), resources.GetString("ListBox_FR.Items20"), "(Amplification du microphone – suite)#Cliquez sur 'Ampli mic' ou 'Amplification' e" &
        "t ensuite sur 'Fermer' pour activer l'amplification du microphone.", "Carte son : ATI HD#Périphérique : Microphone", "Carte son : SoundMax#Périphérique : Mixage stéréo", resources.GetString("ListBox_FR.Items21"), "Cas particulier : il n'y a pas de contrôle de mixage fourni avec cette carte. Vous" &
        " ne pouvez sélectionner que le microphone.", "Carte son : ATI HD#Périphérique : Mixage stéréo", "Carte son : ESS#Périphérique : Microphone", "Carte son : ESS#Périphérique : Mélangeur", "Carte son : Realtek#Périphérique : Contrôle d'enregistrement", "Carte son : Realtek#Périphérique : Microphone", "Carte son : Realtek#Périphérique : Mixage Stéréo", "Carte son : HD#Périphérique : Microphone", "Carte son : SoundMax#Périphérique : Microphone", "Fermer", "Précédent/Suivant", "Retour", "Enregistrer", "Arrêt enregistrement", "Oui", "Non", "Annuler", "Fin", resources.GetString("ListBox_FR.Items22"), resources.GetString("ListBox_FR.Items23"), resources.GetString("ListBox_FR.Items24"), "Autre cas particulier" & Global.Microsoft.VisualBasic.ChrW(160) & ": l'entrée mixage, dont vous aurez besoin, n'est dispon" &
        "ible que si vous branchez le microphone à l'arrière de l'ordinateur.", "Mixage absent", resources.GetString("ListBox_FR.Items25"), resources.GetString("ListBox_FR.Items26"), resources.GetString("ListBox_FR.Items27"), resources.GetString("ListBox_FR.Items28"), resources.GetString("ListBox_FR.Items29"), "Avant de continuer, vous devez sélectionner ce périphérique : $ en tant que périphé" &
        "rique d’enregistrement par défaut en vous servant de la boîte de dialogue Window" &
        "s ® (en bas à droite).", resources.GetString("ListBox_FR.Items30"), "La configuration a été sauvegardée sous le nom $_Profile.cfg", "Voulez-vous utiliser un fichier de configuration ([nom d'ordinateur]_Profile.cfg" & Global.Microsoft.VisualBasic.ChrW(160) & "ou" &
        " [nom d'ordinateur]_ProfileSSMS.cfg)" & Global.Microsoft.VisualBasic.ChrW(160) & "?", "Fichiers cfg (*.cfg)|*.cfg", "Cliquez sur un fichier CFG …", resources.GetString("ListBox_FR.Items31"), "Périphériques", "Un périphérique microphone doit être sélectionné en tant que périphérique par déf" &
        "aut dans la boîte de dialogue Windows ® $.", "Afficher réglages", resources.GetString("ListBox_FR.Items32"), "Vous devez sélectionner un périphérique de mixage (si un périphérique de mixage est " &
        "disponible).", "Le texte des exemples est en français.", "Aide", "La carte son de cet ordinateur n’est pas identique à celle qui a servi pour cré" &
        "er ce fichier profile. Il faudra installer le système audio sans utiliser le fic" &
        "hier profile.", "Recommencer"})
        Me.ListBox_FR.Location = New System.Drawing.Point(212, 134)
        Me.ListBox_FR.Name = "ListBox_FR"
        Me.ListBox_FR.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_FR.TabIndex = 144
        Me.ListBox_FR.Visible = False
        '
        'ListBox_EN
        '
        Me.ListBox_EN.FormattingEnabled = True
        Me.ListBox_EN.Items.AddRange(New Object() {"ENGLISH", resources.GetString("ListBox_EN.Items"), resources.GetString("ListBox_EN.Items1"), "(In certain cases, the ‘Mute’ switches do not function. This is not a problem.)", resources.GetString("ListBox_EN.Items2"), "Line selected:", "Error: no sound card available.", "No destination line found. Check that your sound card is correctly installed and" &
        " activated and that your MICROPHONE IS PLUGGED IN.", "Select a line", "Select", "No source line has been found. Check that your sound card is correctly installed " &
        "and activated.", "line:", "primary control:", "secondary control:", "Test wave volume control.", "Use the volume controls and the ‘Mute’ tickboxes below. (These controls should a" &
        "ctivate the controls in the Windows ® ‘$’ dialog box opposite.) Then click on th" &
        "e red ‘Next’ button below.", "Use the volume control and the ‘Mute’ tickbox below. (These controls should acti" &
        "vate the Windows ® controls opposite.) Then click on the red ‘Next’ button below" &
        ".", "Do the volume control and the ‘Mute’ tickbox below activate the Windows ® controls" &
        " on the right?", "Do the volume controls and ‘Mute’ tickboxes below activate the Windows ® c" &
        "ontrols on the right?", "Médiacours will display the Windows ® volume control.", "(Primary control)", "Does the selected volume control activate the Windows ® volume control (below " &
        "right)? It doesn't matter if the 'Mute' tickbox does not activate the Windows 'M" &
        "ute' tickbox.", "Does the selected volume control activate the Windows ® volume control (below " &
        "right)?", "Here is the window that enables you to set up Ultra VNC. Click on the 'Security' t" &
        "ab.", "Médiacours will display the Windows ® sound setup together with a help window to gui" &
        "de the user.", "Headphones volume", "Microphone volume", resources.GetString("ListBox_EN.Items3"), "The audio setup is now complete.", "Please confirm that you have not succeded in setting the recording volume using " &
        "a control provided by this application.", "Are you sure you want to close this window? The setup is not complete. You will ha" &
        "ve to start again from the beginning. (You haven't clicked on the 'Next' button." &
        ")", "Audio system setup", "Next", "Failed", "Play", "Quit", "The mix device '$' must be left selected as the default recording device in the W" &
        "indows ® '£' dialog box.", "Mute", "You must select a microphone device.", resources.GetString("ListBox_EN.Items4"), "Headphones", "Some systems require the headphones to be plugged into the front of the computer.", "Follow the instructions displayed below. Click on the 'Next' button to display the" &
        " next step.", "Line in (aux.)", "Microphone", "Skip Explanations", "(The exact appearance of the sockets varies according to the type of computer.)", "(Secondary controls)", "Test main playback volume control.", "Examples", resources.GetString("ListBox_EN.Items5"), "Click on a Mono or Stereo Mix device, sometimes called 'What you can hear'. (If th" &
        "ese devices don't exist, click on the 'No mix available' button.)", resources.GetString("ListBox_EN.Items6"), "If necessary, click on mono or stereo mix (or on microphone) again, on propertie" &
        "s and then on Levels to display the volume control of the selected device.", "If you can't see a 'Microphone' control or a Mixer control ('Stereo mix', 'Mono" &
        " mix' or 'What you can hear'), click on 'Properties' in the 'Options' menu.", resources.GetString("ListBox_EN.Items7"), "These pictures are examples. The graphics and texts on your system may be differe" &
        "nt.", "The default playback device should be 'Speakers'. (USB Speakers if you are using a U" &
        "SB headset.) Check that this is the case then click on the 'Recording' tab to dis" &
        "play the recording devices.", resources.GetString("ListBox_EN.Items8"), "If necessary, click on 'Levels' again to display the microphone device volume con" &
        "trol before you click on 'Next'.", "To ensure that all recording devices are displayed, right click on the panel and che" &
        "ck the tickboxex 'Show disabled devices' and 'Show disconnected devices'.", "If necessary, you must click on 'Enable' after clicking on the device you want " &
        "to use.", "Click on the microphone device you want to use. (There may be more than one.) If it" &
        " is not set as the default device, you must click on the 'Set default' button.", "Click on 'Properties'.", "Click on 'Levels'.", "A volume control will be displayed.", resources.GetString("ListBox_EN.Items9"), "Another type of system: no progressive amplification level. Click on 'Custom' and t" &
        "hen on 'Boost' to activate the amplification.", "Here are the Windows XP ® playback volume controls.", "If you can't see the main volume control or the wave volume control, click on '" &
        "Properties' in the 'Options' menu.", resources.GetString("ListBox_EN.Items10"), "Special case: 'Playback' is not enabled or only the front/rear panel device is dis" &
        "played. Click on the name of the device you need in the 'Mixer device' rectangle" &
        ". Then, click on 'OK'.", "To ensure good oral communication between teacher and students, it is usually ne" &
        "cessary to amplify the microphone input. Click on the 'Advanced' button to acces" &
        "s this option.", resources.GetString("ListBox_EN.Items11"), "(Microphone amplification – Continued)#Click on 'Mic Boost' or 'Amplify' and then " &
        "on 'Close' to activate the microphone amplification.", "Here are the Windows XP ® recording volume controls. You must click on 'Select' in" &
        " the 'Microphone' column to select the microphone as recording device.", "If you can't see a 'Microphone' control, click on 'Properties' in the 'Options' m" &
        "enu.", resources.GetString("ListBox_EN.Items12"), "Special case: 'Recording' is not enabled or only the front/rear panel device is displa" &
        "yed. Click on the name of the device you need in the 'Mixer device' rectangle. Th" &
        "en click on 'OK'.", resources.GetString("ListBox_EN.Items13"), resources.GetString("ListBox_EN.Items14"), "(Microphone amplification – continued)##Click on 'Mic Boost' or 'Amplify' and then" &
        " on 'Close' to activate the microphone amplification.", "Sound card: ATI HD#Device: Microphone", "Sound card: SoundMax#Device: Stereo mix", resources.GetString("ListBox_EN.Items15"), "Special case: no mixer control is provided with this sound card. You can only selec" &
        "t 'Microphone'.", "Sound card: ATI HD#Device: Stereo mix", "Sound card: ESS#Device: Microphone", "Sound card: ESS#Device: Mixer", "Sound card: Realtek#Device: Recording control", "Sound card: Realtek#Device: Microphone", "Sound card: Realtek#Device: Stereo mix", "Sound card: HD#Device: Microphone", "Sound card: SoundMax#Device: Microphone", "Close", "Previous/Next", "Back", "Record", "Stop recording", "Yes", "No", "Cancel", "End", resources.GetString("ListBox_EN.Items16"), "Please put on your headset and check that all switches are on and all volume contr" &
        "ols are set to 100%. (If you have speakers, you don’t have to use a headset but " &
        "you must have a microphone.)", resources.GetString("ListBox_EN.Items17"), "Another special case: the mixer input, which you will need, is only available if " &
        "the microphone is plugged into the back of the computer.", "No mix available", resources.GetString("ListBox_EN.Items18"), resources.GetString("ListBox_EN.Items19"), resources.GetString("ListBox_EN.Items20"), "Your system does not provide specific microphone and mix inputs. It can however be" &
        " used by Student-Screen-Monitor. The intercom process will be slightly more comp" &
        "licated.", resources.GetString("ListBox_EN.Items21"), "Before continuing, you must select this device: $ as the default recording device u" &
        "sing the Windows ® dialog box (below right).", resources.GetString("ListBox_EN.Items22"), "The setup has been saved as $_Profile.cfg", "Do you want to use a setup file ([computer name]_Profile.cfg" & Global.Microsoft.VisualBasic.ChrW(160) & "or [computer name" &
        "]_ProfileSSMS.cfg)?", "cfg files (*.cfg)|*.cfg", "Click on a CFG file …", resources.GetString("ListBox_EN.Items23"), "Devices", "A microphone device must be selected in Windows ® $ dialog box.", "Display Settings", resources.GetString("ListBox_EN.Items24"), "You must select a mix device (if a mix device is available).", "The text shown in the examples is in French.", "Help", "The sound card on this computer is not identical to the one used to create this p" &
        "rofile file. You will have to set up the audio system without using the profile.", "Start again"})
        Me.ListBox_EN.Location = New System.Drawing.Point(226, 107)
        Me.ListBox_EN.Name = "ListBox_EN"
        Me.ListBox_EN.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_EN.TabIndex = 142
        Me.ListBox_EN.Visible = False
        '
        'ListBox_IT
        '
        Me.ListBox_IT.FormattingEnabled = True
        Me.ListBox_IT.Items.AddRange(New Object() {"ITALIANO", resources.GetString("ListBox_IT.Items"), resources.GetString("ListBox_IT.Items1"), "(In certi casi, le caselle per disattivare non funzionano. Questo non è un proble" &
        "ma.)", resources.GetString("ListBox_IT.Items2"), "Linea selezionata:", "Errore: nessuna scheda audio disponibile.", "Nessuna linea di destinazione trovata. Controllare che la scheda audio sia corre" &
        "ttamente installata e attivata e che il microfono sia collegato.", "Seleziona una linea", "Seleziona", "Nessuna linea fonte è stata trovata. Controllare che la scheda audio sia corre" &
        "ttamente installata e attivata.", "linea", "controllo primario:", "controllo secondario:", "Test di controllo del volume d'onda.", "Utilizza i controlli del volume e le caselle 'Disattivare' qui sotto. (Questi contr" &
        "olli dovrebbero attivare i controlli nella finestra $ di Windows ®.) Poi fare cl" &
        "ic sul pulsante rosso 'Avanti'.", "Utilizza il controllo del volume e la casella 'disattivare' qui sotto. (Questi cont" &
        "rolli dovrebbero attivare i controlli nella finestra di Windows ®.) Poi fare cli" &
        "c sul pulsante rosso 'Avanti'.", "Il controllo del volume e la casella attivano quelli di Windows ® a destra?", "I controlli del volume e le caselle attivano quelli di Windows ® a destra?", "Médiacours mostrerà i controlli del volume Windows ®.", "(Controllo primario)", "Il controllo selezionato attiva il controllo del volume Windows ® qui sotto? Non f" &
        "a niente se la casella 'disattivare' non funziona.", "Il controllo selezionato attiva il controllo del volume Windows ®  a destra?", "Ecco la finestra che permette di configurare Ultra VNC. Clicca sulla Scheda 'Secur" &
        "ity'.", "Médiacours mostrerà la configurazione audio Windows ® con una finestra di aiuto per" &
        " guidare l'utente.", "Volume cuffie", "Volume microfono", resources.GetString("ListBox_IT.Items3"), "La configurazione del sistema audio è completa.", "Si prega di confermare che non sei stato in grado di utilizzare un controllo di que" &
        "sto applicazione per attivare il controllo del volume.", "Sei sicuro di voler chiudere questa finestra? L'installazione non è completa. Si do" &
        "vrà ricominciare da capo. (Non hai cliccato sul pulsante 'Avanti').", "Configurazione del sistema audio", "Avanti", "Impossibile", "Riproduzione", "Chiudi", "Il dispositivo mixer '$' deve essere lasciato selezionato come periferica di registr" &
        "azione predefinita nella finestra di dialogo Windows ® '£'.", "Disattivare", "Devi selezionare un dispositivo di microfono.", resources.GetString("ListBox_IT.Items4"), "Cuffie", "Alcuni sistemi richiedono che le cuffie siano collegate nella parte anteriore de" &
        "l computer.", "Seguire le istruzioni visualizzate qui di seguito. Fare clic sul pulsante 'Avanti'" &
        " per visualizzare il passaggio successivo.", "Linea (aux.)", "Microfono", "Senza spiegazioni", "(L'aspetto esatto delle prese varia a seconda del tipo di computer.)", "(Controlli secondari)", "Provare il controllo principale" & Global.Microsoft.VisualBasic.ChrW(160) & "del volume di riproduzione.", "Esempi", resources.GetString("ListBox_IT.Items5"), "Clicca su un dispositivo mixer Mono o Stereo Mix, a volte chiamato 'Quello che si " &
        "sente'. (Se questi dispositivi non esistono, fare clic sul pulsante 'Nessun mix " &
        "disponibile'.)", resources.GetString("ListBox_IT.Items6"), "Se necessario, clicca su mix mono o stereo (o microfono) ancora una volta, su prop" &
        "rietà e poi su Livelli per visualizzare il controllo del volume del dispositivo " &
        "selezionato.", "Se non si vede 'microfono' o un controllo Mixer ('mix Stereo', 'mix Mono' o Quello " &
        "che si sente'), clicca su 'Proprietà' nel menu 'Opzioni'.", resources.GetString("ListBox_IT.Items7"), "Queste immagini sono esempi." & Global.Microsoft.VisualBasic.ChrW(160) & "La grafica" & Global.Microsoft.VisualBasic.ChrW(160) & "ed i testi" & Global.Microsoft.VisualBasic.ChrW(160) & "del tuo sistema" & Global.Microsoft.VisualBasic.ChrW(160) & "potrebber" &
        "o essere diversi.", resources.GetString("ListBox_IT.Items8"), resources.GetString("ListBox_IT.Items9"), "Se necessario, clicca su 'livelli' di nuovo per visualizzare il dispositivo di co" &
        "ntrollo del volume del microfono prima di fare clic su 'Avanti'.", resources.GetString("ListBox_IT.Items10"), "Se necessario, clicca su 'Attivare' dopo aver fatto clic sul dispositivo che si de" &
        "sidera utilizzare.", "Clicca sul dispositivo di microfono che vuoi utilizzare. (Ci possono essere più d" &
        "i uno.) Se non è impostato come dispositivo predefinito, devi fare clic sul pulsa" &
        "nte 'Predefinito'.", "Clicca su 'Proprietà'.", "Clicca su 'Livelli'.", "Un controllo del volume sarà visualizzato.", resources.GetString("ListBox_IT.Items11"), "Un altro tipo di sistema: nessun livello di amplificazione progressivo. Clicca su " &
        "'Personalizzare' e poi su 'Amplificazione' o 'Boost' per attivare l'amplificazion" &
        "e.", "Ecco i controlli del volume di riproduzione Windows XP ®.", "Se non si vede il controllo principale del volume o il controllo del volume onda," &
        " clicca su 'Proprietà' nel menu 'Opzioni'.", resources.GetString("ListBox_IT.Items12"), resources.GetString("ListBox_IT.Items13"), "Per garantire una buona comunicazione orale tra insegnante e studenti, di solito è" &
        " necessario amplificare l'ingresso microfono. Clicca sul pulsante 'Avanzate' per " &
        "accedere a questa opzione.", resources.GetString("ListBox_IT.Items14"), "Amplificazione microfono - continua) #Clicca su 'Mic Boost' o 'amplificare' e po" &
        "i su 'Chiudi' per attivare l'amplificazione del microfono.", "Ecco i controlli del volume di registrazione Windows XP ® . Clicca su 'Selezion" &
        "a' nella colonna 'Microfono' per selezionare il microfono come dispositivo predef" &
        "inito di registrazione.", "Se non si vede un controllo 'Microfono', clicca su 'Proprietà' nel menu 'O" &
        "pzioni'.", resources.GetString("ListBox_IT.Items15"), resources.GetString("ListBox_IT.Items16"), resources.GetString("ListBox_IT.Items17"), resources.GetString("ListBox_IT.Items18"), "Amplificazione microfono - continua) #Clicca su 'Mic Boost' o 'amplificare' e po" &
        "i su 'Chiudi' per attivare l'amplificazione del microfono.", "Scheda audio: ATI HD#Dispositivo: Microfono", "Scheda audio: Soundmax#Dispositivo: Mixer Stereo", resources.GetString("ListBox_IT.Items19"), "Caso speciale: nessun controllo di mixer è fornito con questa scheda audio. Si può" &
        " selezionare solo 'microfono'.", "Scheda audio: ATI HD#Dispositivo: Mixer Stereo", "Scheda audio: ESS#Dispositivo: Microfono", "Scheda audio: ESS#Dispositivo: Mixer", "Scheda audio: Realtek#Dispositivo: Controllo di registrazione", "Scheda audio: Realtek#Dispositivo: Microfono", "Scheda audio: Realtek#Dispositivo: Mixer stereo", "Scheda audio: HD#Dispositivo: Microfono", "Scheda audio: Soundmax#Dispositivo: Microfono", "Chiudi", "Precedente/Successivo", "Indietro", "Registrazione", "Arresta registrazione", "Si", "No", "Annulla", "Fine", resources.GetString("ListBox_IT.Items20"), resources.GetString("ListBox_IT.Items21"), resources.GetString("ListBox_IT.Items22"), "Un altro caso speciale: l'ingresso mixer, che sarà necessario, è disponibile sol" &
        "o se il microfono è collegato alla parte posteriore del computer.", "Nessun Mix disponibile", resources.GetString("ListBox_IT.Items23"), resources.GetString("ListBox_IT.Items24"), resources.GetString("ListBox_IT.Items25"), "Il sistema non prevede ingressi paricolari di microfono e di mix. Si può comunqu" &
        "e essere utilizzato da Student-Screen-Monitor. Il processo di citofono sarà legg" &
        "ermente più complicato.", resources.GetString("ListBox_IT.Items26"), "Prima di continuare, devi selezionare il dispositivo '$' come dispositivo di r" &
        "egistrazione predefinito utilizzando la finestra di dialogo Windows ® (qui sotto" &
        " a destra).", resources.GetString("ListBox_IT.Items27"), "La configurazione è stata salvata come $_Profile.cfg", "Desideri utilizzare un file di setup  ([nome computer]_Profile.cfg" & Global.Microsoft.VisualBasic.ChrW(160) & "o [nome " &
        "computer]_ProfileSSMS.cfg)?", "File cfg (*.cfg)|*.cfg", "Clicca su un file CFG", resources.GetString("ListBox_IT.Items28"), "Dispositivi", "Un dispositivo microfono deve essere selezionato nella finestra di dialogo di " &
        "Windows ® '$'.", "Visualizza le impostazioni", resources.GetString("ListBox_IT.Items29"), "Devi selezionare un dispositivo di mix (se un dispositivi di mix è disponibile).", "Il testo mostrato negli esempi è in francese.", "Aiuto", "La scheda audio su questo computer non è identica a quella utilizzata per creare " &
        "il file profilo. Devi configurare il sistema audio senza utilizzare il profilo.", "Ricomincia"})
        Me.ListBox_IT.Location = New System.Drawing.Point(254, 96)
        Me.ListBox_IT.Name = "ListBox_IT"
        Me.ListBox_IT.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_IT.TabIndex = 145
        Me.ListBox_IT.Visible = False
        '
        'ListBox_ES
        '
        Me.ListBox_ES.FormattingEnabled = True
        Me.ListBox_ES.Items.AddRange(New Object() {"ESPAÑOL", resources.GetString("ListBox_ES.Items"), resources.GetString("ListBox_ES.Items1"), "(En algunos casos las casillas para silenciar no funcionan. Esto no es un problema.)", resources.GetString("ListBox_ES.Items2"), "Línea seleccionada:", "Error: no hay ninguna tarjeta de sonido disponible.", "No hay línea de destino encontrada. Verifique que la tarjeta de sonido esté corre" &
        "ctamente instalada y activada y que el micrófono esté enchufado.", "Seleccione una línea", "Seleccionar", "Ninguna línea fuente ha sido encontrada. Verifique que la tarjeta de sonido esté " &
        "correctamente instalada y activada.", "linea", "control primario:", "control secundario:", "Prueba de control de volumen de onda.", resources.GetString("ListBox_ES.Items3"), resources.GetString("ListBox_ES.Items4"), "¿El control de volumen y la casilla activan estos de Windows ® a la derecha" & Global.Microsoft.VisualBasic.ChrW(160) & "?", "¿Los controles de volumen y las casillas activan estos de Windows ® a la derecha?", "Médiacours mostrará los controles de volumen Windows ®.", "(Control primario)", "El control seleccionado activa el control de volume Windows ® de abajo? No import" &
        "a se la casilla 'silencio' no funziona.", "El control seleccionado activa el control de volume Windows ® a la derecha?", "Esta es la ventana que permite de configurar Ultra VNC. Haga clic en la ficha 'Se" &
        "curity'.", "Médiacours mostrará la configuración de sonido de Windows ®, junta con una venta" &
        "na de ayuda para guiar al usuario.", "Volumen auriculares", "Volumen micrófono", resources.GetString("ListBox_ES.Items5"), "La configuración del sistema audio se ha completado.", "Confirme, por favor, que no ha podido utilizar un control de esta aplicación para a" &
        "ctivar il control de volume.", "¿Está seguro que desea cerrar esta ventana? El programa de instalación no está " &
        "completa. Tendrá que empezar de nuevo desde el principio. (No ha hecho clic en el" &
        " botón 'Siguiente'.)", "Configuración del sistema de audio", "Siguiente", "Imposible", "Reproducción", "Cerrar", "El dispositivo de mezcla '$' debe quedar seleccionado como el dispositivo de gr" &
        "abación predeterminado en el cuadro de diálogo de Windows ® '£'.", "Silencio", "Debe seleccionar un dispositivo de micrófono.", resources.GetString("ListBox_ES.Items6"), "Auriculares", "Algunos sistemas requieren que los auriculares estén conectados en la parte f" &
        "rontal del equipo.", "Siga las instrucciones que se muestran a continuación. Haga clic en el botón" &
        " 'Siguiente' para ver el paso siguiente.", "Linea (aux.)", "Micrófono", "Sin explicaciones", "(El aspecto exacto de las tomas varía según el tipo de ordenador.)", "(Controles secundarios)", "Probar el control principal de volumen de reproducción.", "Ejemplos", resources.GetString("ListBox_ES.Items7"), "Haga clic en un dispositivo mezclador de Mono o Stereo Mix, a veces llamado 'Lo q" &
        "ue se oye'. (Si estos dispositivos no existen, haga clic en el botón 'Ningun mez" &
        "clador disponible'.)", resources.GetString("ListBox_ES.Items8"), "Si es necesario, haga clic en mezcla mono o estéreo (o el micrófono) una vez má" &
        "s, en  y luego en Niveles para mostrar el control de volumen del dispositivo sele" &
        "ccionado.", "Si no se ve 'Micrófono' o un mezclador ('mezcla estéreo', 'mezcla mono' o 'Lo que oye')" &
        ", haga clic en '' en el menú 'Opciones'.", resources.GetString("ListBox_ES.Items9"), "Estas imágenes son ejemplos. Los gráficos y textos en su sistema pueden ser diferen" &
        "tes.", resources.GetString("ListBox_ES.Items10"), resources.GetString("ListBox_ES.Items11"), "Si es necesario, haga clic en 'niveles' de nuevo para mostrar el dispositivo de con" &
        "trol de volumen del micrófono antes de hacer clic en 'Siguiente'.", "Para asegurarse de que todos los dispositivos de grabación se muestren, haga clic de" &
        "recho sobre el panel y seleccione 'Mostrar dispositivos desactivados' y 'Mostrar" &
        " dispositivos desconectados'.", "Si es necesario, debe hacer clic en 'Activar' después de hacer clic en el dispositivo qu" &
        "e desea utilizar.", "Haga clic en el dispositivo de micrófono que desea utilizar. (Puede haber más de un" &
        "o.) Si no es el dispositivo predeterminado, debe hacer clic en el botón 'Predetermi" &
        "nar'.", "Haga clic en 'Propiedades'.", "Haga clic en 'Niveles'.", "Un control de volumen se mostrará.", resources.GetString("ListBox_ES.Items12"), "Otro tipo de sistema: no hay nivel de amplificación progresivo. Haga clic en 'Perso" &
        "nalizar' y luego en 'Amplificación' o 'Boost' para activar la amplificación.", "Aquí están los controles de volumen de reproducción de Windows XP ® .", "Si no puede ver el control de volumen principal o el control de volumen de onda, " &
        "haga clic en '' en el menú 'Opciones'.", resources.GetString("ListBox_ES.Items13"), resources.GetString("ListBox_ES.Items14"), "Para asegurar una buena comunicación oral entre profesor y alumnos, por lo gener" &
        "al es necesario amplificar la entrada del micrófono. Haga clic en el botón 'Avanz" &
        "ado' para acceder a esta opción.", resources.GetString("ListBox_ES.Items15"), "(Amplificación del micrófono - Continuación) #Haga clic en 'Mic Boost' o 'amplifica" &
        "r' y luego en 'Cerrar' para activar la amplificación del micrófono.", resources.GetString("ListBox_ES.Items16"), "Si no hay un control de 'Micrófono', haga clic en 'Propiedades' en el menú 'Opcione" &
        "s'.", resources.GetString("ListBox_ES.Items17"), resources.GetString("ListBox_ES.Items18"), resources.GetString("ListBox_ES.Items19"), resources.GetString("ListBox_ES.Items20"), "(Amplificación del micrófono - Continuación) #Haga clic en 'Mic Boost' o 'amplifica" &
        "r' y luego en 'Cerrar' para activar la amplificación del micrófono.", "Tarjeta de sonido: ATI HD#Dispositivo: Micófono", "Tarjeta de sonido: Soundmax#Dispositivo: Mezclador estéreo", resources.GetString("ListBox_ES.Items21"), "Caso especial: no hay control del mezclador disponible en esta tarjeta de sonido" &
        ". Se puede seleccionar sólo 'Micrófono'.", "Tarjeta de sonido: ATI HD#Dispositivo: Mezclador estéreo", "Tarjeta de sonido: ESS#Dispositivo: Micófono", "Tarjeta de sonido: ESS#Dispositivo: Mezclador", "Tarjeta de sonido: Realtek#Dispositivo: Control de grabación", "Tarjeta de sonido: Realtek#Dispositivo: Micófono", "Tarjeta de sonido: Realtek#Dispositivo: Mezclador estéreo", "Tarjeta de sonido: HD#Dispositivo: Micófono", "Tarjeta de sonido: Soundmax#Dispositivo: Micrófono", "Cerrar", "Anterior/Siguiente", "Atras", "Grabar", "Detener grabación", "Si", "No", "Cancelar", "Final", resources.GetString("ListBox_ES.Items22"), resources.GetString("ListBox_ES.Items23"), resources.GetString("ListBox_ES.Items24"), "Otro caso especial: la entrada del mezclador, que va a necesitar, sólo está dispon" &
        "ible si el micrófono está conectado a la parte posterior del ordenador.", "Ningún mezclador disponible", resources.GetString("ListBox_ES.Items25"), resources.GetString("ListBox_ES.Items26"), resources.GetString("ListBox_ES.Items27"), "El sistema no hay entradas específicas de micrófono y de mezcla. Sin embargo, pu" &
        "ede ser utilizado por Student-Screen-Monitor. El proceso de intercomunicación se" &
        "rá un poco más complicado.", resources.GetString("ListBox_ES.Items28"), "Antes de continuar, debe seleccionar el dispositivo '$' como dispositivo de gr" &
        "abación predeterminado en el Windows ® cuadro de diálogo (de abajo a la derecha)" &
        ".", resources.GetString("ListBox_ES.Items29"), "La configuración se ha guardado como $_Profile.cfg", "¿Quiere usar un archivo de configuración  ([nombre de equipo]_Profile.cfg" & Global.Microsoft.VisualBasic.ChrW(160) & "o [nombr" &
        "e de equipo]_ProfileSSMS.cfg)?", "Archivos cfg (*.cfg)|*.cfg", "Haga clic en un archivo CFG", resources.GetString("ListBox_ES.Items30"), "Dispositivos", "Debe seleccionar un dispositivo de" & Global.Microsoft.VisualBasic.ChrW(160) & "micróffono en el" & Global.Microsoft.VisualBasic.ChrW(160) & "cuadro de diálogo" & Global.Microsoft.VisualBasic.ChrW(160) & "de Windows ®" & Global.Microsoft.VisualBasic.ChrW(160) & "'$'.", "Mostrar los valores", resources.GetString("ListBox_ES.Items31"), "Tiene que seleccionar un dispositivo de mezcla (si hay un dispositivo de mezcla).", "El texto que se muestra en los ejemplos es en francés.", "Ayuda", "La tarjeta de sonido en este equipo no es idéntica a la utilizada para crear es" &
        "te archivo de perfil. Tendrá que configurar el sistema de audio sin utilizar el " &
        "perfil.", "Otra vez"})
        Me.ListBox_ES.Location = New System.Drawing.Point(266, 68)
        Me.ListBox_ES.Name = "ListBox_ES"
        Me.ListBox_ES.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_ES.TabIndex = 143
        Me.ListBox_ES.Visible = False
        '
        'ListBox_DE
        '
        Me.ListBox_DE.FormattingEnabled = True
        Me.ListBox_DE.Items.AddRange(New Object() {"DEUTSCH", resources.GetString("ListBox_DE.Items"), resources.GetString("ListBox_DE.Items1"), "(In bestimmten Fällen die 'Ton aus'-Schaltflächen funktionieren nicht. Dies ist" &
        " kein Problem.)", resources.GetString("ListBox_DE.Items2"), "Zeile ausgewählt:", "Fehler: keine Soundkarte verfügbar.", "Kein Ziel Zeile gefunden. Prüfen Sie, ob Ihre Soundkarte korrekt installiert und ak" &
        "tiviert ist und dass das Mikrofon angeschlossen ist.", "Wählen Sie eine Zeile", "Wählen", "Keine Quelle-Zeile gefunden. Prüfen Sie, ob Ihre Soundkarte korrekt installiert un" &
        "d aktiviert ist.", "Zeile", "Primärkontrolle:", "Sekundärkontrolle:", "Testen der Welle Lautstärkeregelung.", resources.GetString("ListBox_DE.Items3"), resources.GetString("ListBox_DE.Items4"), "Der Lautstärkeregler und das 'Ton aus' Kontrollkästchen activieren sie die von W" &
        "indows ® auf der rechten Seite?", "Die Lautstärkeregler und die 'Ton aus' Kontrollkästchen activieren sie die von Windo" &
        "ws ® auf der rechten Seite?", "Médiacours wird die Windows ® Lautstärkeregler anzeichen.", "(Primärkontrolle)", "Der ausgewälte Lautstärkeregler activiert er der von Windows ® unten? Es spie" &
        "lt keine Rolle, wenn das 'Ton aus' Kontrollkästchen functioniert nicht.", "Der ausgewälte Lautstärkeregler activiert er der von Windows ® rechts?", "Hier ist das Fenster, das Sie zum Einrichten Ultra VNC ermöglicht. Klicken Sie auf " &
        "die Registerkarte 'Security'.", "Médiacours wird die Windows ® Sound Setup  mit einer Hilfe-Fenster, um den Benutz" &
        "er zu führen anzeichen.", "Kopfhörerlautstärke", "Mikrofon-Lautstärke", resources.GetString("ListBox_DE.Items5"), "Die Audio-Setup ist abgeschlossen.", "Bitte bestätigen Sie, dass Sie kann nicht mit einer Kontrolle in dieser Anwendung di" &
        "e Lautstärkeregler aktivieren.", "Sind Sie sicher, dass Sie dieses Fenster schließen will? Das Setup ist nicht vollst" &
        "ändig. Sie müssen wieder von vorne beginnen. (Sie haben nicht auf die Schaltfläch" &
        "e 'Weiter' geklickt.)", "Audio System-Setup", "Weiter", "Unmöglich", "Wiedegabe", "Beenden", "Si müssen das Mix-Gerät '$' als Standard-Aufnahmegerät in der Windows ® Dialogf" &
        "eld '£' ausgewählt verlassen.", "Ton aus", "Sie müssen einen Mikrofon-Gerät auswählen.", resources.GetString("ListBox_DE.Items6"), "Kopfhörer", "Bei einigen Systemen muss die Kopfhörer um in die Vorderseite des Computers einge" &
        "steckt werden.", "Befolgen Sie die Anweisungen unten angezeigt. Klicken Sie auf die Schaltfläche 'We" &
        "iter', um den nächsten Schritt anzuzeigen.", "Line-in (aux.)", "Mikrofon", "Ohne Erklärungen", "(Die genaue Aussehen der Steckdosen variiert je nach der Art des Computers.)", "(Sekundäre Kontrollen)", "Testen Haupt-Wiedergabe Lautstärkeregelung.", "Beispiele", resources.GetString("ListBox_DE.Items7"), "Klicken Sie auf eine Mono oder Stereo Mix-Gerät, manchmal auch 'Was Sie hören'. " &
        "(Wenn diese Geräte nicht vorhanden sind, müssen Sie auf der 'Kein Mix zur Verfüg" &
        "ung' Schaltfläche klicken.)", resources.GetString("ListBox_DE.Items8"), "Wenn nötig, klicken Sie auf Mono oder Stereo Mix (oder erneut auf Mikrofon), au" &
        "f Eigenschaften und dann auf Pegel, um die Lautstärke des ausgewählten Geräts an" &
        "zuzeigen.", "Wenn Sie nicht 'Mikrofon' oder einen Tonmeister ('Stereo Mix', 'Mono-Mix' oder 'Was Sie h" &
        "ören') sehen können, klicken Sie auf 'Eigenschaften' im Menü 'Optionen'.", resources.GetString("ListBox_DE.Items9"), "Diese Bilder sind Beispiele. Die Grafiken und Texte auf Ihrem System können untersc" &
        "hiedliche sein.", resources.GetString("ListBox_DE.Items10"), resources.GetString("ListBox_DE.Items11"), "Wenn nötig, klicken Sie erneut auf 'Pegel', um das Mikrofon Gerät Lautstärkeregle" &
        "r anzuzeigen, bevor Sie klicken auf 'Weiter'.", resources.GetString("ListBox_DE.Items12"), "Wenn nötig, müssen Sie auf 'Aktivieren' klicken um das Gerät Sie dass Sie verwend" &
        "en möchten zu activieren.", "Klicken Sie auf das Mikrofon Gerät, das Sie verwenden möchten. (Es kann mehr a" &
        "ls eins sein.) Wenn es nicht als Standardgerät festlegen, müssen Sie auf die 'Al" &
        "s Standard' Schaltfläche klicken.", "Klicken Sie auf 'Eigenschaften'.", "Klicken Sie auf 'Pegel'", "Ein Lautstärkeregler wird angezeigt.", resources.GetString("ListBox_DE.Items13"), "Eine andere Art von System: kein progressive Verstärkung Ebene. Klicken Sie auf '" &
        "Benutzerdefiniert' und dann auf 'Verstärkung' oder 'Boost', um die Verstärkung zu" &
        " aktivieren.", "Hier ist die Windows XP ® Wiedergabe Lautstärkeregelung.", "Wenn Sie nicht die Haupt-Lautstärkeregler oder die Welle Lautstärkeregler sehen " &
        "können, klicken Sie auf 'Eigenschaften' im Menü 'Optionen'.", resources.GetString("ListBox_DE.Items14"), resources.GetString("ListBox_DE.Items15"), resources.GetString("ListBox_DE.Items16"), resources.GetString("ListBox_DE.Items17"), "(Mikrofonverstärkung - Fortsetzung) #Klicken Sie auf 'Mic Boost' oder 'Verstärkun" &
        "g' und dann auf 'Schließen', um das Mikrofonverstärkung zu aktivieren.", "Hier sind die Windows XP ® Aufnahme Lautstärkeregler. Sie müssen auf 'Auswählen'" &
        " in der 'Mikrofon'-Spalte klicken, um das Mikrofon als Aufnahmegerät als Standard" &
        " wählen.", "Wenn Sie nicht eine 'Mikrofon'-Steuerung sehen können, klicken Sie auf 'Eige" &
        "nschaften' im Menü 'Optionen'.", resources.GetString("ListBox_DE.Items18"), resources.GetString("ListBox_DE.Items19"), resources.GetString("ListBox_DE.Items20"), resources.GetString("ListBox_DE.Items21"), "(Mikrofonverstärkung - Fortsetzung) #Klicken Sie auf 'Mic Boost' oder 'Verstärkun" &
        "g' und dann auf 'Schließen', um das Mikrofonverstärkung zu aktivieren.", "Soundkarte: ATI HD#Gerät: Mikrofon", "Soundkarte: SoundMax#Gerät: Stereo-Mix", resources.GetString("ListBox_DE.Items22"), "Sonderfall: kein Mixer-Steuerung wird mit dieser Soundkarte zur Verfügung gestel" &
        "lt. Sie können nur 'Mikrofon' wählen.", "Soundkarte: ATI HD#Gerät: Stereo-Mix", "Soundkarte: ESS#Gerät: Mikrofon", "Soundkarte: ESS#Gerät: Mixer", "Soundkarte: Realtek#Gerät: Aufnahme-Kontroll", "Soundkarte: Realtek#Gerät: Mikrofon", "Soundkarte: Realtek#Gerät: Stereo-Mix", "Soundkarte: HD#Gerät: Mikrofon", "Soundkarte: SoundMax#Gerät: Mikrofon", "Beenden", "Vorherige/Nächste", "Zurück", "Aufnehmen", "Aufnahme stoppen", "Ja", "Nein", "Abbrechen", "Ende", resources.GetString("ListBox_DE.Items23"), resources.GetString("ListBox_DE.Items24"), resources.GetString("ListBox_DE.Items25"), "Ein weiterer Sonderfall: der Mixer-Eingang, die Sie benötigen, ist nur verfügbar," &
        " wenn das Mikrofon in die Rückseite des Computers angeschlossen wird.", "Kein Mix zur Verfügung", resources.GetString("ListBox_DE.Items26"), resources.GetString("ListBox_DE.Items27"), resources.GetString("ListBox_DE.Items28"), "Das System bietet keine speziellen Mikrofon und Mix-Eingänge. Sie kann jedoch vo" &
        "n Student-Screen-Monitor verwendet werden. Der Intercom-Prozess wird etwas kompl" &
        "izierter sein.", resources.GetString("ListBox_DE.Items29"), "Bevor Sie fortfahren, müssen Sie unter Verwendung des Windows ®-Dialogfeld (unte" &
        "n rechts) das Gerät '$' als Standard-Aufnahmegerät auszuwählen.", "Der Lautstärkeregler Setup ist nicht korrekt. Sie müssen das Setup korrigier" &
        "en. Eine Hilfedatei, wird angezeigt. Hier ist der Name des Aufnahmegerät auszuwä" &
        "hlen: $ (abgekürzt zu 31 Zeichen).", "Das Setup hat wie $_Profile.cfg gespeichert wurde", "Wollen Sie eine Setup-Datei  ([Computername]_Profile.cfg" & Global.Microsoft.VisualBasic.ChrW(160) & "oder [Computer" &
        "name]_ProfileSSMS.cfg)? benutzen?", "Dateien cfg (*.cfg)|*.cfg", "Klicken Sie auf eine CFG-Datei ...", resources.GetString("ListBox_DE.Items30"), "Geräte", "Ein Mikrofon-Gerät muss" & Global.Microsoft.VisualBasic.ChrW(160) & "in" & Global.Microsoft.VisualBasic.ChrW(160) & "Windows ®" & Global.Microsoft.VisualBasic.ChrW(160) & "'$'" & Global.Microsoft.VisualBasic.ChrW(160) & "Dialogfeld" & Global.Microsoft.VisualBasic.ChrW(160) & "ausgewählt werden.", "Einstellungen anzuzeigen", resources.GetString("ListBox_DE.Items31"), "Sie müssen ein Mix-Gerät auswählen (wenn ein Mix-Gerät verfügbar ist).", "Der Text in den gezeigten Beispielen ist auf Französisch.", "Hilfe", "Die Soundkarte auf diesem Computer ist nicht identisch mit dem um dieses Profil " &
        "zu erstellen verwendet wurde. Sie müssen das Audiosystem ohne Verwendung des Pro" &
        "fils einrichten.", "Neu starten"})
        Me.ListBox_DE.Location = New System.Drawing.Point(283, 49)
        Me.ListBox_DE.Name = "ListBox_DE"
        Me.ListBox_DE.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_DE.TabIndex = 146
        Me.ListBox_DE.Visible = False
        '
        'RecordingHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(631, 296)
        Me.Controls.Add(Me.ListBox_FR)
        Me.Controls.Add(Me.ListBox_EN)
        Me.Controls.Add(Me.ListBox_IT)
        Me.Controls.Add(Me.ListBox_ES)
        Me.Controls.Add(Me.ListBox_DE)
        Me.Controls.Add(Me.Panel_XPHelp1)
        Me.Controls.Add(Me.Panel_XPHelp2)
        Me.Controls.Add(Me.Panel_Help)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 440)
        Me.MaximizeBox = False
        Me.Name = "RecordingHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Aide"
        Me.TopMost = True
        Me.Panel_Help.ResumeLayout(False)
        Me.Panel_Help.PerformLayout()
        Me.Panel_XPHelp1.ResumeLayout(False)
        Me.Panel_XPHelp1.PerformLayout()
        Me.Panel_XPHelp2.ResumeLayout(False)
        Me.Panel_XPHelp2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
