' Fills the help form's labels with text looked up by numeric id through GetVolText, choosing one
' of two label sets by whether WinVerNo equals 5. Within a set, labels with the same role share an
' id: every Back label gets 96 and the Next labels mostly get 32. The numbered step labels take
' their own ids in sequence. When the default language is ESPAÑOL, each Next label that gets id 32
' is also shifted 32 pixels left. The shift subtracts from the current position, so each call of
' SetLabels on the same form moves those labels again.
Imports System.Windows.Forms

Partial Public Class RecordingHelp
    Inherits System.Windows.Forms.Form

    Private Sub SetLabels()
        ' trans starts as False and becomes True only for the ESPAÑOL language string. It controls
        ' only the leftward shift of the Next labels, never which text is loaded.
        Dim trans As Boolean
        If DefaultLanguage = "ESPAÑOL" Then trans = True
        ' A WinVerNo of 5 fills Label_info, Label_info3 and the Label_XP/Label_XR labels. Any
        ' other value fills Label_info2 and the Label_Back/Label_Next/numbered labels. The labels
        ' of the set that is not chosen keep whatever text they had.
        If WinVerNo = 5 Then
            Label_info.Text = GetVolText(56, 0, False)
            Label_info3.Text = GetVolText(56, 0, False)
            Label_XPBack1.Text = GetVolText(96, 0, False)
            Label_XPBack2.Text = GetVolText(96, 0, False)
            Label_XPBack3.Text = GetVolText(96, 0, False)
            Label_XPBack4.Text = GetVolText(96, 0, False)
            Label_XPBack5.Text = GetVolText(96, 0, False)
            Label_XPBack6.Text = GetVolText(96, 0, False)
            Label_XPGoStart.Text = GetVolText(128, 0, False)
            Label_XRGoStart.Text = GetVolText(128, 0, False)
            ' Left is decremented rather than assigned. A label at Left 400 ends at 368 after one
            ' call, and would reach 336 if SetLabels ran again.
            Label_XPNext1.Text = GetVolText(32, 0, False)
            If trans Then Label_XPNext1.Left -= 32
            Label_XPNext2.Text = GetVolText(32, 0, False)
            If trans Then Label_XPNext2.Left -= 32
            Label_XPNext3.Text = GetVolText(32, 0, False)
            If trans Then Label_XPNext3.Left -= 32
            Label_XPNext4.Text = GetVolText(32, 0, False)
            If trans Then Label_XPNext4.Left -= 32
            Label_XPNext5.Text = GetVolText(32, 0, False)
            If trans Then Label_XPNext5.Left -= 32
            Label_XPNext6.Text = GetVolText(32, 0, False)
            If trans Then Label_XPNext6.Left -= 32
            Label_XRNext1.Text = GetVolText(32, 0, False)
            If trans Then Label_XRNext1.Left -= 32
            Label_XRNext2.Text = GetVolText(32, 0, False)
            If trans Then Label_XRNext2.Left -= 32
            Label_XRNext3.Text = GetVolText(32, 0, False)
            If trans Then Label_XRNext3.Left -= 32
            Label_XRNext4.Text = GetVolText(32, 0, False)
            If trans Then Label_XRNext4.Left -= 32
            Label_XRNext5.Text = GetVolText(32, 0, False)
            If trans Then Label_XRNext5.Left -= 32
            Label_XRNext6.Text = GetVolText(32, 0, False)
            If trans Then Label_XRNext6.Left -= 32
            Label_XRNext1.Text = GetVolText(32, 0, False)
            Label_XRNext2.Text = GetVolText(32, 0, False)
            Label_XRNext3.Text = GetVolText(32, 0, False)
            Label_XRNext4.Text = GetVolText(32, 0, False)
            Label_XRNext5.Text = GetVolText(32, 0, False)
            Label_XRNext6.Text = GetVolText(32, 0, False)
            ' Step texts use consecutive ids: Label_XP1 to Label_XP7 take 68 to 74, and Label_XR1
            ' to Label_XR7 continue at 75 to 81.
            Label_XP1.Text = GetVolText(68, 0, False)
            Label_XP2.Text = GetVolText(69, 0, False)
            Label_XP3.Text = GetVolText(70, 0, False)
            Label_XP4.Text = GetVolText(71, 0, False)
            Label_XP5.Text = GetVolText(72, 0, False)
            Label_XP6.Text = GetVolText(73, 0, False)
            Label_XP7.Text = GetVolText(74, 0, False)
            Label_XR1.Text = GetVolText(75, 0, False)
            Label_XR2.Text = GetVolText(76, 0, False)
            Label_XR3.Text = GetVolText(77, 0, False)
            Label_XR4.Text = GetVolText(78, 0, False)
            Label_XR5.Text = GetVolText(79, 0, False)
            Label_XR6.Text = GetVolText(80, 0, False)
            Label_XR7.Text = GetVolText(81, 0, False)
        Else
            Label_info2.Text = GetVolText(56, 0, False)
            Label_Back1.Text = GetVolText(96, 0, False)
            Label_Back2.Text = GetVolText(96, 0, False)
            Label_Back3.Text = GetVolText(96, 0, False)
            Label_Back4.Text = GetVolText(96, 0, False)
            Label_Back5.Text = GetVolText(96, 0, False)
            Label_Back6.Text = GetVolText(96, 0, False)
            Label_Back7.Text = GetVolText(96, 0, False)
            Label_Back8.Text = GetVolText(96, 0, False)
            Label_Back9.Text = GetVolText(96, 0, False)
            Label_Next1.Text = GetVolText(32, 0, False)
            If trans Then Label_Next1.Left -= 32
            Label_Next2.Text = GetVolText(32, 0, False)
            If trans Then Label_Next2.Left -= 32
            Label_Next3.Text = GetVolText(32, 0, False)
            If trans Then Label_Next3.Left -= 32
            Label_Next4.Text = GetVolText(32, 0, False)
            If trans Then Label_Next4.Left -= 32
            Label_Next5.Text = GetVolText(32, 0, False)
            If trans Then Label_Next5.Left -= 32
            Label_Next6.Text = GetVolText(32, 0, False)
            If trans Then Label_Next6.Left -= 32
            Label_Next7.Text = GetVolText(32, 0, False)
            If trans Then Label_Next7.Left -= 32
            Label_Next8.Text = GetVolText(32, 0, False)
            If trans Then Label_Next8.Left -= 32
            Label_Next9.Text = GetVolText(32, 0, False)
            If trans Then Label_Next9.Left -= 32
            ' Label_Next10 takes id 102 instead of the shared Next id 32 and has no Spanish shift,
            ' so its position is never changed here.
            Label_Next10.Text = GetVolText(102, 0, False)
            ' Label1 and Label10 take ids 57 and 58, and Label2 through Label9 take 60 through 67
            ' in order.
            Label1.Text = GetVolText(57, 0, False)
            Label10.Text = GetVolText(58, 0, False)
            Label2.Text = GetVolText(60, 0, False)
            Label3.Text = GetVolText(61, 0, False)
            Label4.Text = GetVolText(62, 0, False)
            Label5.Text = GetVolText(63, 0, False)
            Label6.Text = GetVolText(64, 0, False)
            Label7.Text = GetVolText(65, 0, False)
            Label8.Text = GetVolText(66, 0, False)
            Label9.Text = GetVolText(67, 0, False)
        End If
    End Sub

End Class
