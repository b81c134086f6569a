<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Images2
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Images2))
        Me.Panel_ShowPlayer = New System.Windows.Forms.Panel()
        Me.BlackArrow = New System.Windows.Forms.Button()
        Me.Recording_Instructions = New System.Windows.Forms.Label()
        Me.RecordingInstructions_Shadow = New System.Windows.Forms.Button()
        Me.SoundPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Panel_TextDisplay = New System.Windows.Forms.Panel()
        Me.Mask = New System.Windows.Forms.Button()
        Me.LeftBorder = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Base = New System.Windows.Forms.Button()
        Me.Panel_ShowPlayer.SuspendLayout()
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TextDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_ShowPlayer
        '
        Me.Panel_ShowPlayer.Controls.Add(Me.BlackArrow)
        Me.Panel_ShowPlayer.Controls.Add(Me.Recording_Instructions)
        Me.Panel_ShowPlayer.Controls.Add(Me.RecordingInstructions_Shadow)
        Me.Panel_ShowPlayer.Controls.Add(Me.SoundPlayer)
        Me.Panel_ShowPlayer.Location = New System.Drawing.Point(0, 0)
        Me.Panel_ShowPlayer.Name = "Panel_ShowPlayer"
        Me.Panel_ShowPlayer.Size = New System.Drawing.Size(458, 342)
        Me.Panel_ShowPlayer.TabIndex = 127
        Me.Panel_ShowPlayer.Visible = False
        '
        'BlackArrow
        '
        Me.BlackArrow.BackColor = System.Drawing.Color.LemonChiffon
        Me.BlackArrow.BackgroundImage = CType(resources.GetObject("BlackArrow.BackgroundImage"), System.Drawing.Image)
        Me.BlackArrow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BlackArrow.Enabled = False
        Me.BlackArrow.FlatAppearance.BorderSize = 0
        Me.BlackArrow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BlackArrow.Location = New System.Drawing.Point(299, 144)
        Me.BlackArrow.Name = "BlackArrow"
        Me.BlackArrow.Size = New System.Drawing.Size(31, 16)
        Me.BlackArrow.TabIndex = 132
        Me.BlackArrow.UseVisualStyleBackColor = False
        '
        'Recording_Instructions
        '
        Me.Recording_Instructions.BackColor = System.Drawing.Color.LemonChiffon
        Me.Recording_Instructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Recording_Instructions.Font = New System.Drawing.Font("Times New Roman", 14.25!)
        Me.Recording_Instructions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Recording_Instructions.Location = New System.Drawing.Point(122, 75)
        Me.Recording_Instructions.Name = "Recording_Instructions"
        Me.Recording_Instructions.Size = New System.Drawing.Size(211, 94)
        Me.Recording_Instructions.TabIndex = 131
        Me.Recording_Instructions.Text = "Pour sauvegarder votre enregistrement et continuer l'exercice, cliquez sur le bout" &
    "on" & ChrW(160) & ":"
        '
        'RecordingInstructions_Shadow
        '
        Me.RecordingInstructions_Shadow.BackColor = System.Drawing.Color.Black
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.RecordingInstructions_Shadow.FlatAppearance.BorderSize = 0
        Me.RecordingInstructions_Shadow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RecordingInstructions_Shadow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RecordingInstructions_Shadow.Location = New System.Drawing.Point(126, 79)
        Me.RecordingInstructions_Shadow.Name = "RecordingInstructions_Shadow"
        Me.RecordingInstructions_Shadow.Size = New System.Drawing.Size(211, 94)
        Me.RecordingInstructions_Shadow.TabIndex = 133
        Me.RecordingInstructions_Shadow.UseVisualStyleBackColor = False
        '
        'SoundPlayer
        '
        Me.SoundPlayer.Enabled = True
        Me.SoundPlayer.Location = New System.Drawing.Point(107, 214)
        Me.SoundPlayer.Name = "SoundPlayer"
        Me.SoundPlayer.OcxState = CType(resources.GetObject("SoundPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SoundPlayer.Size = New System.Drawing.Size(229, 45)
        Me.SoundPlayer.TabIndex = 118
        '
        'Panel_TextDisplay
        '
        Me.Panel_TextDisplay.Controls.Add(Me.Mask)
        Me.Panel_TextDisplay.Controls.Add(Me.LeftBorder)
        Me.Panel_TextDisplay.Controls.Add(Me.RichTextBox1)
        Me.Panel_TextDisplay.Controls.Add(Me.Label1)
        Me.Panel_TextDisplay.Controls.Add(Me.Button_Base)
        Me.Panel_TextDisplay.Location = New System.Drawing.Point(4, 0)
        Me.Panel_TextDisplay.Name = "Panel_TextDisplay"
        Me.Panel_TextDisplay.Size = New System.Drawing.Size(447, 84)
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
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Arrow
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
        Me.Button_Base.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Base.FlatAppearance.BorderSize = 0
        Me.Button_Base.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Base.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Base.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Base.Location = New System.Drawing.Point(2, 0)
        Me.Button_Base.Name = "Button_Base"
        Me.Button_Base.Size = New System.Drawing.Size(447, 84)
        Me.Button_Base.TabIndex = 18
        Me.Button_Base.TabStop = False
        Me.Button_Base.UseVisualStyleBackColor = False
        '
        'Images2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(460, 489)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel_ShowPlayer)
        Me.Controls.Add(Me.Panel_TextDisplay)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Images2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " "
        Me.TopMost = True
        Me.Panel_ShowPlayer.ResumeLayout(False)
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_TextDisplay.ResumeLayout(False)
        Me.Panel_TextDisplay.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_ShowPlayer As Panel
    Friend WithEvents BlackArrow As Button
    Friend WithEvents Recording_Instructions As Label
    Friend WithEvents RecordingInstructions_Shadow As Button
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Panel_TextDisplay As Panel
    Friend WithEvents Mask As Button
    Friend WithEvents LeftBorder As TextBox
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button_Base As Button
End Class
