Imports System.Xml

Partial Public Class Volume_Setup
    Inherits System.Windows.Forms.Form
    Public AllowClose As Boolean
    Public Quitting As Boolean
    Public HelpClosed As Boolean
    Public VolWindow As ManagedWinapi.Windows.SystemWindow
    Private VolDoc As XmlDocument
    Private WaveIn As NAudio.Wave.WaveIn

    Friend WithEvents ListBox_Mixers As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_DestLines As System.Windows.Forms.ListBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Process_Win7Record As System.Diagnostics.Process
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_SetControls As System.Windows.Forms.Timer
    Friend WithEvents Label_Mute As System.Windows.Forms.Label
    Friend WithEvents Process_Win7Playback As System.Diagnostics.Process
    Friend WithEvents Timer_VolWindow As System.Windows.Forms.Timer
    Friend WithEvents Label_RecordingInstructions As System.Windows.Forms.Label
    Friend WithEvents LightOff As System.Windows.Forms.Button
    Friend WithEvents TrackBar_Test As System.Windows.Forms.TrackBar
    Friend WithEvents Label_LS1 As System.Windows.Forms.Label
    Friend WithEvents Label_LS2 As System.Windows.Forms.Label
    Friend WithEvents Button_Select As System.Windows.Forms.Button
    Friend WithEvents Label_Secondary As System.Windows.Forms.Label
    Friend WithEvents Label_Primary As System.Windows.Forms.Label
    Friend WithEvents Label_Test_Instruction As System.Windows.Forms.Label
    Friend WithEvents Timer_CloseStart As System.Windows.Forms.Timer
    Friend WithEvents CheckBox_Test As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Instructions As System.Windows.Forms.Label
    Friend WithEvents Button_Continue As System.Windows.Forms.Button
    Friend WithEvents Label_Box1 As System.Windows.Forms.Label
    Friend WithEvents Label_Box2 As System.Windows.Forms.Label
    Friend WithEvents Label_Selection As System.Windows.Forms.Label
    Friend WithEvents Panel_Inputs As System.Windows.Forms.Panel
    Friend WithEvents Button_Plugs As System.Windows.Forms.Button
    Friend WithEvents Button_Inputs As System.Windows.Forms.Button
    Friend WithEvents Label_Microphone As System.Windows.Forms.Label
    Friend WithEvents Label_LineIn As System.Windows.Forms.Label
    Friend WithEvents Label_Earphones As System.Windows.Forms.Label
    Friend WithEvents Button_DualInput As System.Windows.Forms.Button
    Friend WithEvents Label_DualInput As System.Windows.Forms.Label
    Friend WithEvents Button_Record As System.Windows.Forms.Button
    Friend WithEvents Button_Play As System.Windows.Forms.Button
    Friend WithEvents Button_Fail As System.Windows.Forms.Button
    Friend WithEvents Label_Instructions2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button_Examples As System.Windows.Forms.Button
    Friend WithEvents Label_FrontPhones As System.Windows.Forms.Label
    Friend WithEvents Label_PlugOrder As System.Windows.Forms.Label
    Friend WithEvents Button_Quit As System.Windows.Forms.Button
    Friend WithEvents Label_Device As System.Windows.Forms.Label
    Friend WithEvents Label_DeviceToSelect As System.Windows.Forms.Label
    Friend WithEvents Label_Test As System.Windows.Forms.Label
    Friend WithEvents Button_RunSound As System.Windows.Forms.Button
    Friend WithEvents Button_Picture As System.Windows.Forms.Button
    Friend WithEvents LightOn As System.Windows.Forms.Button
    Friend WithEvents Button_Skip As System.Windows.Forms.Button
    Friend WithEvents Timer_MuteOff As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel_Video As System.Windows.Forms.LinkLabel
    Friend WithEvents Process_Win7Play As System.Diagnostics.Process

    ''' <summary>
    ''' Puts the main window back to normal, stops the control timer and closes the help, volume and
    ''' example windows.
    ''' </summary>
    Private Sub Volume_Setup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Start.WindowState = FormWindowState.Normal
        Button_Fail.Text = GetVolText(33, 0, False)
        ' Stops the timer so it does not fire after the form has closed.
        Timer_SetControls.Enabled = False

        If RecordingHelp.Visible Then
            RecordingHelp.Close()
        End If

        'close the volume control window if it's open
        Dim aWindow As ManagedWinapi.Windows.SystemWindow
        Dim SysWins() As ManagedWinapi.Windows.SystemWindow
        SysWins = ManagedWinapi.Windows.SystemWindow.AllToplevelWindows
        ' Only the first top-level window whose process text contains "sndvol32" is taken.
        For Each aWindow In SysWins
            If InStr(aWindow.Process.ToString, "sndvol32") > 0 Then
                VolWindow = aWindow
                Exit For 'just exit, since there is only one VolWindow
            End If
        Next
        If Not VolWindow Is Nothing Then
            Try
                ' The window directly above the volume window is closed first, then the volume
                ' window. Any exception from either close is ignored.
                VolWindow.WindowAbove.SendClose()
                VolWindow.SendClose()
            Catch ex As Exception
            End Try
        End If

        Examples.Close()

    End Sub

    Private Sub Volume_Setup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Closing is cancelled and AbortInstall runs instead unless AllowClose or ShutDown is set.
        ' When closing is allowed, AllowClose is reset so that a later close attempt goes through
        ' AbortInstall again.
        If Not AllowClose And Not ShutDown Then
            e.Cancel = True
            AbortInstall()
        Else
            Quitting = True
            AllowClose = False
        End If

        ' This runs whether or not the close was cancelled above. Any exception from disposing
        ' WaveIn is ignored.
        Try
            WaveIn.Dispose()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Volume_Setup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' F1 opens the help video.
        If e.KeyCode = Keys.F1 Then ShowVideo()
    End Sub

    Public Sub LoadXML()

        VolDoc = New XmlDocument
        ' audio.xml must be in the application's startup folder. Load throws if the file is
        ' missing or is not well-formed XML. Each call replaces VolDoc with a new document.
        VolDoc.Load(System.Windows.Forms.Application.StartupPath & "\audio.xml")

    End Sub

End Class
