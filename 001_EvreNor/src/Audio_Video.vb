Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports NAudio.Wave
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Text

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A class-level Dim is Private. It starts False and keeps that value until some member of this
    ''' class sets it.
    ''' </summary>
    Dim StopPlayer As Boolean
    ''' <summary>
    ''' Starts as Nothing until it is assigned, so calling an instance member on it before then,
    ''' such as Length, throws NullReferenceException.
    ''' </summary>
    Dim MyTitle As String
    ''' <summary>
    ''' A Long is 64-bit, so it holds values well past Integer's limit of 2,147,483,647. It starts
    ''' at 0.
    ''' </summary>
    Dim StartTime As Long
    ''' <summary>
    ''' In Visual Basic the number given is the upper bound, so this array has four elements,
    ''' indices 0 through 3, all False at first. Index 4 throws IndexOutOfRangeException.
    ''' </summary>
    Dim MediaButtonState(3) As Boolean
    ''' <summary>
    ''' Bound 255 gives 256 elements, indices 0 through 255. That is exactly the range of a Byte, so
    ''' any Byte value, such as Acounter, is a valid index here without a range check.
    ''' </summary>
    Dim TriggersDone(255) As Boolean
    ''' <summary>
    ''' The initializer runs each time an instance is constructed, so every new form starts this at
    ''' -5000 rather than at Integer's default of 0.
    ''' </summary>
    Dim MyCountDown As Integer = -5000
    Dim ClosedDoorSize As Integer
    ''' <summary>
    ''' A Byte holds 0 to 255. With Visual Basic's default integer overflow checking, storing 256 or
    ''' -1 here throws OverflowException, so a count past 255 fails rather than wrapping to 0.
    ''' </summary>
    Dim Acounter As Byte
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Declared WithEvents so any Handles clause naming these fields stays bound when a new
    ''' instance is assigned to the field; assigning Nothing detaches those handlers. Friend access
    ''' lets other types in the same assembly reach each control directly.
    ''' </summary>
    Friend WithEvents Timer_Media As System.Windows.Forms.Timer
    ''' <summary>
    ''' Handlers bind to this field through clauses such as Handles Button_Play.Click. Deleting or
    ''' renaming the field makes every such clause fail to compile.
    ''' </summary>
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
    ''' <summary>
    ''' Controls placed inside a Panel move with it. Setting the panel's Visible or Enabled to False
    ''' hides or disables all of its children with it.
    ''' </summary>
    Friend WithEvents Panel_Bottom_Section As System.Windows.Forms.Panel
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents Button_Open As System.Windows.Forms.Button
    Friend WithEvents Button_New As System.Windows.Forms.Button
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Label_Wait As System.Windows.Forms.Label
    ''' <summary>
    ''' This, OpenFileDialog2 and OpenFileDialog3 are three separate instances. Each keeps its own
    ''' Filter, InitialDirectory and last FileName between ShowDialog calls.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents QuarterTime As System.Windows.Forms.Label
    Friend WithEvents HalfTime As System.Windows.Forms.Label
    Friend WithEvents ThreeQuarterTime As System.Windows.Forms.Label
    Friend WithEvents FullTime As System.Windows.Forms.Label
    Friend WithEvents Label_Seconds As System.Windows.Forms.Label
    Friend WithEvents ColorToUse As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while nothing is selected, so code that
    ''' reads the selection has to handle that case.
    ''' </summary>
    Friend WithEvents ColorBox As System.Windows.Forms.ListBox
    Friend WithEvents DoorCoverLeft As System.Windows.Forms.Button
    Friend WithEvents CountDown As System.Windows.Forms.Label
    Friend WithEvents Ready As System.Windows.Forms.Label
    Friend WithEvents Doors_Panel As System.Windows.Forms.Panel
    Friend WithEvents RightDoor As System.Windows.Forms.Button
    Friend WithEvents LeftDoor As System.Windows.Forms.Button
    Friend WithEvents Label_Record As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared as a Button even though its name pairs it with Label_Record, so it has Button
    ''' members and events such as Click. The other fields below whose names contain Shadow are
    ''' Buttons in the same way.
    ''' </summary>
    Friend WithEvents Label_Record_Shadow As System.Windows.Forms.Button
    Friend WithEvents LightOn As System.Windows.Forms.Button
    Friend WithEvents Button_StopRecord As System.Windows.Forms.Button
    Friend WithEvents Button_PauseRecord As System.Windows.Forms.Button
    ''' <summary>
    ''' Interval is in milliseconds and must be greater than 0, or setting it throws
    ''' ArgumentOutOfRangeException. Stop or Enabled = False halts Tick without disposing the timer.
    ''' </summary>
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
    Friend WithEvents Button_Plus0_5 As System.Windows.Forms.Button
    Friend WithEvents Button_Minus0_5 As System.Windows.Forms.Button
    Friend WithEvents Button_Plus1 As System.Windows.Forms.Button
    Friend WithEvents Button_Minus1 As System.Windows.Forms.Button
    Friend WithEvents Button_ConfirmLength As System.Windows.Forms.Button
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch this form's controls directly.
    ''' ProgressChanged and RunWorkerCompleted are raised back on the UI thread when RunWorkerAsync
    ''' is called from it. Calling RunWorkerAsync while IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorkerCopyFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button_Last3Seconds As System.Windows.Forms.Button
    Friend WithEvents DoorCoverRight As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FrontDoor As System.Windows.Forms.Button
    Friend WithEvents Button_Start1 As System.Windows.Forms.Button
    Friend WithEvents Button_Start2 As System.Windows.Forms.Button
    ''' <summary>
    ''' Items holds plain Objects, and the ListBox shows each item's ToString() result. An added
    ''' object therefore appears as whatever its ToString returns.
    ''' </summary>
    Friend WithEvents InstructionsList As System.Windows.Forms.ListBox
    Friend WithEvents Instructions As System.Windows.Forms.Label
    Friend WithEvents Instructions_Shadow As System.Windows.Forms.Button
    Friend WithEvents TextBox_Help As System.Windows.Forms.TextBox
    Friend WithEvents Label_Actions As System.Windows.Forms.Label
    Friend WithEvents Label_ActionsShadow As System.Windows.Forms.Button
    Friend WithEvents Button_Replay As System.Windows.Forms.Button
    Friend WithEvents Panel_RoundShape As System.Windows.Forms.Panel
    Friend WithEvents Label_System As System.Windows.Forms.Label
    Friend WithEvents Button_Animation As System.Windows.Forms.Button
    Friend WithEvents Speech As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttons_Top As System.Windows.Forms.Panel
    Friend WithEvents Line_Bottom1 As System.Windows.Forms.Button
    Friend WithEvents Line_TopLeft As System.Windows.Forms.Button
    Friend WithEvents Line_Right1 As System.Windows.Forms.Button
    Friend WithEvents Line_Top As System.Windows.Forms.Button
    Friend WithEvents Button_New2 As System.Windows.Forms.Button
    Friend WithEvents Button_Open2 As System.Windows.Forms.Button
    Friend WithEvents Button_Reception As System.Windows.Forms.Button
    Friend WithEvents Button_Documents As System.Windows.Forms.Button
    Friend WithEvents Button_Test As System.Windows.Forms.Button
    Friend WithEvents Button_Details As System.Windows.Forms.Button
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttons_Bottom As System.Windows.Forms.Panel
    Friend WithEvents Line_Right2 As System.Windows.Forms.Button
    Friend WithEvents Line_Bottom3 As System.Windows.Forms.Button
    Friend WithEvents Line_BottomLeft As System.Windows.Forms.Button
    Friend WithEvents Button_Quit As System.Windows.Forms.Button
    Friend WithEvents Button_Volume As System.Windows.Forms.Button
    Friend WithEvents Button_Back2 As System.Windows.Forms.Button
    Friend WithEvents Button_Help2 As System.Windows.Forms.Button
    Friend WithEvents ObjectList As System.Windows.Forms.ListBox
    Friend WithEvents LightOff As System.Windows.Forms.Button
    Friend WithEvents Button_Machine As System.Windows.Forms.Button
    ''' <summary>
    ''' Each Windows Forms timer keeps its own Interval and Enabled state. Enabling one does not
    ''' stop the others, so several can be running and their Ticks interleave on the UI thread.
    ''' </summary>
    Friend WithEvents Timer_RunSoundPlayer As System.Windows.Forms.Timer
    Friend WithEvents Panel_Player As System.Windows.Forms.Panel
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Arrow_Button As System.Windows.Forms.Button
    Friend WithEvents Recording_Instructions As System.Windows.Forms.Label
    Friend WithEvents RecordingInstructions_Shadow As System.Windows.Forms.Button
    ''' <summary>
    ''' The ActiveX control behind this wrapper exists only after the form's handle is created.
    ''' Using its members earlier throws InvalidActiveXStateException, and calls to it must come
    ''' from the UI thread.
    ''' </summary>
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Button_PlayerShadow As System.Windows.Forms.Button
    ''' <summary>
    ''' block10 to block1 are ten separately named fields in descending order, not an array. Code
    ''' acting on all of them has to name each one or look them up, for example through Controls.
    ''' </summary>
    Friend WithEvents block10 As System.Windows.Forms.Button
    Friend WithEvents block9 As System.Windows.Forms.Button
    Friend WithEvents block8 As System.Windows.Forms.Button
    Friend WithEvents block7 As System.Windows.Forms.Button
    Friend WithEvents block6 As System.Windows.Forms.Button
    Friend WithEvents block5 As System.Windows.Forms.Button
    Friend WithEvents block4 As System.Windows.Forms.Button
    Friend WithEvents block3 As System.Windows.Forms.Button
    Friend WithEvents block2 As System.Windows.Forms.Button
    Friend WithEvents block1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A second worker, independent of BackgroundWorkerCopyFile. Its IsBusy flag is separate, so
    ''' both can run at the same time on different pool threads.
    ''' </summary>
    Friend WithEvents BackgroundWorker_PlayRecord As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer_Loading As System.Windows.Forms.Timer
    Friend WithEvents Panel_Backdrop As System.Windows.Forms.Panel
    Friend WithEvents Timer_TaskPreview As System.Windows.Forms.Timer
    Friend WithEvents Panel_ShowTask As System.Windows.Forms.Panel
    Friend WithEvents Label_ShowTask As System.Windows.Forms.Label
    Friend WithEvents Panel_TextDisplay As System.Windows.Forms.Panel
    Friend WithEvents Mask As System.Windows.Forms.Button
    Friend WithEvents LeftBorder As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_Base As System.Windows.Forms.Button
    Friend WithEvents TextBox_Help2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer_MyTitle As System.Windows.Forms.Timer
    ''' <summary>
    ''' Formatting lives in Rtf as well as plain Text. Assigning Text replaces all the content and
    ''' drops any formatting.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_Shadow As System.Windows.Forms.Button
    Friend WithEvents Label_Branelio As System.Windows.Forms.Label
    ''' <summary>
    ''' A second media player, separate from SoundPlayer. Each has its own URL and playback state,
    ''' so commands sent to one do not affect the other.
    ''' </summary>
    Friend WithEvents MyPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Timer_HideDoor As System.Windows.Forms.Timer
    Friend WithEvents Timer_SoundStopped As System.Windows.Forms.Timer
    Friend WithEvents Button_CoverLeft As System.Windows.Forms.Button
    Friend WithEvents Button_CoverRight As System.Windows.Forms.Button
    Friend WithEvents Button_Bit As System.Windows.Forms.Button
    Friend WithEvents Button_SmallBit As System.Windows.Forms.Button
    Friend WithEvents ShadeLeft As System.Windows.Forms.Button
    Friend WithEvents ShadeRight As System.Windows.Forms.Button
    Friend WithEvents Panel_Browser As System.Windows.Forms.Panel
    Friend WithEvents Timer_Media2 As System.Windows.Forms.Timer
    Friend WithEvents Button_Orange2 As System.Windows.Forms.Button
    Friend WithEvents Button_Orange1 As System.Windows.Forms.Button
    Friend WithEvents Timer_GetLength As System.Windows.Forms.Timer
    Friend WithEvents Button_Mask As System.Windows.Forms.Button
    ''' <summary>
    ''' If a Tick handler takes longer than Interval, missed ticks are not queued up. The next Tick
    ''' fires only after the handler returns and the UI thread is free.
    ''' </summary>
    Friend WithEvents Timer_PlayerLoading As System.Windows.Forms.Timer
    Friend WithEvents Button_Hide As System.Windows.Forms.Button
    Friend WithEvents Panel_Progress As System.Windows.Forms.Panel
    ''' <summary>
    ''' B28 down to B18 are eleven separately named Buttons in descending order, like the block
    ''' fields. No array ties them together, so code must address each name or find them through
    ''' Controls.
    ''' </summary>
    Friend WithEvents B28 As System.Windows.Forms.Button
    Friend WithEvents B27 As System.Windows.Forms.Button
    Friend WithEvents B26 As System.Windows.Forms.Button
    Friend WithEvents B25 As System.Windows.Forms.Button
    Friend WithEvents B24 As System.Windows.Forms.Button
    Friend WithEvents B23 As System.Windows.Forms.Button
    Friend WithEvents B22 As System.Windows.Forms.Button
    Friend WithEvents B21 As System.Windows.Forms.Button
    Friend WithEvents B20 As System.Windows.Forms.Button
    Friend WithEvents B19 As System.Windows.Forms.Button
    Friend WithEvents B18 As System.Windows.Forms.Button
#End Region
End Class
