''' <summary>
''' Wraps a regular expression match and reads its capture groups 1 to 9 by position. It returns the
''' current frame, the frame maximum and the percent done as integers, four times and an ETA as raw
''' text, and group 8 as a Single. Each conversion runs on every read, so a non-numeric group throws
''' at that read.
''' </summary>
Public Class LameProgress
Private _m As System.Text.RegularExpressions.Match
Public ReadOnly Property FrameCurrent() As Integer
Get
Return CInt(_m.Groups(1).Value)
End Get
End Property
Public ReadOnly Property FrameMax() As Integer
Get
Return CInt(_m.Groups(2).Value)
End Get
End Property
Public ReadOnly Property PercentDone() As Integer
Get
Return CInt(_m.Groups(3).Value)
End Get
End Property
Public ReadOnly Property CPUTime() As String
Get
Return _m.Groups(4).Value
End Get
End Property
Public ReadOnly Property CPUEstimate() As String
Get
Return _m.Groups(5).Value
End Get
End Property

Public ReadOnly Property REALTime() As String
Get
Return _m.Groups(6).Value
End Get
End Property
Public ReadOnly Property REALEstimate() As String
Get
Return _m.Groups(7).Value
End Get
End Property
Public ReadOnly Property PlayCPU() As Single
Get
Return CSng(_m.Groups(8).Value)
End Get
End Property
Public ReadOnly Property ETA() As String
Get
Return _m.Groups(9).Value
End Get
End Property

Public Sub New(ByVal m As System.Text.RegularExpressions.Match)
_m = m
End Sub
End Class
