' Part of the audio/video form: each end-load timer tick resets the form to its start, and the
' hide button is shown only for video, captioned from text entry 121 or left blank.
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    Private Sub Timer_EndLoad_Tick(sender As Object, e As EventArgs) Handles Timer_EndLoad.Tick
        ResetToStart()
    End Sub
    Private Sub ShowButtonHide(ShowText As Boolean)
        If IsVideo Then
            If ShowText Then
                Button_Hide.Text = GetText(121, 1, False)
            Else
                Button_Hide.Text = ""
            End If
            Button_Hide.Show()
        End If
    End Sub
End Class
