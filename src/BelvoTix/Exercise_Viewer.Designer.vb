<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Exercise_Viewer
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
        Me.ListView_Exercises = New System.Windows.Forms.ListView()
        Me.Exercises = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Marks = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer_Request = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Request = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ListView_Exercises
        '
        Me.ListView_Exercises.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ListView_Exercises.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Exercises, Me.Marks})
        Me.ListView_Exercises.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView_Exercises.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Exercises.ForeColor = System.Drawing.Color.Black
        Me.ListView_Exercises.FullRowSelect = True
        Me.ListView_Exercises.GridLines = True
        Me.ListView_Exercises.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView_Exercises.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Exercises.MultiSelect = False
        Me.ListView_Exercises.Name = "ListView_Exercises"
        Me.ListView_Exercises.Size = New System.Drawing.Size(506, 328)
        Me.ListView_Exercises.TabIndex = 2
        Me.ListView_Exercises.UseCompatibleStateImageBehavior = False
        Me.ListView_Exercises.View = System.Windows.Forms.View.Details
        '
        'Exercises
        '
        Me.Exercises.Text = "Exercise"
        Me.Exercises.Width = 420
        '
        'Marks
        '
        Me.Marks.Text = "Result"
        Me.Marks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Marks.Width = 80
        '
        'Timer_Request
        '
        '
        'TextBox_Request
        '
        Me.TextBox_Request.Location = New System.Drawing.Point(127, 151)
        Me.TextBox_Request.Multiline = True
        Me.TextBox_Request.Name = "TextBox_Request"
        Me.TextBox_Request.Size = New System.Drawing.Size(248, 20)
        Me.TextBox_Request.TabIndex = 7
        Me.TextBox_Request.Visible = False
        '
        'Exercise_Viewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 322)
        Me.Controls.Add(Me.ListView_Exercises)
        Me.Controls.Add(Me.TextBox_Request)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(400, 40)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Exercise_Viewer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Exercise_Viewer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView_Exercises As System.Windows.Forms.ListView
    Friend WithEvents Exercises As System.Windows.Forms.ColumnHeader
    Friend WithEvents Marks As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer_Request As System.Windows.Forms.Timer
    Friend WithEvents TextBox_Request As System.Windows.Forms.TextBox
End Class
