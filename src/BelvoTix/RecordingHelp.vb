' Defines the designer-generated part of a Windows Forms form that holds many Button and Label
' pairs, two Panels, five ListBoxes and a public integer position. The constructor builds every
' control through InitializeComponent, so none of these fields may be used before it has run.
' Disposal first releases the designer's component container and then hands off to the base Form,
' which tears down the child controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RecordingHelp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these WithEvents lets handlers bind through Handles clauses, and assigning a
    ''' different control to a field moves those handlers to the new control automatically.
    ''' </summary>
    Friend WithEvents Button_XPGoStart As Button
    Friend WithEvents Label_XPGoStart As Label
    Friend WithEvents Panel_XPHelp1 As Panel
    Friend WithEvents Panel_XPHelp2 As Panel
    Friend WithEvents Label_XR1 As Label
    Friend WithEvents Label_XRGoStart As Label
    Friend WithEvents Button_XR1 As Button
    Friend WithEvents Button_XRGoStart As Button
    Friend WithEvents Label_XR7 As Label
    Friend WithEvents Button_XR7 As Button
    Friend WithEvents Label_XRBack6 As Label
    Friend WithEvents Button_XRBack6 As Button
    Friend WithEvents Label_XR6 As Label
    Friend WithEvents Label_XRNext6 As Label
    Friend WithEvents Button_XRNext6 As Button
    Friend WithEvents Button_XR6 As Button
    Friend WithEvents Label_XRBack5 As Label
    Friend WithEvents Button_XRBack5 As Button
    Friend WithEvents Label_XR5 As Label
    Friend WithEvents Label_XRNext5 As Label
    Friend WithEvents Button_XRNext5 As Button
    Friend WithEvents Button_XR5 As Button
    Friend WithEvents Label_XRBack4 As Label
    Friend WithEvents Button_XRBack4 As Button
    Friend WithEvents Label_XRNext4 As Label
    Friend WithEvents Button_XRNext4 As Button
    Friend WithEvents Label_XR4 As Label
    Friend WithEvents Button_XR4 As Button
    Friend WithEvents Label_XRBack3 As Label
    Friend WithEvents Label_XRNext3 As Label
    Friend WithEvents Button_XRBack3 As Button
    Friend WithEvents Button_XRNext3 As Button
    Friend WithEvents Label_XR3 As Label
    Friend WithEvents Label_XRBack2 As Label
    Friend WithEvents Button_XRBack2 As Button
    Friend WithEvents Button_XR3 As Button
    Friend WithEvents Label_XRBack1 As Label
    Friend WithEvents Label_XRNext2 As Label
    Friend WithEvents Button_XRNext2 As Button
    Friend WithEvents Label_XR2 As Label
    Friend WithEvents Button_XRBack1 As Button
    Friend WithEvents Label_XRNext1 As Label
    Friend WithEvents Button_XR2 As Button
    Friend WithEvents Button_XRNext1 As Button
    Friend WithEvents Button_XP1 As Button
    Friend WithEvents Label_XP1 As Label
    Friend WithEvents Label_info As Label
    Friend WithEvents Label_info2 As Label
    Friend WithEvents Label_info3 As Label
    Friend WithEvents Label_Back7 As Label
    Friend WithEvents Label_Next8 As Label
    Friend WithEvents Button_Next7 As Button
    Friend WithEvents Button_Back8 As Button
    Friend WithEvents Button_Back7 As Button
    Friend WithEvents Button_Next9 As Button
    Friend WithEvents Label_Next9 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents Button_Next8 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Button8 As Button
    ''' <summary>
    ''' These five ListBoxes are laid out by the designer like the buttons and labels and follow the
    ''' same WithEvents rule.
    ''' </summary>
    Friend WithEvents ListBox_FR As ListBox
    Friend WithEvents ListBox_EN As ListBox
    Friend WithEvents ListBox_IT As ListBox
    Friend WithEvents ListBox_ES As ListBox
    Friend WithEvents ListBox_DE As ListBox

    ''' <summary>
    ''' Pos is a public field with no checks on its range, so any caller may set it; it starts at 0,
    ''' the Integer default, until something assigns it.
    ''' </summary>
    Public Pos As Integer

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents field refers to a live control
    ''' before other code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if releasing the component container
        ' throws.
        Try
            ' Managed components are released only when disposing is True, so a finalizer call
            ' skips them; the Nothing check covers forms whose designer never created the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
