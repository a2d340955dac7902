' Switches this player form between a video look (orange with blue blocks) and an audio look (grey
' with light yellow blocks), and runs the form's test mode and its hand-over to other forms.
' SetToAudioOrVideo chooses colours and images from IsVideo and then applies one block colour to a
' fixed set of buttons and labels. ShowTest, the two Start buttons and ResetToStart form a cycle:
' ShowTest resets the player and hides the editing controls, a Start button begins a preview or a
' real run, and ResetToStart stops the player and timers and gives the editor back its controls.
' Transition covers the form with a door button before it reloads this form or opens Start, Images
' or Teacher_Console. Shared flags such as Test, IsVideo, IsYT, NewExercise, Dtype and Attempts
' decide which branch each method takes.
Imports WMPLib
Imports System.Threading
Imports NAudio

Partial Public Class Audio_Video
Inherits System.Windows.Forms.Form

''' <summary>
''' Each branch sets its own colours and images and stores a block colour. The shared tail after the
''' If applies that colour, so both schemes always recolour the same controls. Transition calls this
''' again after loading a file, because IsVideo may have changed.
''' </summary>
Public Sub SetToAudioOrVideo() 'checks if audio or video and sets background picture accordingly
Dim block_Color As Color
If IsVideo Then
    For i = 0 To Panel_Progress.Controls.Count - 1
        Panel_Progress.Controls(i).BackColor = Color.FromArgb(64, 191, 255)
    Next
    BackColor = Color.FromArgb(255, 128, 0) 'video color
    Panel_Player.BackColor = Color.FromArgb(255, 128, 0) 'video color
    block_Color = Color.FromArgb(64, 191, 255) 'video color
    Instructions.BackColor = Color.LemonChiffon
    Recording_Instructions.BackColor = Color.LemonChiffon
    Label_ShowMessage.BackColor = Color.LemonChiffon
    Label_Actions.BackColor = Color.LemonChiffon
    Arrow_Button.BackColor = Color.LemonChiffon
    ' The title is replaced only while it still holds the "XXXX" placeholder, so later calls keep
    ' the first title: text 144 for video and text 143 for audio.
    If Text = "XXXX" Then Text = "Médiacours - " & GetText(144, 0, False) 'Audio-visuel! ......get from database as continuation of top form text
    Button_Mask.BackgroundImage = My.Resources.mask
    Panel_Backdrop.BackgroundImage = My.Resources.Video_Background1 'video only
    Object_Base.BackgroundImage = My.Resources.Video_Scale ' video only
    Button_Machine.BackgroundImage = My.Resources.Video_Machine 'video only
    Panel_RoundShape.BackgroundImage = My.Resources.Video_Round_Shape
    Button_Animation.BackgroundImage = My.Resources.Animation_orange
    Panel_Buttons_Top.BackColor = BackColor
    Panel_Buttons_Bottom.BackColor = BackColor
    Panel_SetLength.BackgroundImage = My.Resources.StartVideo
    Speech.BackgroundImage = My.Resources.Speech_video 'video only
    LightOn.BackgroundImage = My.Resources.lightOn_video
    LightOff.BackgroundImage = My.Resources.lightOff_video
    DoorCoverLeft.BackgroundImage = My.Resources.BlueDoorCover
    DoorCoverRight.BackgroundImage = My.Resources.BlueDoorCover
    Arrow_Button.BackgroundImage = My.Resources.small_blue
    Button_Bit.BackgroundImage = My.Resources.OrangeBit
    ' The cover buttons' hover and pressed colours equal their back colour, so they show no visual
    ' change when the mouse is over them or clicks them.
    Button_CoverLeft.BackColor = Color.FromArgb(254, 131, 8)
    Button_CoverRight.BackColor = Color.FromArgb(254, 131, 8)
    Button_CoverLeft.FlatAppearance.MouseDownBackColor = Color.FromArgb(254, 131, 8)
    Button_CoverLeft.FlatAppearance.MouseOverBackColor = Color.FromArgb(254, 131, 8)
    Button_CoverRight.FlatAppearance.MouseDownBackColor = Color.FromArgb(254, 131, 8)
    Button_CoverRight.FlatAppearance.MouseOverBackColor = Color.FromArgb(254, 131, 8)
    Button_SmallBit.BackColor = Color.FromArgb(255, 196, 192)
    ' For an existing exercise, the player and its base are shown. The browser is parked
    ' off-screen at -600 unless IsYT is set, in which case it is placed at 13 so the embedded page
    ' shows. A new exercise shows the round shape instead of the player.
    If NewExercise = False Then
        Panel_RoundShape.Hide()
        VideoBase.Show()
        MyPlayer.Show()
        If IsYT = False Then
            Browser.Left = -600
        Else
            Browser.Left = 13
        End If
    Else
        Panel_RoundShape.Show()
        Button_Shadow.Hide()
        MyPlayer.Hide()
        VideoBase.Hide()
    End If
    Line_Top.BackColor = Color.FromArgb(255, 192, 196)
    Line_Bottom1.BackColor = Color.FromArgb(183, 56, 71)
    Line_Bottom2.BackColor = Color.FromArgb(183, 56, 71)
    Line_Bottom3.BackColor = Color.FromArgb(183, 56, 71)
    Line_TopLeft.BackColor = Color.FromArgb(255, 192, 196)
    Line_BottomLeft.BackColor = Color.FromArgb(255, 192, 196)
    Line_Right1.BackColor = Color.FromArgb(183, 56, 71)
    Line_Right2.BackColor = Color.FromArgb(183, 56, 71)
Else
    If Text = "XXXX" Then Text = "Médiacours - " & GetText(143, 0, False) 'Audio-visuel! ......get from database as continuation of top form text
    For i = 0 To Panel_Progress.Controls.Count - 1
        Panel_Progress.Controls(i).BackColor = Color.LemonChiffon
    Next
    ' Audio never uses the browser, so it always goes off-screen here.
    Browser.Left = -600 'YT(youtube) only
    ' The player parts are hidden only when Button_Animation is not visible; otherwise they stay
    ' as they were.
    If Not Button_Animation.Visible Then 'no video at all
        Button_Shadow.Hide()
        VideoBase.Hide()
        MyPlayer.Hide()
        Panel_RoundShape.Show()
    End If
    BackColor = Color.FromArgb(192, 192, 192)
    Panel_Player.BackColor = Color.FromArgb(192, 192, 192)
    block_Color = Color.FromArgb(255, 255, 191) 'light yellow color
    Instructions.BackColor = Color.White
    Recording_Instructions.BackColor = Color.White
    Label_ShowMessage.BackColor = Color.White
    Label_Actions.BackColor = Color.White
    Arrow_Button.BackColor = Color.White

    Button_Mask.BackgroundImage = My.Resources.mask2
    Panel_Backdrop.BackgroundImage = My.Resources.Audio_Background1 'audio only
    Object_Base.BackgroundImage = My.Resources.Audio_Scale 'audio only
    Button_Machine.BackgroundImage = My.Resources.Audio_Machine  'audio only
    Panel_RoundShape.BackgroundImage = My.Resources.Audio_Round_Shape
    Button_Animation.BackgroundImage = My.Resources.Animation_gray
    Panel_Buttons_Top.BackColor = BackColor
    Panel_Buttons_Bottom.BackColor = BackColor
    Panel_SetLength.BackgroundImage = My.Resources.StartAudio
    Speech.BackgroundImage = My.Resources.Speech_audio
    LightOn.BackgroundImage = My.Resources.lightOn_audio
    LightOff.BackgroundImage = My.Resources.lightOff_audio
    DoorCoverLeft.BackgroundImage = My.Resources.DoorCoverYellow
    DoorCoverRight.BackgroundImage = My.Resources.DoorCoverYellow
    Arrow_Button.BackgroundImage = My.Resources.small_cream
    Button_Bit.BackgroundImage = My.Resources.GreyBit

    Button_CoverLeft.BackColor = Color.FromArgb(192, 192, 192)
    Button_CoverRight.BackColor = Color.FromArgb(192, 192, 192)
    Button_CoverLeft.FlatAppearance.MouseDownBackColor = Color.FromArgb(192, 192, 192)
    Button_CoverLeft.FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 192, 192)
    Button_CoverRight.FlatAppearance.MouseDownBackColor = Color.FromArgb(192, 192, 192)
    Button_CoverRight.FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 192, 192)
    Button_SmallBit.BackColor = Color.FromArgb(240, 240, 240)

    Line_Top.BackColor = Color.FromArgb(242, 242, 242)
    Line_Bottom1.BackColor = Color.FromArgb(121, 121, 121)
    Line_Bottom2.BackColor = Color.FromArgb(121, 121, 121)
    Line_Bottom3.BackColor = Color.FromArgb(121, 121, 121)
    Line_TopLeft.BackColor = Color.FromArgb(242, 242, 242)
    Line_BottomLeft.BackColor = Color.FromArgb(242, 242, 242)
    Line_Right1.BackColor = Color.FromArgb(121, 121, 121)
    Line_Right2.BackColor = Color.FromArgb(121, 121, 121)
End If
' block_Color is blue for video and light yellow for audio. Button_Base gets the same border,
' hover and pressed colour so it looks flat in every mouse state.
block1.BackColor = block_Color
block2.BackColor = block_Color
block3.BackColor = block_Color
block4.BackColor = block_Color
block5.BackColor = block_Color
block6.BackColor = block_Color
block7.BackColor = block_Color
block8.BackColor = block_Color
block9.BackColor = block_Color
block10.BackColor = block_Color
Label_SetLength.BackColor = block_Color
Button_Base.BackColor = block_Color
Button_Base.FlatAppearance.BorderColor = block_Color
Button_Base.FlatAppearance.MouseDownBackColor = block_Color
Button_Base.FlatAppearance.MouseOverBackColor = block_Color
Button_Back.BackColor = block_Color
Button_ChangePos.BackColor = block_Color
Button_Delete.BackColor = block_Color
Button_Details.BackColor = block_Color
Button_GoEnd.BackColor = block_Color
Button_Back2.BackColor = block_Color
Button_Back3.BackColor = block_Color
Button_GoStart.BackColor = block_Color
Button_Help.BackColor = block_Color
Button_Help2.BackColor = block_Color
Button_New.BackColor = block_Color
Button_New2.BackColor = block_Color
Button_Next.BackColor = block_Color
Button_Open.BackColor = block_Color
Button_Open2.BackColor = block_Color
Button_Pause.BackColor = block_Color
Button_Play.BackColor = block_Color
Button_PauseRecord.BackColor = block_Color
Button_Quit.BackColor = block_Color
Button_Replay.BackColor = block_Color
Button_Documents.BackColor = block_Color
Button_StopRecord.BackColor = block_Color
Label_System.BackColor = block_Color
Button_Volume.BackColor = block_Color
Button_Test.BackColor = block_Color
Button_Reception.BackColor = block_Color
Doors_Panel.BackColor = block_Color
Label_Branelio.BackColor = block_Color
LeftDoor.BackColor = block_Color
RightDoor.BackColor = block_Color
End Sub
''' <summary>
''' Fills the Details page of the MoveObjects dialog from the current settings, then shows it
''' modally. Each Dtype from 1 to 4 maps to one pattern of the three check boxes. A checked box is
''' painted LemonChiffon and an unchecked one White, so the colour marks the choice. A Dtype outside
''' 1 to 4 leaves the boxes as they were.
''' </summary>
Private Sub Button_Details_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Details.Click
 If Dtype = 1 Then 'all colors alone
     MoveObjects.CheckBox_NoPlayerButtons.Checked = True
     MoveObjects.CheckBox_NoPlayerButtons.BackColor = Color.LemonChiffon
     MoveObjects.CheckBox_PlayerButtons.Checked = False
     MoveObjects.CheckBox_PlayerButtons.BackColor = Color.White
     MoveObjects.CheckBox_TasksShown.Checked = True
     MoveObjects.CheckBox_TasksShown.BackColor = Color.LemonChiffon
 ElseIf Dtype = 2 Then 'all blue
     MoveObjects.CheckBox_NoPlayerButtons.Checked = False
     MoveObjects.CheckBox_NoPlayerButtons.BackColor = Color.White
     MoveObjects.CheckBox_PlayerButtons.Checked = True
     MoveObjects.CheckBox_PlayerButtons.BackColor = Color.LemonChiffon
     MoveObjects.CheckBox_TasksShown.Checked = True
     MoveObjects.CheckBox_TasksShown.BackColor = Color.LemonChiffon
 ElseIf Dtype = 3 Then 'no color
     MoveObjects.CheckBox_NoPlayerButtons.Checked = True
     MoveObjects.CheckBox_NoPlayerButtons.BackColor = Color.LemonChiffon
     MoveObjects.CheckBox_PlayerButtons.Checked = False
     MoveObjects.CheckBox_PlayerButtons.BackColor = Color.White
     MoveObjects.CheckBox_TasksShown.Checked = False
     MoveObjects.CheckBox_TasksShown.BackColor = Color.White
 ElseIf Dtype = 4 Then 'student mode, always with player buttons , never any tasks
     MoveObjects.CheckBox_NoPlayerButtons.Checked = False
     MoveObjects.CheckBox_NoPlayerButtons.BackColor = Color.White
     MoveObjects.CheckBox_PlayerButtons.Checked = True
     MoveObjects.CheckBox_PlayerButtons.BackColor = Color.LemonChiffon
     MoveObjects.CheckBox_TasksShown.Checked = False
     MoveObjects.CheckBox_TasksShown.BackColor = Color.White
 End If
' The language box is enabled only when LanguageIsOnList returns True. Otherwise it is disabled,
' and its label comes from text 196 with "$" replaced by the language name and a period.
If LanguageIsOnList() = True Then 'Language
     MoveObjects.CheckBox_Language.Enabled = True
     MoveObjects.CheckBox_Language.Text = GetText(168, 0, False) & " " & language
Else
    Dim MyText As String = GetText(196, 0, False)
    MyText = MyText.Replace("$", language & ".")
    MoveObjects.CheckBox_Language.Enabled = False
    MoveObjects.CheckBox_Language.Text = MyText
End If
' The two language boxes are always set opposite each other from UseLanguage, with the same colour
' marking as above.
If UseLanguage Then
    MoveObjects.CheckBox_DefaultLanguage.Checked = False
    MoveObjects.CheckBox_Language.Checked = True
    MoveObjects.CheckBox_DefaultLanguage.BackColor = Color.White
    MoveObjects.CheckBox_Language.BackColor = Color.LemonChiffon
Else
    MoveObjects.CheckBox_DefaultLanguage.Checked = True
    MoveObjects.CheckBox_Language.Checked = False
    MoveObjects.CheckBox_DefaultLanguage.BackColor = Color.LemonChiffon
    MoveObjects.CheckBox_Language.BackColor = Color.White
End If
' Only the Details panel stays visible. The window is sized through ScaleUp, with False for the
' width and True for the height, and the close button is hidden.
MoveObjects.Dcounter.Text = Previews
MoveObjects.Tcounter.Text = Attempts
MoveObjects.Details.Show()
MoveObjects.Zones.Hide()
MoveObjects.Fixed_Size_Objects.Hide()
MoveObjects.MoveRecording.Hide()
MoveObjects.Deleting.Hide()
MoveObjects.Width = ScaleUp(423, False)
MoveObjects.Height = ScaleUp(673, True)

MoveObjects.Text = GetText(102, 0, False) 'Afficher les détails au démarrage

MoveObjects.Button_CloseWindow.Hide()
MoveObjects.Top = ScaleUp(50, True)
' ShowDialog blocks this handler until the dialog closes.
MoveObjects.ShowDialog()
End Sub
''' <summary>
''' The door button is brought to the front and sized to the whole form so it covers everything.
''' Update forces an immediate repaint, so the cover appears before the slower work in Transition.
''' </summary>
Private Sub ShowFrontDoor() 'show front door
FrontDoor.FlatAppearance.BorderSize = 1
FrontDoor.BringToFront()
FrontDoor.Width = Width
FrontDoor.Height = Height
FrontDoor.Show()
Update()
End Sub
''' <summary>
''' The position and the maximized state are saved in TheLeft, TheTop and LastWindowState before
''' anything closes, so the next form can open in the same place and state. The door colour matches
''' the current scheme.
''' </summary>
Private Sub Transition(ByVal DestinationCode As Byte) 'Destination: 1= next audio/video, 2=next image, 3=teacher, 4=back
Transitioning = True
TheLeft = Left
TheTop = Top
If WindowState = FormWindowState.Maximized Then
    LastWindowState = 1
