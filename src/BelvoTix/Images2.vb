Option Explicit On

Public Class Images2

	Public Sub FitText(ByVal txt As String)

		If R2L > 0 Then
			RichTextBox1.RightToLeft = RightToLeft.Yes
			Label1.RightToLeft = RightToLeft.Yes
		Else
			RichTextBox1.RightToLeft = RightToLeft.No
			Label1.RightToLeft = RightToLeft.No
		End If

		'Remove leading and trailing CRLF that would create extra lines
		txt = txt.Trim()

		txt = restoreCRLF(txt)

		'Look at the height of the label
		Label1.Text = txt
		' Label1 has AutoSize with its width fixed at 414, so its height measures the wrapped
		' text. Above the scaled 360 limit, the scrolling box is used instead.
		If Label1.Height > ScaleUp(360, True) Then
			'If it's too big, replace it with the scroller
			RichTextBox1.Text = txt
			Label1.Hide()
			RichTextBox1.Height = ScaleUp(360, True)
			Mask.Height = ScaleUp(360, True)
			LeftBorder.Height = ScaleUp(360, True)
			Button_Base.Height = ScaleUp(405, True)
			Panel_TextDisplay.Height = ScaleUp(405, True)
			RichTextBox1.ScrollToCaret()
			RichTextBox1.Show()
			Mask.Show()
			LeftBorder.Show()
		Else
			'We need to redo the text display to make it smaller
			RichTextBox1.Hide()
			Mask.Hide()
			LeftBorder.Hide()
			' The base and panel keep a scaled 45 margin below the label.
			Button_Base.Height = Label1.Height + ScaleUp(45, True)
			Panel_TextDisplay.Height = Button_Base.Height
			Label1.Show()
		End If

		Panel_TextDisplay.Show()
		Me.Height = Panel_TextDisplay.Height + ScaleUp(40, True)
		Me.Update()
	End Sub

	Private Sub Images2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'Set the location
		Top = ScaleUp(15, True)
		SoundPlayer.Left = ScaleUp(107, False)
        SoundPlayer.Top = ScaleUp(214, True)
        SoundPlayer.Width = ScaleUp(229, False)
        SoundPlayer.Height = ScaleUp(45, True)
        If Not WebTool.Visible Then
			Left = Images.Left + ScaleUp(500, False)
		Else
			' Owned by WebTool so it stays above it, and placed 520 scaled units from the primary
			' screen's right edge.
			Owner = WebTool
			Left = Screen.PrimaryScreen.Bounds.Width - ScaleUp(520, False)
		End If

		SetButtons()
	End Sub

	Private Sub SetButtons()

		Recording_Instructions.Text = GetText(108, 0, False)

	End Sub

	Private Sub RichTextBox_DisplayText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
		Button_Base.Focus()
	End Sub
End Class
