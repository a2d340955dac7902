' Start-up form logic: picks the first-run or normal start path once the form is shown, checks the
' recording device saved in MWA_Vol.ini, and lays out per-button help text. Hovering a button
' leads to Shared_MouseEnter1, which chooses a side and sets the shared ToLeft flag.
' ShowInstructions1 then reads that flag to place the Instructions label and its shadow.
' AddSubject collects subject names through Exercise_Viewer and passes each one to
' CopyRecordingOnly. That method sets up the subject's folders and its "Recording only" exercise
' files.
Imports System.IO
Imports ManagedWinapi

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read in Start_Shown to choose between Timer_Setup (True) and Timer_StartUp (False), so it
    ''' must be set before the form is shown.
    ''' </summary>
    Public FirstUse As Boolean
    ''' <summary>
    ''' Only CheckInput assigns it, and disposes it again within the same call.
    ''' </summary>
    Private WaveIn As NAudio.Wave.WaveIn

    Friend WithEvents Button_Branelio As System.Windows.Forms.Button
    Friend WithEvents Timer_Setup As System.Windows.Forms.Timer
    Friend WithEvents InstructionsList1 As System.Windows.Forms.ListBox
    Friend WithEvents Button_Audio_Setup As System.Windows.Forms.Button
    Friend WithEvents Timer_StartUp As System.Windows.Forms.Timer
    Friend WithEvents Button_Import_Export As System.Windows.Forms.Button
    Friend WithEvents Button_USB As System.Windows.Forms.Button
    Friend WithEvents Timer_DisposePanel As System.Windows.Forms.Timer
    Friend WithEvents Process_Win7Record As System.Diagnostics.Process

    Private Sub Shared_MouseEnter1(sender As Object, e As EventArgs) Handles Button_Access.MouseEnter, Button_AddSubject.MouseEnter, Button_Help.MouseEnter, Button_Language.MouseEnter, Button_Branelio.MouseEnter, Button_Audio_Setup.MouseEnter, Button_Import_Export.MouseEnter, Button_USB.MouseEnter, Button_Quit.MouseEnter
        Instructions.Hide()
        Instructions_Shadow.Hide()
        Dim LeftPos, TopPos As Integer
        ' Buttons on the right side of the form get their help box to their left, 100 scaled units
        ' lower, so it stays on screen.
        If sender.Name = "Button_Import_Export" Or sender.name = "Button_USB" Then
            ToLeft = True
            LeftPos = sender.left - ScaleUp(30)
            TopPos = sender.Top + ScaleUp(100, True)
        ElseIf sender.Name = "Button_Audio_Setup" Then
            ' Button_Audio_Setup can sit in two places; at ScaleUp(568) it is treated like the
            ' right-side buttons.
            If Button_Audio_Setup.Left <> ScaleUp(568) Then
                ToLeft = False
                LeftPos = sender.left + sender.width + ScaleUp(30)
                TopPos = sender.Top + ScaleUp(20, True)
            Else
                ToLeft = True
                LeftPos = sender.left - ScaleUp(30)
                TopPos = sender.Top + ScaleUp(100, True)
            End If
        Else
            ToLeft = False
            LeftPos = sender.left + sender.width + ScaleUp(30)
            TopPos = sender.Top + ScaleUp(20, True)
        End If
        ' ToLeft is shared state that ShowInstructions1 reads to decide how LeftPos is used.
        ShowInstructions1(sender.Name, TopPos, LeftPos)
    End Sub
    Private Sub ShowInstructions1(ObjectName As String, TopPos As Integer, LeftPos As Integer)
        If ObjectName <> "Button_Branelio" Then
            Dim ItemString() As String, TempString, StringArray() As String, StringNo As Byte
            ' Every button routed here except Button_Branelio needs a list entry that starts with
            ' its name. An entry such as "Button_USB;45,2" gives text id "45" and string 2.
            Dim SearchIndex As Integer = InstructionsList1.FindString(ObjectName)
            TempString = InstructionsList1.Items(SearchIndex)
            ItemString = (TempString).Split(";")
            TempString = ItemString(1)
            StringArray = TempString.Split(",")
            ' Converting the trimmed text to Byte turns "2" into 2; an entry with no comma part
            ' uses string 0.
            If StringArray.Length = 2 Then StringNo = (StringArray(1)).Trim Else StringNo = 0
            TempString = GetText(StringArray(0), StringNo, False)
            ' A "#" in the looked-up text marks a line break.
            Instructions.Text = TempString.Replace("#", vbCrLf)
        Else
            Instructions.Text = "Info"
        End If
        Instructions.Top = TopPos
        If ToLeft = False Then
            Instructions.Left = LeftPos
        Else
            ' For a left-side box, LeftPos is the right-hand limit. With ScaleUp(10) as 10,
            ' LeftPos 500 and width 200, Left starts at 490. The loop then steps it down to 289,
            ' where the right edge 489 is just short of 490.
            Instructions.Left = LeftPos - ScaleUp(10)
            If Instructions.Left + Instructions.Width > LeftPos Then
                While Instructions.Left + Instructions.Width >= LeftPos - ScaleUp(10)
                    Instructions.Left = Instructions.Left - 1
                End While
            End If
        End If
        ' Lifts the box one pixel at a time until its bottom is above the form height less 80
        ' scaled units.
        If Instructions.Top + Instructions.Height > Me.Height - ScaleUp(80, True) Then
            While Instructions.Top + Instructions.Height >= Me.Height - ScaleUp(80, True)
                Instructions.Top = Instructions.Top - 1
            End While
        End If
        ' The shadow is raised first, so Instructions ends up above it.
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()
        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        ' The shadow takes the same size and is offset 3 right and 4 down in scaled units.
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)
        Instructions.Show()
        Instructions_Shadow.Show()
    End Sub
    Private Sub Button_Audio_Setup_Click(sender As Object, e As EventArgs) Handles Button_Audio_Setup.Click
        If Volume_Setup.Visible = False Then
            ' A non-Nothing Tag skips the confirmation once; it is cleared before Volume_Setup
            ' opens.
            If File.Exists(ProgDataFolder & "\branelio\MWA_Vol.ini") And Button_Audio_Setup.Tag = Nothing Then
                Dim TResponse As String = ShowRequest(GetText(78, 1, False), GetText(180, 0, False), GetText(190, 0, False), "", False, 0)
                ' The window opens only if the reply equals the text of choice 190.
                If TResponse = GetText(190, 0, False) Then Volume_Setup.Show()
            Else
                Button_Audio_Setup.Tag = Nothing
                Volume_Setup.Show()
            End If
        Else
            ' When Volume_Setup is already open, this form is minimized and that window is brought
            ' forward.
            Me.WindowState = FormWindowState.Minimized
            SetForegroundWindow(Volume_Setup.Handle)
        End If

    End Sub
    Private Sub Start_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If FirstUse = False Then
            Timer_StartUp.Start()
        Else
            Timer_Setup.Start()
        End If
    End Sub
    Private Sub Timer_StartUp_Tick(sender As Object, e As System.EventArgs) Handles Timer_StartUp.Tick
        ' Disabled first so the tick runs only once.
        Timer_StartUp.Enabled = False
        Call KillSetup()
        Call KillStarter()
        Dim Ini = New IniFile(ProgDataFolder & "\branelio\MWA_Vol.ini")
        ' The device check runs only when an InputVol value has been saved.
        If Ini.GetString("Volume", "InputVol", Nothing) <> Nothing Then CheckInput()
        StartUp()
    End Sub
    Sub StartUp()
        If Directory.Exists(ProgDataFolder & "\branelio") = False Then Directory.CreateDirectory(ProgDataFolder & "\branelio")
        If Directory.Exists(PersoFolder & "\Branelio") = False Then Directory.CreateDirectory(PersoFolder & "\Branelio")
        ' The folders exist before Timer_DisposePanel starts.
        Timer_DisposePanel.Start()
    End Sub
    Private Sub CheckInput()
        Dim DevTest As String
        Dim Ini As New IniFile(ProgDataFolder & "\branelio\MWA_Vol.ini")
        DeviceRequired = Ini.GetString("Volume", "DeviceMic", Nothing)
        WaveIn = New NAudio.Wave.WaveIn
        ' Only wave-in device 0 is compared with the saved DeviceMic name.
        DevTest = NAudio.Wave.WaveIn.GetCapabilities(0).ProductName
        WaveIn.Dispose()
        ' With WinVerNo above 5 and a different device, the recording process is started. A
        ' message is then shown with "$" replaced by the device name and "£" by the saved window
        ' name.
        If WinVerNo > 5 AndAlso DevTest <> DeviceRequired Then
            Dim VolWindowName As String = Ini.GetString("Volume", "VolWindowName", Nothing)
            Process_Win7Record.Start()
            Dim TempString As String = GetText(79, 1, False)
            TempString = TempString.Replace("$", DeviceRequired & "...")
            TempString = TempString.Replace("£", VolWindowName)
            ShowRequest(TempString, "", "", "", False, 2)
        Else
            ' Volume_Controls is shown at zero opacity for 500 ms, then closed, so its show-time
            ' code runs without being seen; opacity is reset to 1 for later use.
            Volume_Controls.Opacity = 0
            Volume_Controls.Show()
            Sleep(500)
            Volume_Controls.Close()
            Volume_Controls.Opacity = 1
        End If
    End Sub
    ''' <summary>
    ''' NoDevice True skips the device message. Volume_Controls is still shown at zero opacity
    ''' before ShowWin7Record is called.
    ''' </summary>
    Sub UserResetDevice(Optional ByVal NoDevice As Boolean = False)
        StartUp()
        Dim TempString As String = GetText(27, 0, False)
        If NoDevice = False Then
            TempString = TempString.Replace("$", DeviceRequired)
            ShowRequest(TempString, "&OK", "", "", False, 0)
        End If
        Volume_Controls.Opacity = 0
        Volume_Controls.Show()
        Volume_Controls.ShowWin7Record()
    End Sub

    Private Sub CopyRecordingOnly(ByVal Language As String)
        'save copy of recording only
        Dim jrdOriginal, jrdCopy, mdc2save, recordingonly As String
        ' Known language names map to a localized name for the folder and files. Any other name
        ' uses DefaultLanguage, and English when that is unknown too.
        If Language = "FRANÇAIS" Then
            recordingonly = "Enregistrement seul"
        ElseIf Language = "ITALIANO" Then
            recordingonly = "Registrazione sola"
        ElseIf Language = "ESPAÑOL" Then
            recordingonly = "Grabación sola"
        ElseIf Language = "DEUTSCH" Then
            recordingonly = "Nur Aufnahme"
        ElseIf Language = "ENGLISH" Or Language = "ENGLISH_US" Then
            recordingonly = "Recording only"

        Else
            If DefaultLanguage = "FRANÇAIS" Then
                recordingonly = "Enregistrement seul"
            ElseIf DefaultLanguage = "ITALIANO" Then
                recordingonly = "Registrazione sola"
            ElseIf DefaultLanguage = "ESPAÑOL" Then
                recordingonly = "Grabación sola"
            ElseIf DefaultLanguage = "DEUTSCH" Then
                recordingonly = "Nur Aufnahme"
            Else
                recordingonly = "Recording only"
            End If

        End If
        jrdOriginal = Application.StartupPath & "\Recording_only\" & recordingonly & ".jrd"
        ' saverep is joined directly, so it must end with a separator. For "DEUTSCH" the copy goes
        ' to saverep\DEUTSCH\teacher\Nur Aufnahme\Nur Aufnahme.jrd.
        jrdCopy = saverep & Language & "\" & teacher & "\" & recordingonly & "\" & recordingonly & ".jrd"

        ' Everything is written only when the folder is new, so a subject added again keeps its
        ' existing files.
        If Not Directory.Exists(saverep & Language & "\" & teacher & "\" & recordingonly) Then
            Directory.CreateDirectory(saverep & Language & "\" & teacher & "\" & recordingonly)
            File.Copy(jrdOriginal, jrdCopy)
            Dim MicOriginal As String = Application.StartupPath & "\Recording_only\" & "Micro.jpg"
            File.Copy(MicOriginal, saverep & Language & "\" & teacher & "\" & recordingonly & "\" & "Micro.jpg")
            File.SetAttributes(saverep & Language & "\" & teacher & "\" & recordingonly & "\" & "Micro.jpg", FileAttributes.ReadOnly)
            ' Two lines: the .jrd path and its folder, both relative to the subject folder.
            mdc2save = teacher & "\" & recordingonly & "\" & recordingonly & ".jrd" & vbCrLf & teacher & "\" & recordingonly & "\"
            Call WriteThisFile(saverep & Language & "\" & teacher & "\" & recordingonly & ".mdc", mdc2save, False)
            ' The same .mdc text is written beside the folder (then set read-only) and inside it.
            File.SetAttributes(saverep & Language & "\" & teacher & "\" & recordingonly & ".mdc", FileAttributes.ReadOnly)
            Call WriteThisFile(saverep & Language & "\" & teacher & "\" & recordingonly & "\" & recordingonly & ".mdc", mdc2save, False)
        End If
    End Sub

    Private Sub Button_AddSubject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddSubject.Click
        AddSubject()
    End Sub
    ''' <summary>
    ''' Exercise_Viewer's language buttons or typed subject fill ListBox_Sorter. Each subject gets
    ''' its folder under saverep, holding the teacher's folder and the "Recording only" exercise.
    ''' </summary>
    Public Sub AddSubject()
        ' Cleared so only names picked in this dialog are processed.
        ListBox_Sorter.Items.Clear()
        Exercise_Viewer.Text = Button_AddSubject.Text.Replace("&", "")
        Exercise_Viewer.Width = ScaleUp(506, False)
        Exercise_Viewer.Height = ScaleUp(328, True)
        Exercise_Viewer.Panel_Languages.Show()
        ' ShowDialog blocks until the viewer closes, so the loop sees the final list.
        Exercise_Viewer.ShowDialog()
        For Each Subject As String In ListBox_Sorter.Items
            ' Creates the subject and teacher folders in one call.
            Directory.CreateDirectory(saverep & Subject & "\" & teacher)
            CopyRecordingOnly(Subject)
        Next
        ListBox_Sorter.Items.Clear()
        Button_Access.Cursor = Cursors.Hand
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Encrypt and Decrypt write and read the parts of the "***" distribution code
    ''' (CreateDistributionCode, CheckFile2, CheckForLicense), each part with the key its caller
    ''' names. A text that does not decrypt with the key gives "".
    ''' </summary>
    Public Function Encrypt(ByVal Text As String, ByVal Key As String) As String
        Return psEncrypt(Text, Key)
    End Function
    Public Function Decrypt(ByVal Text As String, ByVal Key As String) As String
        Dim Result As String = psDecrypt(Text, Key)
        ' A decrypted text that really is "0" also comes back as "".
        If Result = "0" Then Result = ""
        Return Result
    End Function
End Class