Else
    LastWindowState = 0
End If
If IsVideo Then
    FrontDoor.BackColor = Color.FromArgb(255, 128, 0)
Else
    FrontDoor.BackColor = Color.FromArgb(192, 192, 192)
End If
ShowFrontDoor()
' Start is shown before this form closes, so there is no moment with no window. Its animation
' timer runs only when SubjectTotal is below 7. Setting TopMost to True and then False raises the
' form above other windows without leaving it pinned on top.
If DestinationCode = 4 Then 'back to start
    Dim p As New Point(TheLeft, TheTop)
    Start.Location = p
    If SubjectTotal < 7 Then Start.Timer_Animation.Start()
    Start.ShowInTaskbar = True
    Start.Opacity = 1
    Start.Show()
    If LastWindowState = 1 Then
        Start.WindowState = FormWindowState.Maximized
    Else
        Start.WindowState = FormWindowState.Normal
    End If
    Start.Update()
    Close()
    Start.TopMost = True
    Start.TopMost = False
ElseIf DestinationCode = 1 Then 'show another audio/video
    Transitioning = False
    If NewExercise = False Then LoadFile(HoldEx)
    SetToAudioOrVideo()
    MyCountDown = -5000
ElseIf DestinationCode = 2 Then 'show an image
    If NewExercise = False Then
        Images.LoadFile(HoldEx)
    Else
        ExName = ""
    End If
    Images.Show()
    Images.Update()
    Close()
    Images.TopMost = True
    Images.TopMost = False
