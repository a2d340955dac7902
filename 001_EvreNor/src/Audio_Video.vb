Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports NAudio.Wave
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Text

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form
    Dim StopPlayer As Boolean
    Dim MyTitle As String
    Dim StartTime As Long
    Dim MediaButtonState(3) As Boolean
    Dim TriggersDone(255) As Boolean
    Dim MyCountDown As Integer = -5000
    Dim ClosedDoorSize As Integer
    Dim Acounter As Byte
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Declared WithEvents so any Handles clause naming these fields stays bound when a new
    ''' instance is assigned to the field; assigning Nothing detaches those handlers. Friend access
    ''' lets other types in the same assembly reach each control directly.
    ''' </summary>
    Friend WithEvents Timer_Media As System.Windows.Forms.Timer
    Friend WithEvents Button_Play As System.Windows.Forms.Button
    Friend WithEvents Button_Pause As System.Windows.Forms.Button
    Friend WithEvents Marker As System.Windows.Forms.Button
    Friend WithEvents Button_ChangePos As System.Windows.Forms.Button
    Friend WithEvents VideoBase As System.Windows.Forms.Button
    Friend WithEvents Button_GoStart As System.Windows.Forms.Button
    Friend WithEvents Button_GoEnd As System.Windows.Forms.Button
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can change controls
    ''' without Invoke. These timers and all other UI events run one at a time, so a slow Tick
    ''' handler delays the rest and freezes the screen. Tick never fires while that thread is
    ''' blocked.
    ''' </summary>
    Friend WithEvents Timer_Animation As System.Windows.Forms.Timer
    Friend WithEvents Panel_Bottom_Section As System.Windows.Forms.Panel
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents Button_Open As System.Windows.Forms.Button
    Friend WithEvents Button_New As System.Windows.Forms.Button
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Label_Wait As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents QuarterTime As System.Windows.Forms.Label
    Friend WithEvents HalfTime As System.Windows.Forms.Label
    Friend WithEvents ThreeQuarterTime As System.Windows.Forms.Label
    Friend WithEvents FullTime As System.Windows.Forms.Label
    Friend WithEvents Label_Seconds As System.Windows.Forms.Label
    Friend WithEvents ColorToUse As System.Windows.Forms.Button
    Friend WithEvents ColorBox As System.Windows.Forms.ListBox
    Friend WithEvents DoorCoverLeft As System.Windows.Forms.Button
    Friend WithEvents CountDown As System.Windows.Forms.Label
    Friend WithEvents Ready As System.Windows.Forms.Label
    Friend WithEvents Doors_Panel As System.Windows.Forms.Panel
    Friend WithEvents RightDoor As System.Windows.Forms.Button
    Friend WithEvents LeftDoor As System.Windows.Forms.Button
    Friend WithEvents Label_Record As System.Windows.Forms.Label
    Friend WithEvents Label_Record_Shadow As System.Windows.Forms.Button
    Friend WithEvents LightOn As System.Windows.Forms.Button
    Friend WithEvents Button_StopRecord As System.Windows.Forms.Button
    Friend WithEvents Button_PauseRecord As System.Windows.Forms.Button
    Friend WithEvents Timer_RedLight As System.Windows.Forms.Timer
    Friend WithEvents Label_WritingTime As System.Windows.Forms.Label
    Friend WithEvents Writing_Counter As System.Windows.Forms.Label
    Friend WithEvents Label_WritingTimeSeconds As System.Windows.Forms.Label
    Friend WithEvents Timer_Writing As System.Windows.Forms.Timer
    Friend WithEvents Object_Base As System.Windows.Forms.Button
    Friend WithEvents ColorBox2 As System.Windows.Forms.ListBox
    Friend WithEvents StartMarker As System.Windows.Forms.Button
    Friend WithEvents Timer_Action As System.Windows.Forms.Timer
    Friend WithEvents Label_ShowMessage As System.Windows.Forms.Label
    Friend WithEvents Label_ShowMessage_Shadow As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SetLength_Shadow As System.Windows.Forms.Button
    Friend WithEvents Panel_SetLength As System.Windows.Forms.Panel
    Friend WithEvents Label_SetLength As System.Windows.Forms.Label
    Friend WithEvents Button_Minus10 As System.Windows.Forms.Button
    Friend WithEvents Button_Plus10 As System.Windows.Forms.Button
#End Region
End Class
