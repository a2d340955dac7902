Imports System.Xml

Partial Public Class Volume_Setup
    Inherits System.Windows.Forms.Form
    Public AllowClose As Boolean
    Public Quitting As Boolean
    Public HelpClosed As Boolean
    Public VolWindow As ManagedWinapi.Windows.SystemWindow
    Private VolDoc As XmlDocument
    Private WaveIn As NAudio.Wave.WaveIn
    ''' <summary>
    ''' The wizard's step: 0 plugs, 1 speakers, 2 the Windows recording settings and the choice of a
    ''' device, 3 the recording test. Channel is the mixer channel the volume control and 'Muet' act on.
    ''' </summary>
    Private Stage As Byte
    Private Channel As Integer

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
    Private Sub Volume_Setup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
            Catch ex As Exception
            End Try
            Try
                VolWindow.SendClose()
            Catch ex As Exception
            End Try
        End If

        Examples.Close()

    End Sub

    Private Sub Volume_Setup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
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

    Private Sub Volume_Setup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 opens the help video.
        If e.KeyCode = Keys.F1 Then ShowVideo()
    End Sub

    Public Sub LoadXML()

        VolDoc = New XmlDocument
        ' audio.xml must be in the application's startup folder. Load throws if the file is
        ' missing or is not well-formed XML. Each call replaces VolDoc with a new document.
        VolDoc.Load(System.Windows.Forms.Application.StartupPath & "\audio.xml")

    End Sub

    ''' <summary>
    ''' The text LineNo of audio.xml in the default language, read as Module1.GetText reads MDCP.xml.
    ''' audio.xml is loaded on first use: the help and example windows ask for texts on their own.
    ''' </summary>
    Public Function GetVolText(ByVal LineNo As Integer, Optional ByVal ItemNo As Integer = 0, Optional ByVal IsDefaultLanguage As Boolean = False) As String
        If VolDoc Is Nothing Then LoadXML()
        Dim TheText As String = DefaultLanguage
        Select Case DefaultLanguage
            Case "FRANÇAIS" : TheText = "French"
            Case "ENGLISH" : TheText = "English"
            Case "ITALIANO" : TheText = "Italian"
            Case "ESPAÑOL" : TheText = "Spanish"
            Case "DEUTSCH" : TheText = "German"
            Case "ENGLISH_US" : TheText = "English_US"
        End Select
        Dim Part() As String = {""}
        Try
            Part = VolDoc.GetElementsByTagName(TheText).Item(LineNo).ChildNodes(0).InnerText.Split("§")
        Catch ex As Exception
        End Try
        ' Item 1 falls back on item 0 when the text has only one.
        Return Part(Math.Min(ItemNo, Part.Length - 1)).Trim.Replace("#", vbCrLf)
    End Function

    Private Sub Volume_Setup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wizard takes the main window's place; Timer_CloseStart then minimises the main window.
        Left = Start.Left
        Top = Start.Top
        Text = GetVolText(0, 0, False)
        Label_Instructions.Text = GetVolText(25, 0, False)
        Label_Instructions2.Text = GetVolText(2, 0, False)
        Label_Test_Instruction.Text = GetVolText(3, 0, False)
        CheckBox1.Text = GetVolText(4, 0, False)
        CheckBox_Test.Text = GetVolText(4, 0, False)
        Label_Mute.Text = GetVolText(5, 0, False)
        Label_Primary.Text = GetVolText(6, 0, False)
        Button_Select.Text = GetVolText(9, 0, False)
        Label_DeviceToSelect.Text = GetVolText(10, 0, False)
        Button_Record.Text = GetVolText(12, 0, False)
        Button_Play.Text = GetVolText(13, 0, False)
        Button_Examples.Text = GetVolText(14, 0, False)
        Button_Quit.Text = GetVolText(15, 0, False)
        Button_RunSound.Text = GetVolText(16, 0, False)
        Button_Skip.Text = GetVolText(17, 0, False)
        LinkLabel_Video.Text = GetVolText(18, 0, False)
        Label_Earphones.Text = GetVolText(19, 0, False)
        Label_LineIn.Text = GetVolText(20, 0, False)
        Label_Microphone.Text = GetVolText(21, 0, False)
        Label_PlugOrder.Text = GetVolText(22, 0, False)
        Label_FrontPhones.Text = GetVolText(23, 0, False)
        Label_DualInput.Text = GetVolText(24, 0, False)
        Button_Continue.Text = GetVolText(32, 0, False)
        Button_Fail.Text = GetVolText(33, 0, False)
        ' The designer's instructions for the choice of a device, shown again when another is chosen.
        Label_RecordingInstructions.Tag = Label_RecordingInstructions.Text
        TrackBar1.Enabled = True
        Label1.Enabled = True

        ' Box 1 lists the sound cards, named in brackets in the names of their recording devices.
        WaveIn = New NAudio.Wave.WaveIn
        For n As Integer = 0 To NAudio.Wave.WaveIn.DeviceCount - 1
            Dim Card As String = CardName(NAudio.Wave.WaveIn.GetCapabilities(n).ProductName)
            If Not ListBox_Mixers.Items.Contains(Card) Then ListBox_Mixers.Items.Add(Card)
        Next
        If ListBox_Mixers.Items.Count = 0 Then Label_DeviceToSelect.Text = GetVolText(28, 0, False)
        Timer_CloseStart.Start()
        Timer_SetControls.Start()
    End Sub

    Private Function CardName(ByVal DeviceName As String) As String
        Return Mid(DeviceName, InStr(DeviceName, "(") + 1).TrimEnd(")")
    End Function

    Private Sub Timer_CloseStart_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_CloseStart.Tick
        Timer_CloseStart.Stop()
        Start.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Button_Continue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Continue.Click
        Dim PlayControls() As Control = {TrackBar1, Label1, CheckBox1, Label_Primary, TrackBar_Test, Label_Test_Instruction, CheckBox_Test}
        Stage += 1
        If Stage = 1 Then
            ' Speakers: the volume control and 'Muet' below move the Windows ones, opened opposite.
            Panel_Inputs.Hide()
            Label_Instructions.Text = GetVolText(1, 0, False)
            Channel = 0
            If WinVerNo = 5 Then
                ' XP: the help first shows the Windows playback controls; its last page (XPNext) shows the wizard's.
                Process_Win7Playback.StartInfo.FileName = "sndvol32.exe"
                RecordingHelp.Panel_Help.Hide()
                RecordingHelp.Panel_XPHelp1.Show()
                ShowHelp()
            Else
                For Each Ctrl As Control In PlayControls
                    Ctrl.Show()
                Next
                Button_RunSound.Show()
            End If
            Process_Win7Playback.Start()
            Timer_VolWindow.Start()
        ElseIf Stage = 2 Then
            ' Microphone: the help leads through the Windows recording settings; its end (QuitHelp,
            ' XRNext or Skip) shows the choice of a device.
            VolumeDoneSPK = True
            For Each Ctrl As Control In PlayControls
                Ctrl.Hide()
            Next
            Button_RunSound.Hide()
            Try
                Process_Win7Playback.Kill()
            Catch ex As Exception
            End Try
            If WinVerNo = 5 Then
                Process_Win7Playback.StartInfo.Arguments = "/r"
                Process_Win7Playback.Start()
                RecordingHelp.Panel_XPHelp1.Hide()
                RecordingHelp.Panel_XPHelp2.Show()
            Else
                Process_Win7Play.Start()
            End If
            Timer_VolWindow.Start()
            ShowHelp()
        Else
            ' The test has been heard: the device and its level are kept for the next starts.
            Dim Ini As New IniFile(ProgDataFolder & "\branelio\MWA_Vol.ini")
            Ini.WriteString("Volume", "InputVol", dmm_GetVolume(Channel))
            Ini.WriteString("Volume", "DeviceMic", ListBox_DestLines.Text)
            Ini.WriteString("Volume", "VolWindowName", GetVolText(36, 0, False))
            VolumeDoneMic = True
            AllowClose = True
            Close()
        End If
    End Sub

    Private Sub ShowHelp()
        Label_Instructions.Hide()
        Button_Continue.Hide()
        Label_Instructions2.Show()
        Button_Skip.Show()
        RecordingHelp.Pos = 0
        RecordingHelp.WindowState = FormWindowState.Normal
        RecordingHelp.Show()
    End Sub

    Private Sub Button_Skip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Skip.Click
        If WinVerNo <> 5 Then
            RecordingHelp.QuitHelp()
        ElseIf Stage = 1 Then
            RecordingHelp.XPNext()
        Else
            RecordingHelp.XRNext()
        End If
    End Sub

    ''' <summary>
    ''' Help page 1 asks for the Recording tab of the Sound window, opened on its Playback tab: the
    ''' window is opened again on that tab.
    ''' </summary>
    Public Sub SwitchTabs()
        For Each Proc As Process In {Process_Win7Play, Process_Win7Record}
            Try
                Proc.Kill()
            Catch ex As Exception
            End Try
        Next
        Process_Win7Record.Start()
        Timer_VolWindow.Start()
    End Sub

    Private Sub Button_RunSound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_RunSound.Click
        ' Opens the Windows settings of the step again, once the user has closed them.
        If Stage = 1 Or WinVerNo = 5 Then Process_Win7Playback.Start() Else Process_Win7Record.Start()
        Timer_VolWindow.Start()
    End Sub

    Private Sub Timer_VolWindow_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_VolWindow.Tick
        ' Finds the Windows window just opened and puts it beside the wizard.
        For Each aWindow As ManagedWinapi.Windows.SystemWindow In ManagedWinapi.Windows.SystemWindow.AllToplevelWindows
            If InStr(aWindow.Process.ToString, "rundll32") > 0 Or InStr(aWindow.Process.ToString, "sndvol") > 0 Then
                VolWindow = aWindow
                VolWindow.Location = New Point(Right, Top)
                Timer_VolWindow.Stop()
            End If
        Next
    End Sub

    Private Sub ListBox_Mixers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_Mixers.SelectedIndexChanged
        ' Box 2 lists the recording devices of the card chosen in box 1.
        Label_Selection.Text = ListBox_Mixers.Text
        Label_Selection.Show()
        ListBox_DestLines.Items.Clear()
        For n As Integer = 0 To NAudio.Wave.WaveIn.DeviceCount - 1
            Dim DeviceName As String = NAudio.Wave.WaveIn.GetCapabilities(n).ProductName
            If CardName(DeviceName) = ListBox_Mixers.Text Then ListBox_DestLines.Items.Add(DeviceName)
        Next
    End Sub

    Private Sub ListBox_DestLines_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_DestLines.SelectedIndexChanged
        Label_Device.Text = ListBox_DestLines.Text
        Label_Device.Show()
        Button_Select.Show()
    End Sub

    Private Sub Button_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Select.Click
        ' The chosen device becomes the capture line, and the volume control now sets its level.
        Stage = 3
        Channel = Volume_Controls.DeviceChannel(ListBox_DestLines.Text)
        dmm_SetSelect(Channel, True)
        ShowTest(True)
    End Sub

    Private Sub Button_Fail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Fail.Click
        If Stage = 3 Then
            ' Not heard: another device is chosen.
            Stage = 2
            ShowTest(False)
            Label_DeviceToSelect.Text = GetVolText(35, 0, False)
        Else
            ' No device found: the help is shown again from its first page.
            RecordingHelp.Pos = 0
            RecordingHelp.WindowState = FormWindowState.Normal
            RecordingHelp.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shows the recording test of the chosen device, or the choice of a device again.
    ''' </summary>
    Private Sub ShowTest(ByVal Testing As Boolean)
        For Each Ctrl As Control In {ListBox_Mixers, ListBox_DestLines, Label_Box1, Label_Box2, Label_Selection, Label_Device, Button_Select, Label_DeviceToSelect, Button_Examples}
            Ctrl.Visible = Not Testing
        Next
        For Each Ctrl As Control In {LightOff, Button_Record, Button_Play, TrackBar1, Label1, CheckBox1, Label_Primary, Button_RunSound}
            Ctrl.Visible = Testing
        Next
        Label_RecordingInstructions.Text = If(Testing, GetVolText(11, 0, False), Label_RecordingInstructions.Tag)
        Label_Test.Hide()
        LightOn.Hide()
        Button_Continue.Hide()
        Button_Play.Enabled = False
        Button_Fail.Top = If(Testing, Button_Record.Bottom + 15, Button_Examples.Top)
    End Sub

    Private Sub Button_Record_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Record.Click
        ' A first click records, the second stops.
        If LightOn.Visible = False Then StartRecord() Else EndRecord()
        Label_Test.Text = GetVolText(29, 0, False)
        LightOn.Visible = Not LightOn.Visible
        Label_Test.Visible = LightOn.Visible
        LightOff.Visible = Not LightOn.Visible
        Button_Play.Enabled = LightOff.Visible
    End Sub

    Private Sub Button_Play_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Play.Click
        Label_Test.Text = GetVolText(30, 0, False)
        Label_Test.Show()
        Label_Test.Refresh()
        PlayRecord()
        ' Heard: 'Suite' keeps the device. Not heard: Button_Fail goes back to the choice.
        Label_Test.Text = GetVolText(31, 0, False)
        Button_Continue.Show()
    End Sub

    Private Sub Button_Examples_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Examples.Click
        Examples.Show()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        dmm_SetVolume(Channel, TrackBar1.Value * 10)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        dmm_SetMute(Channel, CheckBox1.Checked)
        ' A mute test lasts a second, so the sound is not left off.
        If CheckBox1.Checked Then Timer_MuteOff.Start()
    End Sub

    Private Sub Timer_MuteOff_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_MuteOff.Tick
        Timer_MuteOff.Stop()
        CheckBox1.Checked = False
    End Sub

    Private Sub Timer_SetControls_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_SetControls.Tick
        ' Keeps the controls in step with the mixer, which the Windows controls move too. A help
        ' closed with its close box counts as skipped.
        If Quitting Then Exit Sub
        If HelpClosed Then
            HelpClosed = False
            If Button_Skip.Visible Then Button_Skip_Click(Nothing, Nothing)
        End If
        TrackBar1.Value = dmm_GetVolume(Channel) \ 10
        Label1.Text = TrackBar1.Value
        Label_Mute.Visible = TrackBar1.Visible And dmm_GetMute(Channel)
        TrackBar_Test.Value = dmm_GetVolume(0)
        CheckBox_Test.Checked = dmm_GetMute(0)
    End Sub

    Private Sub Button_Quit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Quit.Click
        Close()
    End Sub

    Private Sub LinkLabel_Video_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Video.LinkClicked
        ShowVideo()
    End Sub

    ''' <summary>
    ''' Closing before the end asks first, and leaves MWA_Vol.ini as it was. The close asked for is
    ''' being cancelled (FormClosing), so the form closes once that is over.
    ''' </summary>
    Public Sub AbortInstall()
        If ShowRequest(GetVolText(26, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0) = GetText(190, 0, False) Then
            AllowClose = True
            BeginInvoke(New MethodInvoker(AddressOf Close))
        End If
    End Sub

End Class
