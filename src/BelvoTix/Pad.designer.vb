<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pad))
        Me.RichTextBox_Pad = New System.Windows.Forms.RichTextBox()
        Me.Button_ClosePad = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Label_Pad = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SpecialCharacters = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardD = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardE = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardF = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Edition = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cutter = New System.Windows.Forms.ToolStripMenuItem()
        Me.Copier = New System.Windows.Forms.ToolStripMenuItem()
        Me.Paster = New System.Windows.Forms.ToolStripMenuItem()
        Me.Deleter = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllText = New System.Windows.Forms.ToolStripMenuItem()
        Me.Police = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompleteText = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectionOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDefaultPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.Orientation = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_Replay = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Help1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Text_Cover = New System.Windows.Forms.Button()
        Me.TextBox_HoldText = New System.Windows.Forms.TextBox()
        Me.Timer_Writing = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox_Pad
        '
        Me.RichTextBox_Pad.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_Pad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RichTextBox_Pad.Location = New System.Drawing.Point(2, 27)
        Me.RichTextBox_Pad.Name = "RichTextBox_Pad"
        Me.RichTextBox_Pad.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox_Pad.ShowSelectionMargin = True
        Me.RichTextBox_Pad.Size = New System.Drawing.Size(468, 313)
        Me.RichTextBox_Pad.TabIndex = 1
        Me.RichTextBox_Pad.Text = ""
        '
        'Button_ClosePad
        '
        Me.Button_ClosePad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Button_ClosePad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_ClosePad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ClosePad.FlatAppearance.BorderSize = 0
        Me.Button_ClosePad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_ClosePad.Font = New System.Drawing.Font("Georgia", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Button_ClosePad.Location = New System.Drawing.Point(14, 359)
        Me.Button_ClosePad.Name = "Button_ClosePad"
        Me.Button_ClosePad.Size = New System.Drawing.Size(434, 48)
        Me.Button_ClosePad.TabIndex = 2
        Me.Button_ClosePad.Text = "&Cliquez ici quand vous avez terminé d'écrire."
        Me.Button_ClosePad.UseVisualStyleBackColor = False
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label_Pad
        '
        Me.Label_Pad.AutoSize = True
        Me.Label_Pad.Location = New System.Drawing.Point(90, 229)
        Me.Label_Pad.Name = "Label_Pad"
        Me.Label_Pad.Size = New System.Drawing.Size(0, 13)
        Me.Label_Pad.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpecialCharacters, Me.Edition, Me.OpenDefaultPage, Me.Orientation, Me.Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(465, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SpecialCharacters
        '
        Me.SpecialCharacters.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KeyboardD, Me.KeyboardE, Me.KeyboardF, Me.KeyboardI})
        Me.SpecialCharacters.Name = "SpecialCharacters"
        Me.SpecialCharacters.Size = New System.Drawing.Size(120, 20)
        Me.SpecialCharacters.Text = "&Caractères spéciaux"
        '
        'KeyboardD
        '
        Me.KeyboardD.Name = "KeyboardD"
        Me.KeyboardD.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardD.Text = "Deutsch"
        '
        'KeyboardE
        '
        Me.KeyboardE.Name = "KeyboardE"
        Me.KeyboardE.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardE.Text = "Español"
        '
        'KeyboardF
        '
        Me.KeyboardF.Name = "KeyboardF"
        Me.KeyboardF.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardF.Text = "Français"
        '
        'KeyboardI
        '
        Me.KeyboardI.Name = "KeyboardI"
        Me.KeyboardI.Size = New System.Drawing.Size(116, 22)
        Me.KeyboardI.Text = "Italiano"
        '
        'Edition
        '
        Me.Edition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cutter, Me.Copier, Me.Paster, Me.Deleter, Me.SelectAllText, Me.Police})
        Me.Edition.Name = "Edition"
        Me.Edition.Size = New System.Drawing.Size(50, 20)
        Me.Edition.Text = "&Edition"
        '
        'Cutter
        '
        Me.Cutter.Name = "Cutter"
        Me.Cutter.Size = New System.Drawing.Size(201, 22)
        Me.Cutter.Text = "&Couper (Ctrl + X)"
        '
        'Copier
        '
        Me.Copier.Name = "Copier"
        Me.Copier.Size = New System.Drawing.Size(201, 22)
        Me.Copier.Text = "Co&pier (Ctrl + C)"
        '
        'Paster
        '
        Me.Paster.Name = "Paster"
        Me.Paster.Size = New System.Drawing.Size(201, 22)
        Me.Paster.Text = "C&oller (Ctrl + V)"
        '
        'Deleter
        '
        Me.Deleter.Name = "Deleter"
        Me.Deleter.Size = New System.Drawing.Size(201, 22)
        Me.Deleter.Text = "E&ffacer sélection (Suppr)"
        '
        'SelectAllText
        '
        Me.SelectAllText.Name = "SelectAllText"
        Me.SelectAllText.Size = New System.Drawing.Size(201, 22)
        Me.SelectAllText.Text = "Sélectio&nner tout (Ctrl + A)"
        '
        'Police
        '
        Me.Police.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompleteText, Me.SelectionOnly})
        Me.Police.Name = "Police"
        Me.Police.Size = New System.Drawing.Size(201, 22)
        Me.Police.Text = "Po&lice"
        '
        'CompleteText
        '
        Me.CompleteText.Name = "CompleteText"
        Me.CompleteText.Size = New System.Drawing.Size(158, 22)
        Me.CompleteText.Text = "&Texte entier"
        '
        'SelectionOnly
        '
        Me.SelectionOnly.Name = "SelectionOnly"
        Me.SelectionOnly.Size = New System.Drawing.Size(158, 22)
        Me.SelectionOnly.Text = "Texte &sélectionné"
        '
        'OpenDefaultPage
        '
        Me.OpenDefaultPage.Name = "OpenDefaultPage"
        Me.OpenDefaultPage.Size = New System.Drawing.Size(79, 20)
        Me.OpenDefaultPage.Text = "Outil &Internet"
        '
        'Orientation
        '
        Me.Orientation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftRight, Me.RightLeft})
        Me.Orientation.Name = "Orientation"
        Me.Orientation.Size = New System.Drawing.Size(158, 20)
        Me.Orientation.Text = "&Gauche-droite/droite-gauche"
        '
        'LeftRight
        '
        Me.LeftRight.Checked = True
        Me.LeftRight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LeftRight.Name = "LeftRight"
        Me.LeftRight.Size = New System.Drawing.Size(143, 22)
        Me.LeftRight.Text = "&Gauche-droite"
        '
        'RightLeft
        '
        Me.RightLeft.Name = "RightLeft"
        Me.RightLeft.Size = New System.Drawing.Size(143, 22)
        Me.RightLeft.Text = "Droite-gauche"
        '
        'Help
        '
        Me.Help.Name = "Help"
        Me.Help.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.Help.Size = New System.Drawing.Size(41, 20)
        Me.Help.Text = "&Aide"
        '
        'Timer_Replay
        '
        Me.Timer_Replay.Interval = 5000
        '
        'TextBox_Help1
        '
        Me.TextBox_Help1.Location = New System.Drawing.Point(18, 205)
        Me.TextBox_Help1.Multiline = True
        Me.TextBox_Help1.Name = "TextBox_Help1"
        Me.TextBox_Help1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Help1.TabIndex = 11
        Me.TextBox_Help1.Text = resources.GetString("TextBox_Help1.Text")
        Me.TextBox_Help1.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(509, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Text_Cover
        '
        Me.Text_Cover.BackColor = System.Drawing.Color.White
        Me.Text_Cover.Enabled = False
        Me.Text_Cover.FlatAppearance.BorderSize = 0
        Me.Text_Cover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Text_Cover.ForeColor = System.Drawing.Color.White
        Me.Text_Cover.Location = New System.Drawing.Point(4, 29)
        Me.Text_Cover.Name = "Text_Cover"
        Me.Text_Cover.Size = New System.Drawing.Size(444, 309)
        Me.Text_Cover.TabIndex = 14
        Me.Text_Cover.UseVisualStyleBackColor = False
        Me.Text_Cover.Visible = False
        '
        'TextBox_HoldText
        '
        Me.TextBox_HoldText.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_HoldText.Location = New System.Drawing.Point(187, 204)
        Me.TextBox_HoldText.Multiline = True
        Me.TextBox_HoldText.Name = "TextBox_HoldText"
        Me.TextBox_HoldText.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_HoldText.TabIndex = 15
        Me.TextBox_HoldText.Visible = False
        '
        'Timer_Writing
        '
        Me.Timer_Writing.Interval = 1000
        '
        'Pad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.Text_Cover)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox_Help1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.RichTextBox_Pad)
        Me.Controls.Add(Me.Label_Pad)
        Me.Controls.Add(Me.Button_ClosePad)
        Me.Controls.Add(Me.TextBox_HoldText)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(530, 250)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(485, 466)
        Me.MinimizeBox = False
        Me.Name = "Pad"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Bloc-notes Médiacours multilingue"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_ClosePad As Button
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents RichTextBox_Pad As RichTextBox
    Friend WithEvents Label_Pad As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SpecialCharacters As ToolStripMenuItem
    Friend WithEvents KeyboardD As ToolStripMenuItem
    Friend WithEvents KeyboardE As ToolStripMenuItem
    Friend WithEvents KeyboardF As ToolStripMenuItem
    Friend WithEvents KeyboardI As ToolStripMenuItem
    Friend WithEvents Edition As ToolStripMenuItem
    Friend WithEvents Cutter As ToolStripMenuItem
    Friend WithEvents Copier As ToolStripMenuItem
    Friend WithEvents Paster As ToolStripMenuItem
    Friend WithEvents Deleter As ToolStripMenuItem
    Friend WithEvents SelectAllText As ToolStripMenuItem
    Friend WithEvents Police As ToolStripMenuItem
    Friend WithEvents CompleteText As ToolStripMenuItem
    Friend WithEvents SelectionOnly As ToolStripMenuItem
    Friend WithEvents Orientation As ToolStripMenuItem
    Friend WithEvents LeftRight As ToolStripMenuItem
    Friend WithEvents RightLeft As ToolStripMenuItem
    Friend WithEvents Help As ToolStripMenuItem
    Friend WithEvents Timer_Replay As Timer
    Friend WithEvents TextBox_Help1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents OpenDefaultPage As ToolStripMenuItem
    Friend WithEvents Text_Cover As Button
    Friend WithEvents TextBox_HoldText As TextBox
    Friend WithEvents Timer_Writing As Timer
End Class
