' Focuses the Request form when shown, preselecting any text box contents, and resets the text box
' width through ScaleUp on close.
Imports System.Windows.Forms

Public Class Request

    Private Sub Request_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        TextBox1.Width = ScaleUp(255, False)
    End Sub

    Private Sub Request_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Button1.Focus()
        If Not TextBox1.Text = Nothing Then
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = TextBox1.Text.Length
        End If
        ' When TextBox1 is hidden, focus stays on Button1.
        If TextBox1.Visible Then TextBox1.Focus()
        SetForegroundWindow(Handle)
    End Sub

End Class
