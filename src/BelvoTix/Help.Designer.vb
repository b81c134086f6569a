<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Help))
        Me.TextBox_DragNDrop = New System.Windows.Forms.TextBox()
        Me.Panel_NumberPad = New System.Windows.Forms.Panel()
        Me.TextBox_NumberPad = New System.Windows.Forms.TextBox()
        Me.Button_StartI = New System.Windows.Forms.Button()
        Me.Buttons_AV2 = New System.Windows.Forms.Button()
        Me.Buttons_AV5 = New System.Windows.Forms.Button()
        Me.Label_Txt = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.LinkLabel_Video = New System.Windows.Forms.LinkLabel()
        Me.Label_Docs = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'TextBox_DragNDrop
        '
        Me.TextBox_DragNDrop.Location = New System.Drawing.Point(142, 229)
        Me.TextBox_DragNDrop.Name = "TextBox_DragNDrop"
        Me.TextBox_DragNDrop.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_DragNDrop.TabIndex = 35
        Me.TextBox_DragNDrop.Text = resources.GetString("TextBox_DragNDrop.Text")
        Me.TextBox_DragNDrop.Visible = False
        '
        'Panel_NumberPad
        '
        Me.Panel_NumberPad.Location = New System.Drawing.Point(0, 10)
        Me.Panel_NumberPad.Name = "Panel_NumberPad"
        Me.Panel_NumberPad.Size = New System.Drawing.Size(450, 600)
        Me.Panel_NumberPad.TabIndex = 36
        Me.Panel_NumberPad.Visible = False
        '
        'TextBox_NumberPad
        '
        Me.TextBox_NumberPad.Location = New System.Drawing.Point(53, 154)
        Me.TextBox_NumberPad.Multiline = True
        Me.TextBox_NumberPad.Name = "TextBox_NumberPad"
        Me.TextBox_NumberPad.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_NumberPad.TabIndex = 37
        Me.TextBox_NumberPad.Text = resources.GetString("TextBox_NumberPad.Text")
        Me.TextBox_NumberPad.Visible = False
        '
        'Button_StartI
        '
        Me.Button_StartI.BackgroundImage = Global.BelvoTix.My.Resources.Resources.StartButtonsI
        Me.Button_StartI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_StartI.Enabled = False
        Me.Button_StartI.FlatAppearance.BorderSize = 0
        Me.Button_StartI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_StartI.Location = New System.Drawing.Point(229, -3)
        Me.Button_StartI.Name = "Button_StartI"
        Me.Button_StartI.Size = New System.Drawing.Size(205, 51)
        Me.Button_StartI.TabIndex = 40
        Me.Button_StartI.UseVisualStyleBackColor = True
        Me.Button_StartI.Visible = False
        '
        'Buttons_AV2
        '
        Me.Buttons_AV2.BackgroundImage = Global.BelvoTix.My.Resources.Resources.StartButtons2
        Me.Buttons_AV2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buttons_AV2.Enabled = False
        Me.Buttons_AV2.FlatAppearance.BorderSize = 0
        Me.Buttons_AV2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttons_AV2.Location = New System.Drawing.Point(262, 186)
        Me.Buttons_AV2.Name = "Buttons_AV2"
        Me.Buttons_AV2.Size = New System.Drawing.Size(112, 52)
        Me.Buttons_AV2.TabIndex = 41
        Me.Buttons_AV2.UseVisualStyleBackColor = True
        Me.Buttons_AV2.Visible = False
        '
        'Buttons_AV5
        '
        Me.Buttons_AV5.BackgroundImage = Global.BelvoTix.My.Resources.Resources.StartButtons5
        Me.Buttons_AV5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buttons_AV5.Enabled = False
        Me.Buttons_AV5.FlatAppearance.BorderSize = 0
        Me.Buttons_AV5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttons_AV5.Location = New System.Drawing.Point(106, 239)
        Me.Buttons_AV5.Name = "Buttons_AV5"
        Me.Buttons_AV5.Size = New System.Drawing.Size(269, 51)
        Me.Buttons_AV5.TabIndex = 42
        Me.Buttons_AV5.UseVisualStyleBackColor = True
        Me.Buttons_AV5.Visible = False
        '
        'Label_Txt
        '
        Me.Label_Txt.AutoSize = True
        Me.Label_Txt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Txt.Location = New System.Drawing.Point(20, 10)
        Me.Label_Txt.MaximumSize = New System.Drawing.Size(400, 10000)
        Me.Label_Txt.Name = "Label_Txt"
        Me.Label_Txt.Size = New System.Drawing.Size(71, 19)
        Me.Label_Txt.TabIndex = 74
        Me.Label_Txt.Text = "Label_Txt"
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Button_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_OK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_OK.Font = New System.Drawing.Font("Georgia", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OK.Location = New System.Drawing.Point(176, 360)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(92, 48)
        Me.Button_OK.TabIndex = 75
        Me.Button_OK.Text = "&OK"
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'LinkLabel_Video
        '
        Me.LinkLabel_Video.AutoSize = True
        Me.LinkLabel_Video.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel_Video.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_Video.Location = New System.Drawing.Point(4, 376)
        Me.LinkLabel_Video.Name = "LinkLabel_Video"
        Me.LinkLabel_Video.Size = New System.Drawing.Size(152, 20)
        Me.LinkLabel_Video.TabIndex = 230
        Me.LinkLabel_Video.TabStop = True
        Me.LinkLabel_Video.Text = "Internet - VIDEO F1"
        '
        'Label_Docs
        '
        Me.Label_Docs.AutoSize = True
        Me.Label_Docs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Docs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Docs.ForeColor = System.Drawing.Color.Blue
        Me.Label_Docs.Location = New System.Drawing.Point(295, 377)
        Me.Label_Docs.Name = "Label_Docs"
        Me.Label_Docs.Size = New System.Drawing.Size(91, 20)
        Me.Label_Docs.TabIndex = 233
        Me.Label_Docs.Text = "Documents"
        Me.Label_Docs.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.*"
        Me.OpenFileDialog1.Filter = "All files (*.*)|*.*"
        '
        'Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(444, 572)
        Me.Controls.Add(Me.Label_Docs)
        Me.Controls.Add(Me.LinkLabel_Video)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Buttons_AV5)
        Me.Controls.Add(Me.Buttons_AV2)
        Me.Controls.Add(Me.Button_StartI)
        Me.Controls.Add(Me.Panel_NumberPad)
        Me.Controls.Add(Me.TextBox_DragNDrop)
        Me.Controls.Add(Me.TextBox_NumberPad)
        Me.Controls.Add(Me.Label_Txt)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(20, 20)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox_DragNDrop As TextBox
    Friend WithEvents Panel_NumberPad As Panel
    Friend WithEvents TextBox_NumberPad As TextBox
    Friend WithEvents Button_StartI As Button
    Friend WithEvents Buttons_AV2 As Button
    Friend WithEvents Buttons_AV5 As Button
    Friend WithEvents Label_Txt As Label
    Friend WithEvents Button_OK As Button
    Friend WithEvents LinkLabel_Video As LinkLabel
    Friend WithEvents Label_Docs As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
