' Drives the form's timed media workflow. A periodic media tick tracks the playback position and
' fires one stored trigger's action each time the position passes that trigger's time. It also
' runs countdowns into recording or writing activities and restarts playback when those activities
' end. A background worker's completion handler uses TaskNo and the user's reply to record again,
' resume playback, or convert and store a recording. Other timers animate block-style progress
' indicators and fetch the media length over HTTP. The handlers share form fields such as Counter,
' TriggerTotal, ActionCode, MSecs, StartPos/EndPos and the activity start/stop tick counts, so
' they rely on whatever code started the player or activity to have set them.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports WMPLib
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Dns
Imports System.Speech.Synthesis
Imports System.ComponentModel

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

#Region "COMPLETE ACTIVITIES"

    ''' <summary>
    ''' Runs on the UI thread after BackgroundWorker_PlayRecord finishes. The TaskNo value set
    ''' before RunWorkerAsync picks the branch: 1 is the action-authoring flow, 2 is the timed
    ''' response flow armed by the media tick, and any other value starts the loading animation.
    ''' Nothing happens while Counter is 0. TaskNo is always reset to 0 at the end so a later
    ''' completion cannot reuse the old branch.
    ''' </summary>
    Private Sub BackgroundWorker_PlayRecord_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_PlayRecord.RunWorkerCompleted
        If Counter > 0 Then
            If TaskNo = 1 Then 'Action ABC
                Application.UseWaitCursor = False

                Dim RepeatTime As Long = Environment.TickCount
                Dim RSP As String = ""
                ' The remaining count appears in the prompt only when TimesAllowed is positive.
                ' The reply text is then compared with the label passed as the third argument to
                ' decide whether to record again.
                If TimesAllowed > 0 Then RSP = ShowRequest(GetText(132) & " " & GetText(156) & " " & TimesAllowed & " " & GetText(256), GetText(190), GetText(180), "", False, 0) Else RSP = ShowRequest(GetText(132), GetText(190), GetText(180), "", False, 0)
                ' Recording again shows the stop and pause controls, resets the recording clock
                ' RecStart and clears the accumulated pause time before StartRecord, so the new
                ' take is timed from zero.
                If RSP = GetText(180) Then
                    Button_StopRecord.Show()
                    Button_PauseRecord.Show()
                    Me.Update()
                    ShowRequest(GetText(72), "&OK", "", "")
                    Sleep(500)
                    Button_PauseRecord.Enabled = True
                    LightOn.Show()
                    RecStart = Environment.TickCount : PauseLength = 0
                    StartRecord()
                ElseIf ActionCode = 0 Then
                    FromStart = False
                    StartPlayer()
                ElseIf ActionCode = 4 Then 'Repeat Forward
                    SetTrigger(TriggerNo, 3, RecordingLength)
                    If IsYT = False Then
                        MyPlayer.Ctlcontrols.currentPosition = GetTrigger(Counter, 1) / 1000
                    Else
                        BrowserExecute("tbfunction_htmlVideoControl('screen', 'currentTime'," & GetTrigger(Counter, 1) & ")")
                    End If
                    ExplainAndRestart(Nothing)
                ElseIf ActionCode = 3 Or ActionCode = 6 Then
                    Dim NewTrigger As String = "r" & TriggerNo
                    SetTrigger(TriggerNo, 3, NewTrigger)
                    Cursor = Cursors.WaitCursor
                    Label_ShowMessage.Text = GetText(355)
                    Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
                    Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
                    Label_ShowMessage.Show()
                    Label_ShowMessage_Shadow.Show()
                    Me.Update()
                    ConvertToMP3(saverep & Temp & ".wav", FilesHome & NewTrigger & ".mp3")
                    Label_ShowMessage.Hide()
                    Label_ShowMessage_Shadow.Hide()
                    Cursor = Cursors.Default
                    ' Hands the recording length to the second stage of whichever action was in
                    ' progress.
                    If ActionCode = 3 Then Action3B(RecordingLength) Else Action6B(RecordingLength)
                End If
            ElseIf TaskNo = 2 Then 'Action D
                Application.UseWaitCursor = False
                Dim RSP As String = ""
                ' A TimesAllowed of -1 means unlimited attempts, so no count is shown. Otherwise
                ' one attempt is used up before the prompt, e.g. 3 becomes 2 and the prompt shows
                ' 2.
                If TimesAllowed = -1 Then
                    RSP = ShowRequest(GetText(132), GetText(190), GetText(180), "", False, 0)
                Else
                    TimesAllowed = TimesAllowed - 1
                    RSP = ShowRequest(GetText(132) & " " & GetText(156) & " " & TimesAllowed & " " & GetText(256), GetText(190), GetText(180), "", False, 0)
                End If
                If RSP = GetText(180) Then
                    ShowRequest(GetText(72), "&OK", "", "")
                    Sleep(500)
                    ' A new take gets a stop time TimeAllowed ms from now. The media tick ends the
                    ' recording once Environment.TickCount passes that value.
                    StopActivityTime = Environment.TickCount + TimeAllowed
                    LightOn.Show()
                    StartRecord()
                Else
                    FromStart = False
                    StartPlayer()
                End If
            Else
                ' For any other TaskNo the loading timer animates progress until PercentDone
                ' reaches 100, then plays the result.
                Timer_Loading.Start()
            End If
        End If
        TaskNo = 0
    End Sub

    ''' <summary>
    ''' Polled by Timer_Loading. Each tick advances the block animation until PercentDone reaches
    ''' 100. At that point the timer stops itself, clears the blocks and plays the temporary MP3
    ''' through SoundPlayer inside the player panel.
    ''' </summary>
    Private Sub Timer_Loading_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Loading.Tick
        If PercentDone >= 100 Then
            Timer_Loading.Stop()
            EndProgress()
            Label_ShowMessage.Hide()
            Label_ShowMessage_Shadow.Hide()
            SoundPlayer.URL = saverep & Temp & ".mp3"
            Panel_Player.Show()
            Button_PlayerShadow.Show()
            Sleep(100)
            SoundPlayer.Ctlcontrols.play()
            Application.UseWaitCursor = False
        Else
            GetProgress()
        End If
    End Sub

    ''' <summary>
    ''' Each call shows the first hidden block and returns, so successive ticks fill block1 to
    ''' block10 in order. The call after all ten are visible hides them all, and the cycle restarts.
    ''' Me.Update repaints at once because the UI thread may stay busy afterwards.
    ''' </summary>
    Private Sub GetProgress()
        If block1.Visible = False Then block1.Show() : Me.Update() : Exit Sub
        If block2.Visible = False Then block2.Show() : Me.Update() : Exit Sub
        If block3.Visible = False Then block3.Show() : Me.Update() : Exit Sub
        If block4.Visible = False Then block4.Show() : Me.Update() : Exit Sub
        If block5.Visible = False Then block5.Show() : Me.Update() : Exit Sub
        If block6.Visible = False Then block6.Show() : Me.Update() : Exit Sub
        If block7.Visible = False Then block7.Show() : Me.Update() : Exit Sub
        If block8.Visible = False Then block8.Show() : Me.Update() : Exit Sub
        If block9.Visible = False Then block9.Show() : Me.Update() : Exit Sub
        If block10.Visible = False Then block10.Show() : Me.Update() : Exit Sub
        block1.Hide() : block2.Hide() : block3.Hide() : block4.Hide() : block5.Hide() : block6.Hide() : block7.Hide()
        block8.Hide() : block9.Hide() : block10.Hide() : Me.Update()
    End Sub

    ''' <summary>
    ''' Clears all ten blocks so the next GetProgress cycle starts again from block1.
    ''' </summary>
    Private Sub EndProgress()
        block1.Visible = False : block2.Visible = False : block3.Visible = False : block4.Visible = False : block5.Visible = False
        block6.Visible = False : block7.Visible = False : block8.Visible = False : block9.Visible = False : block10.Visible = False
    End Sub

    ''' <summary>
    ''' The same fill-then-reset animation over B1 to B28 in Panel_Progress, driven by
    ''' Timer_GetLength. After the last block, the panel and all blocks are hidden and the panel is
    ''' shown again after a 500 ms Sleep, which holds the UI thread for that time.
    ''' </summary>
    Private Sub GetProgress2()
        If B1.Visible = False Then B1.Show() : Me.Update() : Exit Sub
        If B2.Visible = False Then B2.Show() : Me.Update() : Exit Sub
        If B3.Visible = False Then B3.Show() : Me.Update() : Exit Sub
        If B4.Visible = False Then B4.Show() : Me.Update() : Exit Sub
        If B5.Visible = False Then B5.Show() : Me.Update() : Exit Sub
        If B6.Visible = False Then B6.Show() : Me.Update() : Exit Sub
        If B7.Visible = False Then B7.Show() : Me.Update() : Exit Sub
        If B8.Visible = False Then B8.Show() : Me.Update() : Exit Sub
        If B9.Visible = False Then B9.Show() : Me.Update() : Exit Sub
        If B10.Visible = False Then B10.Show() : Me.Update() : Exit Sub
        If B11.Visible = False Then B11.Show() : Me.Update() : Exit Sub
        If B12.Visible = False Then B12.Show() : Me.Update() : Exit Sub
        If B13.Visible = False Then B13.Show() : Me.Update() : Exit Sub
        If B14.Visible = False Then B14.Show() : Me.Update() : Exit Sub
        If B15.Visible = False Then B15.Show() : Me.Update() : Exit Sub
        If B16.Visible = False Then B16.Show() : Me.Update() : Exit Sub
        If B17.Visible = False Then B17.Show() : Me.Update() : Exit Sub
        If B17.Visible = False Then B17.Show() : Me.Update() : Exit Sub
        If B18.Visible = False Then B18.Show() : Me.Update() : Exit Sub
        If B19.Visible = False Then B19.Show() : Me.Update() : Exit Sub
        If B20.Visible = False Then B20.Show() : Me.Update() : Exit Sub
        If B21.Visible = False Then B21.Show() : Me.Update() : Exit Sub
        If B22.Visible = False Then B22.Show() : Me.Update() : Exit Sub
        If B23.Visible = False Then B23.Show() : Me.Update() : Exit Sub
        If B24.Visible = False Then B24.Show() : Me.Update() : Exit Sub
        If B25.Visible = False Then B25.Show() : Me.Update() : Exit Sub
        If B26.Visible = False Then B26.Show() : Me.Update() : Exit Sub
        If B27.Visible = False Then B27.Show() : Me.Update() : Exit Sub
        If B28.Visible = False Then B28.Show() : Me.Update() : Exit Sub
        Panel_Progress.Hide()
        B1.Hide() : B2.Hide() : B3.Hide() : B4.Hide() : B5.Hide() : B6.Hide() : B7.Hide()
        B8.Hide() : B9.Hide() : B10.Hide() : B11.Hide() : B12.Hide() : B13.Hide() : B14.Hide() : B15.Hide() : B16.Hide() : B17.Hide() : B18.Hide()
        B19.Hide() : B20.Hide() : B21.Hide() : B22.Hide() : B23.Hide() : B24.Hide() : B25.Hide() : B26.Hide() : B27.Hide() : B28.Hide()
        Sleep(500)
        Panel_Progress.Show()
    End Sub

    ''' <summary>
    ''' Hides the progress panel and its blocks and stops Timer_PlayerLoading. A caller running from
    ''' a different timer must stop that timer itself.
    ''' </summary>
    Private Sub EndProgress2()
        Panel_Progress.Hide()
        Timer_PlayerLoading.Stop()
        B1.Hide() : B2.Hide() : B3.Hide() : B4.Hide() : B5.Hide() : B6.Hide() : B7.Hide()
        B8.Hide() : B9.Hide() : B10.Hide() : B11.Hide() : B12.Hide() : B13.Hide() : B14.Hide() : B15.Hide() : B16.Hide() : B17.Hide() : B18.Hide()
        B19.Hide() : B20.Hide() : B21.Hide() : B22.Hide() : B23.Hide() : B24.Hide() : B25.Hide() : B26.Hide() : B27.Hide() : B28.Hide()
    End Sub

    ''' <summary>
    ''' Returns True as soon as any of the first TriggerTotal triggers has type 4 or 5 in column 1.
    ''' It returns False when there are no triggers.
    ''' </summary>
    Private Function CheckForStudentResponse()
        For n As Integer = 0 To TriggerTotal - 1
            If Triggers(n, 1) = 4 Or Triggers(n, 1) = 5 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' One-shot: the timer stops on its first tick, then plays defaultA.mp3 from the application's
    ''' startup folder.
    ''' </summary>
    Private Sub Timer_RunSoundPlayer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_RunSoundPlayer.Tick
        Timer_RunSoundPlayer.Stop()
        SoundPlayer.URL = Application.StartupPath & "\defaultA.mp3"
        SoundPlayer.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' Moves focus on to Button_Base whenever the rich text box receives it, so the box never keeps
    ''' keyboard focus.
    ''' </summary>
    Private Sub RichTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.GotFocus
        Button_Base.Focus()
    End Sub


#End Region

#Region "MEDIA"

    ''' <summary>
    ''' One-shot: after the preview interval it hides the task panel and resumes playback from the
    ''' current position.
    ''' </summary>
    Private Sub Timer_TaskPreview_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_TaskPreview.Tick
        Timer_TaskPreview.Stop()
        Panel_ShowTask.Hide()
        FromStart = False
        StartPlayer()
    End Sub

    ''' <summary>
    ''' Saves the four media buttons' enabled states before disabling them, and EnableMediaButtons
    ''' restores exactly those states. Calls must therefore pair up. A second call before the
    ''' restore would save all-False states.
    ''' </summary>
    Public Sub DisableMediaButtons()
        MediaButtonState(0) = Button_Play.Enabled
        MediaButtonState(1) = Button_Pause.Enabled
        MediaButtonState(2) = Button_GoStart.Enabled
        MediaButtonState(3) = Button_GoEnd.Enabled
        Button_Play.Enabled = False : Button_Pause.Enabled = False : Button_GoStart.Enabled = False : Button_GoEnd.Enabled = False
    End Sub

    Private Sub EnableMediaButtons()
        Button_Play.Enabled = MediaButtonState(0)
        Button_Pause.Enabled = MediaButtonState(1)
        Button_GoStart.Enabled = MediaButtonState(2)
        Button_GoEnd.Enabled = MediaButtonState(3)
    End Sub

    ''' <summary>
    ''' One-shot that hides FrontDoor and raises the position controls. The marker is shown unless a
    ''' new exercise is starting; in that case the flag is cleared instead, so a later call shows
    ''' the marker.
    ''' </summary>
    Private Sub Timer_HideDoor_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_HideDoor.Tick
        Timer_HideDoor.Stop()
        FrontDoor.Hide()
        Button_ChangePos.BringToFront()
        Marker.BringToFront()

        If NewExercise = False Then
            Marker.Show()
        Else
            NewExercise = False
        End If

    End Sub

    Private Sub Timer_SoundStopped_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_SoundStopped.Tick
        Panel_TextDisplay.Hide()
        Timer_SoundStopped.Stop()
    End Sub

    ''' <summary>
    ''' Main playback tick. It runs in this order: read the position, advance the countdown, handle
    ''' a stop request, end action 1 at the end of its span, start or stop timed activities, tidy
    ''' the waiting UI. Finally it handles an unknown length, the end of media, or marker movement
    ''' and trigger firing. Several branches exit early, which skips the later steps for that tick.
    ''' </summary>
    Private Sub Timer_Media2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Media2.Tick
        Dim CDSecs As Integer
        ' When MyTitle is numeric it holds the position in ms. Within 500 ms of EndPos the
        ' end-load timer is started once; changing its interval from 1000 to 500 marks it as
        ' armed. For example, EndPos 60000 and MSecs 59600 arm it.
        If IsNumeric(MyTitle) Then
            MSecs = MyTitle
            If MSecs > EndPos - 500 Then
                If Timer_EndLoad.Interval = 1000 Then
                    AllowGoEnd = True
                    Timer_EndLoad.Interval = 500
                    Timer_EndLoad.Start()
                End If
            End If
        End If

        ' While MyCountDown is positive it drops by 1000 per elapsed second. When paused,
        ' StartTime is compared with the system tick count; when playing, with the media position
        ' in ms. The shown seconds are MyCountDown/1000, e.g. 5000 becomes 4000 and shows 4.
        If MyCountDown > 0 Then
            If MyStatus = "paused" Then
                Dim ST As Long = Environment.TickCount
                If MyCountDown <> -5000 And ST > StartTime Then
                    MyCountDown = MyCountDown - 1000
                    If MyCountDown > -1 Then CDSecs = MyCountDown / 1000
                    CountDown.Text = CDSecs
                    StartTime = ST + 1000
                End If
            Else
                If MyCountDown <> -5000 And MSecs > StartTime Then
                    MyCountDown = MyCountDown - 1000
                    If MyCountDown > -1 Then CDSecs = MyCountDown / 1000
                    CountDown.Text = CDSecs
                    StartTime = MSecs + 1000
                End If
            End If
        ElseIf MyCountDown <> -5000 Then
            MyCountDown = -5000
            PausePlayer()
            Sleep(1000)
            CloseDoors()
            If Recording = True Then
                LightOn.Show()
                StartRecord()
                StopActivityTime = Environment.TickCount + TimeAllowed
            Else
                ' Fix truncates the allowed time to whole seconds, e.g. 90500 ms gives 90, before
                ' it is formatted for display.
                WritingTime = Fix(TimeAllowed / 1000)
                Dim St As String = SecondsToMinSec(WritingTime)
                ShowWritingTime(St)

                Pad.Owner = Me

                ' Navigation stays disabled while the pad is open, and the pad is shown without
                ' its close button or confirmation. Timer_Writing then takes over timing of the
                ' writing activity.
                Button_Play.Enabled = False
                Button_GoEnd.Enabled = False
                Button_GoStart.Enabled = False
                Button_ChangePos.Enabled = False
                Pad.NoConfirmation = True
                Pad.Button_ClosePad.Hide()
                Pad.Owner = Me
                Pad.Height = ScaleUp(390, True)
                Pad.NoConfirmation = True
                Pad.Top = ScaleUp(250, True)
                Pad.Opacity = 1
                Pad.Show()

                Sleep(500)
                Timer_Writing.Enabled = True
            End If
        End If

        ' In plain authoring mode, when no limit is being set and no test is running, the actions
        ' label appears once the last trigger has been reached (Counter = TriggerTotal).
        If ActionCode = 0 And SettingMediaStart = False And SettingMediaEnd = False And Label_Actions.Visible = False And Test = False And Button_Base.Visible = False Then
            If Counter = TriggerTotal Then
                Label_Actions.Show()
                Label_ActionsShadow.Size = Label_Actions.Size
                Label_ActionsShadow.Show()
            End If

        End If

        If StopPlayer = True Then

            'TRIGGER ON STOP
            Dim res As Object
            ' StopPlayer is cleared and the timer stopped first, so the stop request is handled
            ' once and no further ticks run until playback restarts.
            StopPlayer = False
            PausePlayer()
            Timer_Media2.Stop()
            If ActionCode = 0 Then
                ' New actions can only follow the last existing trigger. If triggers still lie
                ' ahead, or an object is left of the marker, a message is shown and playback
                ' resumes.
                If Counter < TriggerTotal Then
                    ShowRequest(GetText(314), "&OK", "", "")
                    FromStart = False
                    StartPlayer()
                    Exit Sub
                End If

                res = CheckForObjectLeftOfMarker()
                If res = True Then
                    ShowRequest(GetText(150), "&OK", "", "")
                    FromStart = False
                    StartPlayer()
                    Exit Sub
                End If

                ' Caps the number of actions: at 99 or more no action is added and playback stays
                ' stopped.
                If TriggerTotal > 98 Then
                    ShowRequest("Too many actions!")
                    Exit Sub
                End If

                ChooseAction()

                ' ChooseAction leaves the choice in ReplyNo. A value of 0 or 6 resumes playback,
                ' and 1 to 5 start the matching action's first stage. ReplyNo is reset here only
                ' for 0, 1, 2, 3 and 6.
                If ReplyNo = 6 Or ReplyNo = 0 Then
                    ReplyNo = 0 : FromStart = False : StartPlayer()
                ElseIf ReplyNo = 1 Then
                    ReplyNo = 0 : Action1A() : Exit Sub
                ElseIf ReplyNo = 2 Then
                    ReplyNo = 0 : Action2A() : Exit Sub
                ElseIf ReplyNo = 3 Then
                    ReplyNo = 0 : Action3A() : Exit Sub
                ElseIf ReplyNo = 4 Then
                    Action6A() : Exit Sub
                ElseIf ReplyNo = 5 Then
                    action7A() : Exit Sub
                Else
                    Exit Sub
                End If

            Else

                ' With an action in progress, a stop ends action 1 early through Action1C, or
                ' passes the stop position to Action7C for action 7.
                If ActionCode = 1 Then
                    ActionCode = 0 : Action1C() : Exit Sub
                ElseIf ActionCode = 7 Then
                    Action7C(MSecs)
                End If

            End If

        End If

        ' Action 1 ends by itself 500 ms before StartPos + MediaLength. For example, StartPos
        ' 10000 and MediaLength 4000 end it once MSecs passes 13500.
        If ActionCode = 1 Then
            If MSecs > StartPos + MediaLength - 500 Then
                PausePlayer()
                Timer_Media2.Stop()
                ActionCode = 0
                Action1C()
                Exit Sub
            End If
        End If

        ' StartActivityTime and StopActivityTime are absolute Environment.TickCount values, with 0
        ' meaning none pending. Each is zeroed when it fires so its branch runs once.
        If StartActivityTime > 0 Then
            If Environment.TickCount > StartActivityTime Then
                StartActivityTime = 0
                ' Recording selects the spoken or the written activity. In preview, only Dtype
                ' below 3 previews, and UseABoolean picks the variant (1 or 2 for recording, 3 or
                ' 4 for writing) and is consumed when used.
                If Recording = True Then
                    If Preview = False Then
                        StartUnlimitedRecord()
                    Else
                        If Dtype < 3 Then
                            If UseABoolean = False Then
                                TaskPreview(1)
                            Else
                                UseABoolean = False : TaskPreview(2)
                            End If
                        End If
                    End If
                Else
                    If Preview = False Then
                        StartUnlimitedWrite()
                    Else
                        If Dtype < 3 Then
                            If UseABoolean = False Then
                                TaskPreview(3)
                            Else
                                UseABoolean = False : TaskPreview(4)
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If StopActivityTime > 0 Then
            If Environment.TickCount > StopActivityTime Then
                StopActivityTime = 0
                If Recording = True Then
                    LightOn.Hide()
                    Me.Update()
                    EndRecord()
                    ' After the recording ends, playback resumes when attempts are limited and
                    ' fewer than 2 remain. Otherwise TaskNo 2 is set and the worker runs, and its
                    ' completion handler offers another take. For example, TimesAllowed 1 resumes,
                    ' while -1 or 3 prompts.
                    If TimesAllowed <> -1 And TimesAllowed < 2 Then
                        FromStart = False
                        StartPlayer()
                    Else
                        TaskNo = 2
                        Application.UseWaitCursor = True
                        BackgroundWorker_PlayRecord.RunWorkerAsync()
                    End If
                Else
                    Panel_TextDisplay.Hide()
                    FromStart = False
                    StartPlayer()
                End If
            End If
        End If

        ' Once playback is actually running, any loading message is removed and the wait cursors
        ' set during start-up are replaced with the hand and default cursors.
        If Started = True And MyStatus = "playing" Then
            If Label_ShowMessage.Visible = True Then
                Panel_ShowTask.Hide()
                Label_ShowMessage.Hide()
                Label_ShowMessage_Shadow.Hide()
                Me.Update()
            End If
            If Cursor.Current = Cursors.WaitCursor Then
                Button_Start1.Cursor = Cursors.Hand : Button_Start2.Cursor = Cursors.Hand : Button_Play.Cursor = Cursors.Hand
                Cursor = Cursors.Default
            End If
        End If

        ' A MediaLength of 0 means the length is not yet known, and the wait cursor stays up on
        ' each such tick. This check comes before the end-of-media and marker handling, so those
        ' steps are skipped until a length exists.
        If MediaLength = 0 Then
            Cursor = Cursors.WaitCursor
            If MediaLength > 0 Then
                Label_ShowMessage_Shadow.Hide()
                Label_ShowMessage.Hide()
                SetGapType()
                Timer_Media2.Stop()
                Marker.Left = ScaleStart
                Button_ChangePos.Left = ScaleStart - ScaleUp(30)
                EndPos = MediaLength
                Unit = ScaleUp(657) / MediaLength
                ShowFractions()
                ScaleStart = ScaleUp(70)
                SaveFile(0)
                If GetMediaLength = True Then
                    GetMediaLength = False
                    If SettingMediaStart = True Then
                        FromStart = True
                        Marker.Left = ScaleUp(70)
                        Button_ChangePos.Left = ScaleUp(40)
                        StartPos = 0
                        EndPos = MediaLength
                        MoveObjects.Close()
                        ShadeLeft.Width = 0
                        Panel_SetLength.Show()
                        SetLength_Shadow.Show()
                        SettingMediaStart = True
                        ShowRequest(GetText(239), "&OK", "", "")
                    Else
                        Timer_Media2.Stop()
                        Marker.Left = ScaleUp(70)
                        Button_ChangePos.Left = ScaleUp(40)
                        BrowserExecute("tbfunction_pgTBObjSet('screen', 'stop');")
                        Exit Sub
                    End If
                    If CurrentVolume = 0 Then CurrentVolume = 50
                    MyPlayer.settings.volume = CurrentVolume
                Else
                    Button_Play.Enabled = True
                    Button_Pause.Enabled = False

                    If AllowGoEnd = True Then
                        Button_GoEnd.Enabled = True
                    End If
                    Button_GoStart.Enabled = True
                End If

            End If
        ElseIf MSecs >= EndPos Or Stopped = True Then
            If SettingMediaEnd = False Then
                BrowserExecute("tbfunction_htmlVideoControl('screen', 'stop');")
                ResetToStart()
            End If
            If Test = True And Preview = False Then
                If Attempts > 1 Then Button_Replay.Show()
            End If
            Exit Sub
        Else
            If MyStatus = "playing" Then
                ' AutoStop is a one-shot request to pause at the current position. The marker then
                ' becomes the new start, shading the left part, or the new end, shading the right
                ' part, depending on which limit is being set. A pending UseABoolean is consumed
                ' in place of setting the end.
                If AutoStop = True Then
                    AutoStop = False
                    PausePlayer()
                    Timer_Media2.Stop()
                    Button_ChangePos.Cursor = Cursors.Hand
                    FromStart = False
                    Button_ChangePos.Left = Marker.Left - ScaleUp(30)
                    If SettingMediaStart = True Then
                        StartPos = MSecs
                        ShadeLeft.Width = Marker.Left - ScaleUp(70)
                        ShadeLeft.Show()
                    ElseIf SettingMediaEnd = True Then
                        If UseABoolean = False Then
                            EndPos = MSecs
                            ShadeRight.Left = Marker.Left
                            ShadeRight.Width = ScaleUp(737) - Marker.Left
                            ShadeRight.Show()
                        Else
                            UseABoolean = False
                        End If
                    End If
                    ' A positive time under the marker marks playback as started. If Stopped is
                    ' also set, everything resets to the start instead of leaving the controls
                    ' ready.
                    Dim PosInTime As Long = TimeFromPosition(Marker.Left)
                    If PosInTime > 0 Then
                        Started = True
                        If Stopped = True Then
                            Timer_Media2.Stop()
                            ResetToStart()
                            Exit Sub
                        End If
                    End If
                    Cursor = Cursors.Default
                    Button_ChangePos.Cursor = Cursors.Hand
                    Button_ChangePos.Enabled = True
                    Exit Sub
                Else
                    'TRIGGER ON REACHING NEXT ACTION'
                    If Counter < TriggerTotal Then
                        ' Counter advances at most once per tick, when the position passes the
                        ' next trigger's time, and TriggersDone keeps DoAction from rerunning a
                        ' trigger after a seek back. For example, Counter 2, trigger 3 at 15000
                        ' and MSecs 15040 advance Counter to 3 and run that action.
                        Dim NextTrigger As Integer = GetTrigger(Counter + 1, 1)
                        If MSecs > NextTrigger Then
                            Counter = Counter + 1
                            If TriggersDone(Counter) = False Then
                                TriggersDone(Counter) = True
                                DoAction()
                            End If
                        End If
                    End If

                End If

            End If

            ' The marker follows the position only while the computed pixel position lies between
            ' ScaleUp(69) and EndStop, so it never moves outside those bounds.
            Dim Pos As Integer = PositionFromTime(MSecs)
            If Pos > ScaleUp(69) And Pos < EndStop Then
                Marker.Left = Pos
                Button_ChangePos.Left = Marker.Left - ScaleUp(30)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each tick animates progress, keeps the browser video playing, then requests the length file
    ''' named after FName. The last line read, parsed with CLng, becomes EndPos, TotalLength and
    ''' MediaLength. Any exception is caught and ignored, so the timer keeps running and retries on
    ''' the next tick.
    ''' </summary>
    Private Sub Timer_GetLength_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_GetLength.Tick
        GetProgress2()
        If MyStatus <> "playing" Then BrowserExecute("tbfunction_htmlVideoControl('screen', 'play');")
        Try
            Dim FL As String = "https://www.vendor.example/programs/length/" & FName & ".dat"
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(FL), HttpWebRequest)
            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            Using reader As System.IO.StreamReader = New System.IO.StreamReader(response.GetResponseStream())
                While reader.Peek >= 0
                    EndPos = CLng(reader.ReadLine)
                    TotalLength = EndPos
                    MediaLength = EndPos
                End While
            End Using
            EndProgress2()
            ' A single script call stops the browser video, sets its volume to 50 and issues
            ' deleteFile through the sharedActions object.
            BrowserExecute("tbfunction_htmlVideoControl('screen', 'stop');tbfunction_pgTBObjSet('sharedActions', 'setVolume', 50);tbfunction_pgTBObjSet('sharedActions', 'deleteFile')")
            Timer_GetLength.Stop()
            ' Unit converts ms into pixels. With ScaleUp(657) returning 657 and an EndPos of
            ' 65700, Unit is 0.01, i.e. one pixel per 100 ms.
            Unit = ScaleUp(657) / EndPos
            ShowFractions()
            ScaleStart = ScaleUp(70)
            Instructions.Hide()
            Instructions_Shadow.Hide()
            MSecs = 0
            Marker.Left = ScaleUp(70)
            Button_ChangePos.Left = ScaleUp(40)
            ShowButtonHide(True)
            EnableButtons()
            MyStartTime = 0
            SaveFile(0)
            Cursor = Cursors.Default
            ShowRequest(GetText(500), "&OK", "", "")
            If MyStatus = "playing" Then BrowserExecute("tbfunction_htmlVideoControl('screen', 'stop');")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Vol is concatenated into the script text as given, so it must format as a plain number, e.g.
    ''' 50.
    ''' </summary>
    Public Sub SetNetVolume(Vol)
        BrowserExecute("tbfunction_pgTBObjSet('sharedActions', 'setVolume'," & Vol & ");")
    End Sub

#End Region

End Class
