' Holds the designer-generated half of a Windows Forms window: a Dispose override that releases
' the designer's component container, the WithEvents fields for its buttons, panels, labels, text
' boxes and UI timers, and a block of playback, timing and state fields. Dispose frees the
' container before the base form cleans up its own handle and child controls. Every field starts
' at its type's default (0, False or Nothing) until the class assigns it.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports WMPLib
Imports NAudio
Imports ManagedWinapi
Imports System.Threading
Imports CefSharp.WinForms
Imports System.Web
Imports AxWMPLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone; components stays Nothing when the form needed no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call destroys the window handle and disposes the child controls, so it has
            ' to run last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to these controls, and assigning a
    ''' different control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Arrow_Button As Button
    Friend WithEvents Button_Next As Button
    Friend WithEvents Panel_Player As Panel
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
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents Timer_TaskPreview As System.Windows.Forms.Timer
    Friend WithEvents Panel_RoundShape As Panel
    Friend WithEvents Label_Branelio As Label
    Friend WithEvents Label_System As Label
    Friend WithEvents Button_RoundShape As Button
    Friend WithEvents Button_Buttons_Bottom As Button
    Friend WithEvents Button_Backdrop As Button
    Friend WithEvents Panel_ShowTask As Panel
    Friend WithEvents Label_ShowTask As Label
    Friend WithEvents Button_Shadow As Button
    Friend WithEvents Panel_Browser As Panel
    Friend WithEvents Button_Hide As Button
    Friend WithEvents Panel_Progress As Panel
    ''' <summary>
    ''' The B controls are separate fields rather than an array, so any code that walks them has to
    ''' name each one.
    ''' </summary>
    Friend WithEvents B28 As Button
    Friend WithEvents B27 As Button
    Friend WithEvents B26 As Button
    Friend WithEvents B25 As Button
    Friend WithEvents B24 As Button
    Friend WithEvents B23 As Button
    Friend WithEvents B22 As Button
    Friend WithEvents B21 As Button
    Friend WithEvents B20 As Button
    Friend WithEvents B19 As Button
    Friend WithEvents B18 As Button
    Friend WithEvents B17 As Button
    Friend WithEvents B16 As Button
    Friend WithEvents B15 As Button
    Friend WithEvents B14 As Button
    Friend WithEvents B13 As Button
    Friend WithEvents B12 As Button
    Friend WithEvents B11 As Button
    Friend WithEvents B10 As Button
    Friend WithEvents B9 As Button
    Friend WithEvents B8 As Button
    Friend WithEvents B7 As Button
    Friend WithEvents B6 As Button
    Friend WithEvents B5 As Button
    Friend WithEvents B4 As Button
    Friend WithEvents B3 As Button
    Friend WithEvents B1 As Button
    Friend WithEvents B2 As Button
    Friend WithEvents Timer_EndLoad As System.Windows.Forms.Timer
    Friend WithEvents Button_Mask As Button
    Friend WithEvents Timer_Media2 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Timer_BrowserInit As System.Windows.Forms.Timer
    Friend WithEvents Timer_SoundStopped As System.Windows.Forms.Timer
    Friend WithEvents Panel_TextDisplay As Panel
    Friend WithEvents Mask As Button
    Friend WithEvents LeftBorder As TextBox
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button_Base As Button

#Region "Declarations"

    ''' <summary>
    ''' String fields start as Nothing, not an empty string, until they are assigned.
    ''' </summary>
    Private MyTitle As String
    Private FName As String

    Private MyStatus As String
    Private MyPos As Long

    Private TotalLength As Long
    Private Stopped As Boolean
    Private AllowGoEnd As Boolean

    ''' <summary>
    ''' These Public fields can be read and written by other code that holds a reference to the
    ''' form.
    ''' </summary>
    Public MSecs As Long
    ''' <summary>
    ''' Byte only holds 0 to 255; with VB's default overflow checking, adding 1 to 255 throws
    ''' OverflowException.
    ''' </summary>
    Public Counter As Byte
    Public FromStart As Boolean
    Public IsYT As Boolean

    Public Docs As Boolean
    Private MediaHome As String
    ''' <summary>
    ''' Single keeps about seven significant digits, so fractional timing values stored here are
    ''' approximate.
    ''' </summary>
    Private WritingTime As Single
    Private Unit As Single

    Private MediaLength As Long
    Private StartPos As Long
    Private EndPos As Long
    Private EndStop As Long
    Private MyStartTime As Long
    ''' <summary>
    ''' Integer tops out at 2,147,483,647, whereas the Long fields above can hold much larger
    ''' counts.
    ''' </summary>
    Private StartTime As Integer
    Private MyCountDown As Integer
    Private TimeAllowed As Integer
    Private StopActivityTime As Integer
    Private StartActivityTime As Integer
    Private ScaleStart As Integer
    Private ClosedDoorSize As Integer

    Private Back As Boolean
    Private Started As Boolean
    Private SkipTrigger As Boolean
    Private Recording As Boolean
    Private FLV As Boolean
    Private Repetition As Boolean
    Private AutoStop As Boolean
    Private TaskIsTimed As Boolean
    Private Preview As Boolean
    Private PadFocus As Boolean
    Private Loaded As Boolean
    Private MediaLoaded As Boolean
    Private Moving As Boolean
    ''' <summary>
    ''' CurrentVolume is limited to 0 to 255 by its Byte type.
    ''' </summary>
    Private CurrentVolume As Byte
    Private TriggerTotal As Byte
    ''' <summary>
    ''' SByte ranges from -128 to 127, so these two fields can hold negative values, which the Byte
    ''' fields cannot.
    ''' </summary>
    Private TimesAllowed As SByte
    Private PlayResponse As SByte
    Private TaskNo As Byte
    Private ReplayNumber As Byte

#End Region

End Class
