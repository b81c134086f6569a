<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Teacher_Console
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
        Me.Label_Student = New System.Windows.Forms.Label()
        Me.Button_StudentBackground = New System.Windows.Forms.Button()
        Me.Label_ExerciseName = New System.Windows.Forms.Label()
        Me.Button_ExerciseNameBackground = New System.Windows.Forms.Button()
        Me.ListView_Recordings = New System.Windows.Forms.ListView()
        Me.Recordings = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RecordingMarks = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button_Listen = New System.Windows.Forms.Button()
        Me.SoundPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ListView_WrittenWork = New System.Windows.Forms.ListView()
        Me.WrittenWork = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.WrittenMarks = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button_DisplayText = New System.Windows.Forms.Button()
        Me.ExName = New System.Windows.Forms.Label()
        Me.ExFrame = New System.Windows.Forms.Button()
        Me.Label_Mark = New System.Windows.Forms.Label()
        Me.Button_Back3 = New System.Windows.Forms.Button()
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Student
        '
        Me.Label_Student.AutoSize = True
        Me.Label_Student.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_Student.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Student.Location = New System.Drawing.Point(440, 24)
        Me.Label_Student.Name = "Label_Student"
        Me.Label_Student.Size = New System.Drawing.Size(60, 18)
        Me.Label_Student.TabIndex = 0
        Me.Label_Student.Text = "Student"
        '
        'Button_StudentBackground
        '
        Me.Button_StudentBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_StudentBackground.Enabled = False
        Me.Button_StudentBackground.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_StudentBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_StudentBackground.Location = New System.Drawing.Point(410, 16)
        Me.Button_StudentBackground.Name = "Button_StudentBackground"
        Me.Button_StudentBackground.Size = New System.Drawing.Size(120, 34)
        Me.Button_StudentBackground.TabIndex = 1
        Me.Button_StudentBackground.TabStop = False
        Me.Button_StudentBackground.UseVisualStyleBackColor = False
        '
        'Label_ExerciseName
        '
        Me.Label_ExerciseName.AutoSize = True
        Me.Label_ExerciseName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_ExerciseName.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExerciseName.Location = New System.Drawing.Point(440, 66)
        Me.Label_ExerciseName.Name = "Label_ExerciseName"
        Me.Label_ExerciseName.Size = New System.Drawing.Size(60, 18)
        Me.Label_ExerciseName.TabIndex = 2
        Me.Label_ExerciseName.Text = "Exercise"
        '
        'Button_ExerciseNameBackground
        '
        Me.Button_ExerciseNameBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_ExerciseNameBackground.Enabled = False
        Me.Button_ExerciseNameBackground.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button_ExerciseNameBackground.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ExerciseNameBackground.Location = New System.Drawing.Point(410, 58)
        Me.Button_ExerciseNameBackground.Name = "Button_ExerciseNameBackground"
        Me.Button_ExerciseNameBackground.Size = New System.Drawing.Size(120, 34)
        Me.Button_ExerciseNameBackground.TabIndex = 3
        Me.Button_ExerciseNameBackground.TabStop = False
        Me.Button_ExerciseNameBackground.UseVisualStyleBackColor = False
        '
        'ListView_Recordings
        '
        Me.ListView_Recordings.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView_Recordings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Recordings, Me.RecordingMarks})
        Me.ListView_Recordings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView_Recordings.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Recordings.ForeColor = System.Drawing.Color.Black
        Me.ListView_Recordings.FullRowSelect = True
        Me.ListView_Recordings.GridLines = True
        Me.ListView_Recordings.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_Recordings.HideSelection = False
        Me.ListView_Recordings.Location = New System.Drawing.Point(20, 110)
        Me.ListView_Recordings.MultiSelect = False
        Me.ListView_Recordings.Name = "ListView_Recordings"
        Me.ListView_Recordings.Size = New System.Drawing.Size(480, 160)
        Me.ListView_Recordings.TabIndex = 4
        Me.ListView_Recordings.UseCompatibleStateImageBehavior = False
        Me.ListView_Recordings.View = System.Windows.Forms.View.Details
        '
        'Recordings
        '
        Me.Recordings.Text = ""
        Me.Recordings.Width = 390
        '
        'RecordingMarks
        '
        Me.RecordingMarks.Text = ""
        Me.RecordingMarks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RecordingMarks.Width = 80
        '
        'Button_Listen
        '
        Me.Button_Listen.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Listen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Listen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Listen.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Listen.Location = New System.Drawing.Point(20, 278)
        Me.Button_Listen.Name = "Button_Listen"
        Me.Button_Listen.Size = New System.Drawing.Size(150, 46)
        Me.Button_Listen.TabIndex = 5
        Me.Button_Listen.Text = "Play"
        Me.Button_Listen.UseVisualStyleBackColor = False
        '
        'SoundPlayer
        '
        Me.SoundPlayer.Enabled = True
        Me.SoundPlayer.Location = New System.Drawing.Point(190, 278)
        Me.SoundPlayer.Name = "SoundPlayer"
        Me.SoundPlayer.Size = New System.Drawing.Size(229, 46)
        Me.SoundPlayer.TabIndex = 6
        '
        'ListView_WrittenWork
        '
        Me.ListView_WrittenWork.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView_WrittenWork.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.WrittenWork, Me.WrittenMarks})
        Me.ListView_WrittenWork.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView_WrittenWork.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_WrittenWork.ForeColor = System.Drawing.Color.Black
        Me.ListView_WrittenWork.FullRowSelect = True
        Me.ListView_WrittenWork.GridLines = True
        Me.ListView_WrittenWork.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView_WrittenWork.HideSelection = False
        Me.ListView_WrittenWork.Location = New System.Drawing.Point(20, 340)
        Me.ListView_WrittenWork.MultiSelect = False
        Me.ListView_WrittenWork.Name = "ListView_WrittenWork"
        Me.ListView_WrittenWork.Size = New System.Drawing.Size(480, 160)
        Me.ListView_WrittenWork.TabIndex = 7
        Me.ListView_WrittenWork.UseCompatibleStateImageBehavior = False
        Me.ListView_WrittenWork.View = System.Windows.Forms.View.Details
        '
        'WrittenWork
        '
        Me.WrittenWork.Text = ""
        Me.WrittenWork.Width = 390
        '
        'WrittenMarks
        '
        Me.WrittenMarks.Text = ""
        Me.WrittenMarks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WrittenMarks.Width = 80
        '
        'Button_DisplayText
        '
        Me.Button_DisplayText.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_DisplayText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_DisplayText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_DisplayText.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DisplayText.Location = New System.Drawing.Point(20, 508)
        Me.Button_DisplayText.Name = "Button_DisplayText"
        Me.Button_DisplayText.Size = New System.Drawing.Size(150, 46)
        Me.Button_DisplayText.TabIndex = 8
        Me.Button_DisplayText.Text = "Text"
        Me.Button_DisplayText.UseVisualStyleBackColor = False
        '
        'ExName
        '
        Me.ExName.AutoSize = True
        Me.ExName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExName.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExName.Location = New System.Drawing.Point(484, 568)
        Me.ExName.Name = "ExName"
        Me.ExName.Size = New System.Drawing.Size(60, 18)
        Me.ExName.TabIndex = 9
        Me.ExName.Text = "Exercise"
        '
        'ExFrame
        '
        Me.ExFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExFrame.Enabled = False
        Me.ExFrame.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ExFrame.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExFrame.Location = New System.Drawing.Point(454, 560)
        Me.ExFrame.Name = "ExFrame"
        Me.ExFrame.Size = New System.Drawing.Size(120, 34)
        Me.ExFrame.TabIndex = 10
        Me.ExFrame.TabStop = False
        Me.ExFrame.UseVisualStyleBackColor = False
        '
        'Label_Mark
        '
        Me.Label_Mark.AutoSize = True
        Me.Label_Mark.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_Mark.Font = New System.Drawing.Font("Georgia", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mark.Location = New System.Drawing.Point(20, 568)
        Me.Label_Mark.Name = "Label_Mark"
        Me.Label_Mark.Size = New System.Drawing.Size(60, 18)
        Me.Label_Mark.TabIndex = 11
        Me.Label_Mark.Text = ""
        '
        'Button_Back3
        '
        Me.Button_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button_Back3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Back3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Back3.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Back3.Location = New System.Drawing.Point(20, 680)
        Me.Button_Back3.Name = "Button_Back3"
        Me.Button_Back3.Size = New System.Drawing.Size(150, 41)
        Me.Button_Back3.TabIndex = 12
        Me.Button_Back3.Text = "Back"
        Me.Button_Back3.UseVisualStyleBackColor = False
        '
        'Teacher_Console
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.Controls.Add(Me.Label_Student)
        Me.Controls.Add(Me.Button_StudentBackground)
        Me.Controls.Add(Me.Label_ExerciseName)
        Me.Controls.Add(Me.Button_ExerciseNameBackground)
        Me.Controls.Add(Me.ListView_Recordings)
        Me.Controls.Add(Me.Button_Listen)
        Me.Controls.Add(Me.SoundPlayer)
        Me.Controls.Add(Me.ListView_WrittenWork)
        Me.Controls.Add(Me.Button_DisplayText)
        Me.Controls.Add(Me.ExName)
        Me.Controls.Add(Me.ExFrame)
        Me.Controls.Add(Me.Label_Mark)
        Me.Controls.Add(Me.Button_Back3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Teacher_Console"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Teacher_Console"
        CType(Me.SoundPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Student As System.Windows.Forms.Label
    Friend WithEvents Button_StudentBackground As System.Windows.Forms.Button
    Friend WithEvents Label_ExerciseName As System.Windows.Forms.Label
    Friend WithEvents Button_ExerciseNameBackground As System.Windows.Forms.Button
    Friend WithEvents ListView_Recordings As System.Windows.Forms.ListView
    Friend WithEvents Recordings As System.Windows.Forms.ColumnHeader
    Friend WithEvents RecordingMarks As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_Listen As System.Windows.Forms.Button
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ListView_WrittenWork As System.Windows.Forms.ListView
    Friend WithEvents WrittenWork As System.Windows.Forms.ColumnHeader
    Friend WithEvents WrittenMarks As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_DisplayText As System.Windows.Forms.Button
    Friend WithEvents ExName As System.Windows.Forms.Label
    Friend WithEvents ExFrame As System.Windows.Forms.Button
    Friend WithEvents Label_Mark As System.Windows.Forms.Label
    Friend WithEvents Button_Back3 As System.Windows.Forms.Button
End Class