ElseIf DestinationCode = 3 Then 'show the Teacher Console
    Cursor = Cursors.WaitCursor
    Teacher_Console.Panel_Overlay2.Show()
    Teacher_Console.Show()
    Teacher_Console.Update()
    Close()

    Teacher_Console.TopMost = True
    Teacher_Console.TopMost = False
End If
End Sub
''' <summary>
''' Quitting goes through SaveFile with the argument 1.
''' </summary>
Private Sub Button_Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Quit.Click
SaveFile(1)
End Sub
''' <summary>
''' The Test button toggles the mode: during a test it resets, and otherwise it starts a test.
''' </summary>
Private Sub Button_Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Test.Click
If Test Then
    ResetToStart()
Else
    ShowTest()
End If
End Sub
''' <summary>
''' ResetToStart runs while Test still holds its earlier value, and only then is Test set. Help,
''' Back and Quit are disabled, so the test can only be left through the Test button. With Dtype 1
''' or 3, only the Start buttons show and ChangePos is locked. With Dtype 2 or 4, the player buttons
''' remain, ChangePos stays usable and only Start2 is shown. Replay appears only when Attempts is
''' greater than 1.
''' </summary>
Private Sub ShowTest() 'show test
' A test starts from a stopped player at the start, with no trigger passed yet.
ResetToStart()
Test = True
HideAll(False)
Label_ActionsShadow.Hide()
Label_Actions.Hide()
SetButtons()
Button_CoverLeft.Show()
Button_CoverRight.Show()
Button_Bit.Show()
Button_SmallBit.Hide()
Button_Help2.Enabled = False
Button_Back2.Enabled = False
Button_Quit.Enabled = False
Button_Start1.Enabled = True
Button_Start1.Image = My.Resources.start1
Button_Start2.Enabled = True
Button_Start2.Image = My.Resources.start1
If Dtype = 1 Or Dtype = 3 Then
    Button_ChangePos.Enabled = False
    Button_Play.Hide()
    Button_Pause.Hide()
    Button_GoStart.Hide()
    Button_GoEnd.Hide()
    Button_Start1.Show()
    Button_Start2.Show()
Else
    Button_ChangePos.Enabled = True
    Button_Start2.Show()
End If
If Attempts > 1 Then
    Button_Replay.Show()
Else
    Button_Replay.Hide()
End If
End Sub
''' <summary>
''' Start1 begins a preview run (Preview True), and Start2 below begins a real run. Both buttons are
''' disabled and given the start2 image so a second click cannot start the player again;
''' ResetToStart restores them.
''' </summary>
Private Sub Button_Start1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Start1.Click
Button_Start1.Cursor = Cursors.WaitCursor
Cursor = Cursors.WaitCursor
Button_Start1.Enabled = False
Button_Start1.Image = My.Resources.start2
Button_Start2.Enabled = False
Button_Start2.Image = My.Resources.start2
Preview = True
FromStart = True
StartPlayer()
End Sub
Private Sub Button_Start2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Start2.Click
Button_Start2.Cursor = Cursors.WaitCursor
Cursor = Cursors.WaitCursor
Button_Start1.Enabled = False
Button_Start1.Image = My.Resources.start2
Button_Start2.Enabled = False
Button_Start2.Image = My.Resources.start2
' With Dtype 2 or 4, the player buttons that ShowTest left visible are hidden once the real run
' begins.
If Dtype = 2 Or Dtype = 4 Then
    Button_Play.Hide()
    Button_Pause.Hide()
    Button_GoStart.Hide()
    Button_GoEnd.Hide()
