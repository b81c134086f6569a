Public Class Keyboards
    'Gère le clic de toute une série de boutons.
    Private Sub shared_Click(sender As Object, e As EventArgs) Handles ERGuillemet.Click, DLICommas.Click, DRICommas.Click, ILICommas.Click, IRICommas.Click, DÄ.Click, DÜ.Click, DÖ.Click, IÙ.Click, IÀ.Click, IÈ.Click, IÌ.Click, IÒ.Click, IÉ.Click, IÓ.Click, IÎ.Click, EÉ.Click, ELICommas.Click, ERICommas.Click, ELGuillemet.Click, EÎ.Click, EÜ.Click, EÑ.Click, EÓ.Click, EÍ.Click, EÁ.Click, EÚ.Click, NQMark.Click, IQMark.Click, NExclamation.Click, IExclamation.Click, DSS.Click, FÇ.Click, FË.Click, FQuestionMark.Click, FÛ.Click, FÊ.Click, FÈ.Click, FÂ.Click, FÎ.Click, FÜ.Click, FÙ.Click, FÔ.Click, FÏ.Click, FÀ.Click, FRGuillemet.Click, FÉ.Click, FLGuillemet.Click, FColon.Click, FSemicolon.Click, FExclamationMark.Click, FCadratin.Click, DLSIComma.Click, DRSIComma.Click, DLSGuillemet.Click, DRSGuillemet.Click, DLGuillemet.Click, DRGuillemet.Click, IRGuillemet.Click, ILGuillemet.Click
        Const VK_SHIFT = &H10
        Dim [char] As String
        Dim space As Byte = 0

        'Insère le caractère dans le Pad à la position de caret.
        'On pourrais également insérer les caractères avec des 'Keybd_Event'.
        If GetKeyState(VK_SHIFT) <> 0 And GetKeyState(VK_SHIFT) <> 1 And sender.name.ToString.Length < 3 Then
            ' With Shift down, GetKeyState has its high bit set and is neither 0 nor 1. Two-letter
            ' names such as "EÉ" then give their upper-case second letter, and longer names always
            ' insert the button text.
            [char] = sender.Name.ToString.Chars(1)
        Else
            [char] = sender.Text
        End If
        'On insère un espace insécable pour avoir la mise en page correcte lorsqu'on insère un caractère spécial du type «, !, ?, : et ;
        If sender.name.ToString.Chars(0) = "F" Then
            If [char] = "»" Or [char] = "?" Or [char] = "!" Or [char] = ";" Or [char] = ":" Then
                ' French panel only: the non-breaking space goes before closing marks and after
                ' "«" and the dash, so two characters are inserted.
                [char] = ChrW(&HA0) & [char]
                space = 1
            End If
            If [char] = "«" Or [char] = "—" Then
                [char] = [char] & ChrW(&HA0)
                space = 1
            End If
        End If
        Dim s As String = Pad.RichTextBox_Pad.Text
        s = s.Insert(CharPos, [char])
        Pad.RichTextBox_Pad.Text = s
        Pad.RichTextBox_Pad.Focus()
        ' The caret moves past the whole insertion: with CharPos 4, a French "?" inserts two
        ' characters and the caret lands at 6.
        Pad.RichTextBox_Pad.Select(CharPos + 1 + space, 0)
        CharPos = CharPos + 1 + space
    End Sub

    Private Sub Keyboards_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets Escape reach the form even when a button has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Keyboards_Load(sender As Object, e As EventArgs) Handles Me.Load
        'On place la fenêtre par rapport à la fenêtre visible
        If Images.Visible Then
            ' The keyboard opens offset from the first visible window, falling back to
            ' Audio_Video.
            Me.Left = (Images.Left + ScaleUp(500, False))
            Me.Top = (Images.Top + ScaleUp(50, True))
        ElseIf Teacher_Console.Visible Then
            Me.Left = (Teacher_Console.Left + ScaleUp(500, False))
            Me.Top = (Teacher_Console.Top + ScaleUp(50, True))
        Else
            Me.Left = (Audio_Video.Left + ScaleUp(500, False))
            Me.Top = (Audio_Video.Top + ScaleUp(50, True))
        End If
    End Sub
End Class
