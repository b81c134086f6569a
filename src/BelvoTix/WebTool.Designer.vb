<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebTool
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
        Me.Timer_Progress = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'block10
        '
        Me.block10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block10.FlatAppearance.BorderSize = 0
        Me.block10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block10.Location = New System.Drawing.Point(554, 2)
        Me.block10.Name = "block10"
        Me.block10.Size = New System.Drawing.Size(20, 20)
        Me.block10.TabIndex = 223
        Me.block10.UseVisualStyleBackColor = False
        Me.block10.Visible = False
        '
        'block9
        '
        Me.block9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block9.FlatAppearance.BorderSize = 0
        Me.block9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block9.Location = New System.Drawing.Point(528, 2)
        Me.block9.Name = "block9"
        Me.block9.Size = New System.Drawing.Size(20, 20)
        Me.block9.TabIndex = 222
        Me.block9.UseVisualStyleBackColor = False
        Me.block9.Visible = False
        '
        'block8
        '
        Me.block8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block8.FlatAppearance.BorderSize = 0
        Me.block8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block8.Location = New System.Drawing.Point(502, 2)
        Me.block8.Name = "block8"
        Me.block8.Size = New System.Drawing.Size(20, 20)
        Me.block8.TabIndex = 221
        Me.block8.UseVisualStyleBackColor = False
        Me.block8.Visible = False
        '
        'block7
        '
        Me.block7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block7.FlatAppearance.BorderSize = 0
        Me.block7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block7.Location = New System.Drawing.Point(476, 2)
        Me.block7.Name = "block7"
        Me.block7.Size = New System.Drawing.Size(20, 20)
        Me.block7.TabIndex = 220
        Me.block7.UseVisualStyleBackColor = False
        Me.block7.Visible = False
        '
        'block6
        '
        Me.block6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block6.FlatAppearance.BorderSize = 0
        Me.block6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block6.Location = New System.Drawing.Point(450, 2)
        Me.block6.Name = "block6"
        Me.block6.Size = New System.Drawing.Size(20, 20)
        Me.block6.TabIndex = 219
        Me.block6.UseVisualStyleBackColor = False
        Me.block6.Visible = False
        '
        'block5
        '
        Me.block5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block5.FlatAppearance.BorderSize = 0
        Me.block5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block5.Location = New System.Drawing.Point(424, 2)
        Me.block5.Name = "block5"
        Me.block5.Size = New System.Drawing.Size(20, 20)
        Me.block5.TabIndex = 218
        Me.block5.UseVisualStyleBackColor = False
        Me.block5.Visible = False
        '
        'block4
        '
        Me.block4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block4.FlatAppearance.BorderSize = 0
        Me.block4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block4.Location = New System.Drawing.Point(398, 2)
        Me.block4.Name = "block4"
        Me.block4.Size = New System.Drawing.Size(20, 20)
        Me.block4.TabIndex = 217
        Me.block4.UseVisualStyleBackColor = False
        Me.block4.Visible = False
        '
        'block3
        '
        Me.block3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block3.FlatAppearance.BorderSize = 0
        Me.block3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block3.Location = New System.Drawing.Point(372, 2)
        Me.block3.Name = "block3"
        Me.block3.Size = New System.Drawing.Size(20, 20)
        Me.block3.TabIndex = 216
        Me.block3.UseVisualStyleBackColor = False
        Me.block3.Visible = False
        '
        'block2
        '
        Me.block2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block2.FlatAppearance.BorderSize = 0
        Me.block2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block2.Location = New System.Drawing.Point(346, 2)
        Me.block2.Name = "block2"
        Me.block2.Size = New System.Drawing.Size(20, 20)
        Me.block2.TabIndex = 215
        Me.block2.UseVisualStyleBackColor = False
        Me.block2.Visible = False
        '
        'block1
        '
        Me.block1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.block1.FlatAppearance.BorderSize = 0
        Me.block1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.block1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.block1.Location = New System.Drawing.Point(320, 2)
        Me.block1.Name = "block1"
        Me.block1.Size = New System.Drawing.Size(20, 20)
        Me.block1.TabIndex = 214
        Me.block1.UseVisualStyleBackColor = False
        Me.block1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(250, 250)
        Me.WebBrowser1.TabIndex = 225
        '
        'WebTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 562)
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
        Me.Controls.Add(Me.WebBrowser1)
        Me.ControlBox = False
        Me.DoubleBuffered = True
        Me.Name = "WebTool"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Document"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents block10 As Button
    Friend WithEvents block9 As Button
    Friend WithEvents block8 As Button
    Friend WithEvents block7 As Button
    Friend WithEvents block6 As Button
    Friend WithEvents block5 As Button
    Friend WithEvents block4 As Button
    Friend WithEvents block3 As Button
    Friend WithEvents block2 As Button
    Friend WithEvents block1 As Button
    Friend WithEvents Timer_Progress As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