End If
Preview = False
FromStart = True
StartPlayer()
End Sub
''' <summary>
''' The whole reset is skipped while GetMediaLength is True. A local file stops Timer_Media and the
''' Windows Media Player control. A YouTube item stops Timer_Media2, sends a stop script to the
''' browser and sets MSecs back to StartPos.
''' </summary>
Private Sub ResetToStart() 'stop and go to start position
If Not GetMediaLength Then
    If IsYT = False Then
        Timer_Media.Stop()
        MyPlayer.Ctlcontrols.stop()
    Else
        Timer_Media2.Stop()
        BrowserExecute("tbfunction_htmlVideoControl('screen', 'stop');")
        MSecs = StartPos
    End If
    Timer_PlayerLoading.Stop()
    Timer_EndLoad.Stop()
    ' Leaving a test gives the editor back its objects and player buttons.
    If Test Then ShowAll() : Button_Play.Show() : Button_Pause.Show() : Button_GoStart.Show() : Button_GoEnd.Show() : Button_ChangePos.Enabled = True
    ' Test is cleared only after the line above has checked it. The calls that follow end
    ' progress, recording and displayed tasks.
    Test = False
    Started = False
    EndProgress2()
    EndRecord()
    ClearAll()
    Timer_TaskPreview.Stop()
    Timer_RedLight.Stop()
    Label_ActionsShadow.Hide()
    Label_Actions.Hide()
    ShowButtonHide(True)
    If Attempts > 1 Then Button_Replay.Show()
    ' A volume of 0 is raised to 50 so the next run can be heard.
    If CurrentVolume = 0 Then
        CurrentVolume = 50
        MyPlayer.Settings.volume = CurrentVolume
    End If
    ' The Start buttons are re-enabled with the hand cursor and the start1 image but kept hidden;
    ' ShowTest shows them again.
    Button_Start1.Enabled = True
    Button_Start1.Cursor = Cursors.Hand
    Button_Start1.Image = My.Resources.start1
    Button_Start2.Enabled = True
    Button_Start2.Cursor = Cursors.Hand
    Button_Start2.Image = My.Resources.start1
    Button_Start1.Hide()
    Button_Start2.Hide()
    Button_Replay.Hide()
    EnableButtons()
    ' The player sits at the start, so Play is enabled while Pause and GoStart are disabled. GoEnd
    ' is enabled only when AllowGoEnd is set.
    Button_Play.Enabled = True
    Button_Pause.Enabled = False
    Button_GoStart.Enabled = False
    If AllowGoEnd Then Button_GoEnd.Enabled = True
    Panel_ShowTask.Hide()
    Button_CoverLeft.Hide()
    Button_CoverRight.Hide()
    Button_Bit.Hide()
    Button_SmallBit.Show()
    Label_ShowMessage_Shadow.Hide()
    Label_ShowMessage.Hide()
    ' The counters and activity times are zeroed, and the playback position returns to StartPos.
    FromStart = True
    SkipTrigger = False
    Counter = 0
    ResetDone(0)
    StartActivityTime = 0
    StopActivityTime = 0
    MyStartTime = 0
    MSecs = StartPos
    If CurrentVolume = 0 Then
        CurrentVolume = 50
        MyPlayer.Settings.volume = CurrentVolume
    End If

    ' For a local FLV file, the player's URL is cleared and then assigned again, which reloads the
    ' media; every other case calls ResetDone(0).
    If IsYT = False And FLV = True Then
        If FLV Then
            Dim TheURL As String = MyPlayer.URL
            MyPlayer.URL = Nothing
            MyPlayer.URL = TheURL
        End If
    Else
        ResetDone(0)
    End If
    Button_Mask.Hide()
    Marker.Show()
    Button_ChangePos.Show()
    ' The marker and the position button return to their scaled start offsets of 70 and 40.
    Marker.Left = ScaleUp(70, False)
    Button_ChangePos.Left = ScaleUp(40, False)
    Cursor = Cursors.Default
End If
End Sub
''' <summary>
''' Both help buttons open ShowHelp outside a test and ShowHelp2 during a test.
''' </summary>
Private Sub Button_Help2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help2.Click
If Not Test Then
    ShowHelp()
Else
    ShowHelp2()
End If
End Sub
Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
If Not Test Then
    ShowHelp()
Else
    ShowHelp2()
End If
End Sub
End Class
