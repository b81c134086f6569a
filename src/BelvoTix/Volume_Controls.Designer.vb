<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Volume_Controls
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
        Me.VolPic = New System.Windows.Forms.PictureBox()
        Me.Label_Headphones = New System.Windows.Forms.Label()
        Me.TrackBar_Headphones = New System.Windows.Forms.TrackBar()
        Me.CheckBox_MuteHeadphones = New System.Windows.Forms.CheckBox()
        Me.Label_Microphone = New System.Windows.Forms.Label()
        Me.TrackBar_Microphone = New System.Windows.Forms.TrackBar()
        Me.CheckBox_MuteMicrophone = New System.Windows.Forms.CheckBox()
        Me.Button_Mixer = New System.Windows.Forms.Button()
        Me.Button_Screen = New System.Windows.Forms.Button()
        Me.Label_Test = New System.Windows.Forms.Label()
        Me.Process_Win7Record = New System.Diagnostics.Process()
        CType(Me.VolPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Headphones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Microphone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VolPic
        '
        Me.VolPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.VolPic.Location = New System.Drawing.Point(12, 12)
        Me.VolPic.Name = "VolPic"
        Me.VolPic.Size = New System.Drawing.Size(72, 72)
        Me.VolPic.TabIndex = 0
        Me.VolPic.TabStop = False
        '
        'Label_Headphones
        '
        Me.Label_Headphones.AutoSize = True
        Me.Label_Headphones.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Headphones.Location = New System.Drawing.Point(96, 12)
        Me.Label_Headphones.Name = "Label_Headphones"
        Me.Label_Headphones.Size = New System.Drawing.Size(124, 16)
        Me.Label_Headphones.TabIndex = 1
        Me.Label_Headphones.Text = "Headphones volume"
        '
        'TrackBar_Headphones
        '
        Me.TrackBar_Headphones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar_Headphones.Location = New System.Drawing.Point(96, 32)
        Me.TrackBar_Headphones.Maximum = 100
        Me.TrackBar_Headphones.Name = "TrackBar_Headphones"
        Me.TrackBar_Headphones.Size = New System.Drawing.Size(180, 45)
        Me.TrackBar_Headphones.TabIndex = 2
        Me.TrackBar_Headphones.TickFrequency = 10
        '
        'CheckBox_MuteHeadphones
        '
        Me.CheckBox_MuteHeadphones.AutoSize = True
        Me.CheckBox_MuteHeadphones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_MuteHeadphones.Location = New System.Drawing.Point(284, 40)
        Me.CheckBox_MuteHeadphones.Name = "CheckBox_MuteHeadphones"
        Me.CheckBox_MuteHeadphones.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox_MuteHeadphones.TabIndex = 3
        Me.CheckBox_MuteHeadphones.Text = "Mute"
        Me.CheckBox_MuteHeadphones.UseVisualStyleBackColor = True
        '
        'Label_Microphone
        '
        Me.Label_Microphone.AutoSize = True
        Me.Label_Microphone.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Microphone.Location = New System.Drawing.Point(96, 84)
        Me.Label_Microphone.Name = "Label_Microphone"
        Me.Label_Microphone.Size = New System.Drawing.Size(118, 16)
        Me.Label_Microphone.TabIndex = 4
        Me.Label_Microphone.Text = "Microphone volume"
        '
        'TrackBar_Microphone
        '
        Me.TrackBar_Microphone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar_Microphone.Location = New System.Drawing.Point(96, 104)
        Me.TrackBar_Microphone.Maximum = 100
        Me.TrackBar_Microphone.Name = "TrackBar_Microphone"
        Me.TrackBar_Microphone.Size = New System.Drawing.Size(180, 45)
        Me.TrackBar_Microphone.TabIndex = 5
        Me.TrackBar_Microphone.TickFrequency = 10
        '
        'CheckBox_MuteMicrophone
        '
        Me.CheckBox_MuteMicrophone.AutoSize = True
        Me.CheckBox_MuteMicrophone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox_MuteMicrophone.Location = New System.Drawing.Point(284, 112)
        Me.CheckBox_MuteMicrophone.Name = "CheckBox_MuteMicrophone"
        Me.CheckBox_MuteMicrophone.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox_MuteMicrophone.TabIndex = 6
        Me.CheckBox_MuteMicrophone.Text = "Mute"
        Me.CheckBox_MuteMicrophone.UseVisualStyleBackColor = True
        '
        'Button_Mixer
        '
        Me.Button_Mixer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Mixer.Location = New System.Drawing.Point(96, 158)
        Me.Button_Mixer.Name = "Button_Mixer"
        Me.Button_Mixer.Size = New System.Drawing.Size(180, 28)
        Me.Button_Mixer.TabIndex = 7
        Me.Button_Mixer.Text = "Select a line"
        Me.Button_Mixer.UseVisualStyleBackColor = True
        '
        'Button_Screen
        '
        Me.Button_Screen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Screen.Location = New System.Drawing.Point(96, 194)
        Me.Button_Screen.Name = "Button_Screen"
        Me.Button_Screen.Size = New System.Drawing.Size(180, 28)
        Me.Button_Screen.TabIndex = 8
        Me.Button_Screen.Text = "Display Settings"
        Me.Button_Screen.UseVisualStyleBackColor = True
        Me.Button_Screen.Visible = False
        '
        'Label_Test
        '
        Me.Label_Test.AutoSize = True
        Me.Label_Test.Location = New System.Drawing.Point(12, 200)
        Me.Label_Test.Name = "Label_Test"
        Me.Label_Test.Size = New System.Drawing.Size(16, 13)
        Me.Label_Test.TabIndex = 9
        Me.Label_Test.Text = "-1"
        Me.Label_Test.Visible = False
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
        'Volume_Controls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 236)
        Me.Controls.Add(Me.Label_Test)
        Me.Controls.Add(Me.Button_Screen)
        Me.Controls.Add(Me.Button_Mixer)
        Me.Controls.Add(Me.CheckBox_MuteMicrophone)
        Me.Controls.Add(Me.TrackBar_Microphone)
        Me.Controls.Add(Me.Label_Microphone)
        Me.Controls.Add(Me.CheckBox_MuteHeadphones)
        Me.Controls.Add(Me.TrackBar_Headphones)
        Me.Controls.Add(Me.Label_Headphones)
        Me.Controls.Add(Me.VolPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Volume_Controls"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Volume"
        CType(Me.VolPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Headphones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Microphone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VolPic As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Headphones As System.Windows.Forms.Label
    Friend WithEvents TrackBar_Headphones As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox_MuteHeadphones As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Microphone As System.Windows.Forms.Label
    Friend WithEvents TrackBar_Microphone As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox_MuteMicrophone As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Mixer As System.Windows.Forms.Button
    Friend WithEvents Button_Screen As System.Windows.Forms.Button
    Friend WithEvents Label_Test As System.Windows.Forms.Label
    Friend WithEvents Process_Win7Record As System.Diagnostics.Process
End Class
