' Declares a Windows Forms window whose constructor builds its controls through
' InitializeComponent and whose Dispose releases the component container before the base form
' cleans up. The remaining fields hold event-wired control references and form-level state,
' including a public string array and public flags and byte counters that other code can read or
' set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Images
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form release its handle and child controls even if disposing the
        ' container throws.
        Try
            ' The container is released only on an explicit dispose, not during finalization, and
            ' only if one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BackgroundWorker_PlayRecord As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button_Buttons1 As System.Windows.Forms.Button
    Friend WithEvents Button_Backdrop As System.Windows.Forms.Button
    Friend WithEvents UserControls_Instructions As System.Windows.Forms.Label
    Friend WithEvents UserControls_Shadow As System.Windows.Forms.Button
    Friend WithEvents Label_Reload As System.Windows.Forms.Label
    Friend WithEvents Panel_TextDisplay As System.Windows.Forms.Panel
    Friend WithEvents Mask As System.Windows.Forms.Button
    Friend WithEvents LeftBorder As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button_Base As Button

    Dim ThisTextBox As TextBox
    Dim CounterValue As String
    ''' <summary>
    ''' Bounds are inclusive upper indices, so the array holds 10 rows of 9 columns, 90 strings in
    ''' all.
    ''' </summary>
    Public Pdetails(9, 8) As String
    Dim CountDown As Integer
    Dim TheWidth As Integer
    Dim TheHeight As Integer
    Dim ClosedDoorSize As Integer
    Dim Increment As Boolean
    Dim PhaseOver As Boolean
    Dim PlayStarted As Boolean
    Dim PausedByTeacher As Boolean
    Dim ResizingWebDoc As Boolean
    ''' <summary>
    ''' As Byte fields these hold 0 to 255, and assigning outside that range raises an overflow
    ''' exception unless integer checks are off.
    ''' </summary>
    Dim DragNo, DropNo As Byte
    Dim PhaseNumber As Byte
    Dim Acounter As Byte
    Dim TaskNo As Byte
    Dim TaskCount As Byte
    Dim StrTaskCount As String
    Public AutoSave, Exercise, Docs As Boolean
    Public Nombre, Total As Byte
End Class
