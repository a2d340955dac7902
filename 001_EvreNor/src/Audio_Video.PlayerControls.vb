' Drives playback of a media exercise on the Audio_Video form. A media timer polls the player,
' moves the marker along the time scale, fires triggers as their times pass, counts down to a
' writing or recording task, and starts and stops those tasks at tick-count deadlines. Playback
' goes through the Windows Media Player control, or through script calls sent by BrowserExecute
' when IsYT is set. The buttons and the draggable Button_ChangePos move the play position, using
' PositionFromTime and TimeFromPosition to convert between milliseconds and marker pixels.
' Handlers share state such as Counter, MSecs, ActionCode, StopPlayer and AutoStop with the tick
' handler, which often acts on those flags at its next tick.
Imports EvreNor.Module1
Imports EvreNor.Start
Imports WMPLib.WMPPlayState

Imports System.Threading

Imports System.IO

Partial Public Class Audio_Video
    Inherits Form

#Region "Timers"
#Region "Media Timer"
    ''' <summary>
    ''' Runs on each Timer_Media tick and works through stages in a fixed order: the countdown,
    ''' showing Label_Actions, answering a StopPlayer request, ending a new trigger near the media
    ''' end, the activity start and stop deadlines, button state once playing, the first-load path
    ''' while MediaLength is 0, and otherwise tracking the play position. Many stages exit early, so
    ''' a later stage runs only when no earlier one has returned.
    ''' </summary>
    Private Sub Timer_Media_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Media.Tick

        'CountDown
        If MyCountDown > 0 Then
            ' While paused, MSecs does not advance, so the countdown is timed by
            ' Environment.TickCount; during play it is timed by the media position MSecs instead.
            If MyPlayer.playState = wmppsPaused Then
                Dim MyTime As Long
                MyTime = Environment.TickCount
                ' -5000 is the sentinel for no countdown. StartTime holds the next moment at which
                ' a second may be taken off, so steps are at least 1000 ms apart. Example:
                ' MyCountDown 3000 on a tick past StartTime becomes 2000 and the label shows 2.
                If MyCountDown <> -5000 And MyTime > StartTime Then
                    MyCountDown -= 1000
                    Dim MyCount As Integer
                    ' The / gives a Double that is rounded when stored in the Integer; a negative
                    ' count leaves MyCount at 0, so the label never shows a negative value.
                    If MyCountDown > -1 Then MyCount = MyCountDown / 1000
                    CountDown.Text = MyCount
                    StartTime = MyTime + 1000
                End If
            Else
                If MyCountDown <> -5000 And MSecs > StartTime Then
                    MyCountDown -= 1000
                    Dim MyCount As Integer
                    If MyCountDown > -1 Then MyCount = MyCountDown / 1000
                    CountDown.Text = MyCount
                    StartTime = MSecs + 1000
                End If
            End If
        ElseIf MyCountDown <> -5000 Then
            ' The sentinel is set first so this branch runs only once per countdown; the player is
            ' then paused and the doors closed before the task begins.
            MyCountDown = -5000
            PausePlayer()
            Sleep(1000)

            CloseDoors()

            ' A recording task starts at once and gets a stop deadline TimeAllowed ms ahead, which
            ' the StopActivityTime stage below acts on.
            If Recording = True Then
                LightOn.Show()
                StartRecord()
                StopActivityTime = Environment.TickCount + TimeAllowed
            Else
                ' Writing time is kept in whole seconds: Fix drops the fraction, so a TimeAllowed
                ' of 90500 gives 90, which is formatted by SecondsToMinSec for ShowWritingTime.
                WritingTime = Fix(TimeAllowed / 1000)
                Dim MyTime As String = SecondsToMinSec(WritingTime)
                ShowWritingTime(MyTime)

                'Start logging a Writing activity
                Pad.Owner = Me
                ' The transport controls are disabled so the position cannot change while the pad
                ' is open; Timer_Writing then runs the timed writing.
                Button_Play.Enabled = False
                Button_GoEnd.Enabled = False
                Button_GoStart.Enabled = False
                Button_ChangePos.Enabled = False
                'Restore to normal state (first step)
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

        ' Label_Actions appears only in normal play: no action running, no start or end being set,
        ' not in test mode, Button_Base hidden, and only once every trigger has been passed
        ' (Counter equals TriggerTotal).
        If ActionCode = 0 And SettingMediaStart = False And SettingMediaEnd = False And Label_Actions.Visible = False _
         And Test = False And Button_Base.Visible = False Then
            If Counter = TriggerTotal Then
                Label_Actions.Show()
                Label_ActionsShadow.Size = New Size(Label_Actions.Size)
                Label_ActionsShadow.Show()
            End If
        End If

        'Answering
        If StopPlayer = True Then
            ' The flag is cleared first so a request is handled only once; player and timer stay
            ' stopped until the chosen path restarts them.
            StopPlayer = False
            PausePlayer()
            Timer_Media.Stop()

            If ActionCode = 0 Then

                ' While triggers are still ahead, a message is shown and play resumes from the
                ' current position instead of offering actions.
                If Counter < TriggerTotal Then
                    ShowRequest(GetText(314, 0, False), "&OK", "", "", False, 0)
                    FromStart = False
                    StartPlayer()

                Else

                    If CheckForObjectLeftOfMarker() = True Then
                        ShowRequest(GetText(150, 0, False), "&OK", "", "", False, 0) 'Can't add objects to notes
                        FromStart = False
                        StartPlayer()
                        Exit Sub
                    End If
                    ' ResetDone clears TriggersDone only up to index 99, so no further action is
                    ' offered once TriggerTotal exceeds 98.
                    If TriggerTotal > 98 Then
                        ShowRequest("Too many actions!", "", "", "", False, 0)
                        Exit Sub
                    End If
                    ' ChooseAction leaves the choice in ReplyNo: 0 or 6 resumes play, 1 to 5 start
                    ' an action, and any other value leaves the player paused. ReplyNo is cleared
                    ' before each action except 4 and 5.
                    ChooseAction()
                    If ReplyNo = 6 Or ReplyNo = 0 Then
                        ReplyNo = 0
                        FromStart = False
                        StartPlayer()
                    ElseIf ReplyNo = 1 Then
                        ReplyNo = 0
                        Action1A()  'New Trigger
                        Exit Sub
                    ElseIf ReplyNo = 2 Then
                        ReplyNo = 0
                        Action2A()  'Read Note
                        Exit Sub
                    ElseIf ReplyNo = 3 Then
                        ReplyNo = 0
                        Action3A()  'Go BackTo
                        Exit Sub
                    ElseIf ReplyNo = 4 Then
                        Action6A()  'Write
                        Exit Sub
                    ElseIf ReplyNo = 5 Then
                        action7A()  'Record
                        Exit Sub
                    Else
                        Exit Sub
                    End If

                End If

            ElseIf ActionCode = 1 Then  'New Trigger
                ' A StopPlayer request while a new trigger is being made ends that trigger through
                ' Action1C, with ActionCode cleared first.
                ActionCode = 0
                Action1C()
                Exit Sub
            ElseIf ActionCode = 7 Then
                ' For ActionCode 7 the current position is handed to Action7C and the tick carries
                ' on.
                Action7C(MSecs)
            End If

        End If

        ' A new trigger is also ended when play comes within 500 ms of the end of the range
        ' StartPos + MediaLength. Example: StartPos 10000 and MediaLength 60000 end it once MSecs
        ' passes 69500.
        If ActionCode = 1 AndAlso MSecs > StartPos + MediaLength - 500 Then 'Could generate an error
            PausePlayer()
            Timer_Media.Stop()
            ActionCode = 0
            Action1C()
            Exit Sub
        End If

        ' StartActivityTime is a TickCount deadline, with 0 meaning none, and it is zeroed before
        ' acting so the activity starts once. Outside Preview the unlimited record or write
        ' starts. In Preview with Dtype below 3, recording uses TaskPreview 1 or 2 and writing 3
        ' or 4; UseABoolean picks the second and is cleared.
        If StartActivityTime > 0 AndAlso Environment.TickCount > StartActivityTime Then
            StartActivityTime = 0
            If Recording = True Then
                If Preview = False Then
                    StartUnlimitedRecord()
                Else
                    If Dtype < 3 Then
                        If UseABoolean = False Then
                            TaskPreview(1)
                        Else
                            UseABoolean = False
                            TaskPreview(2)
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
                            UseABoolean = False
                            TaskPreview(4)
                        End If
                    End If
                End If
            End If
        End If

        ' StopActivityTime ends a timed activity. For recording, when TimesAllowed is -1 or at
        ' least 2 the recording is played back on BackgroundWorker_PlayRecord with TaskNo 2 under
        ' a wait cursor; otherwise play resumes.
        If StopActivityTime > 0 AndAlso Environment.TickCount > StopActivityTime Then
            StopActivityTime = 0
            If Recording = True Then
                LightOn.Hide()
                ' Update repaints the form so LightOn is already gone before EndRecord runs.
                Update()
                EndRecord()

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

        ' The first tick that finds the player Playing ends the loading state StartPlayer set up:
        ' the message is hidden and buttons are enabled, and AMPlayerRun is set so this runs only
        ' once.
        If Started = True And MyPlayer.playState = wmppsPlaying Then
            If Label_ShowMessage.Visible Then
                Panel_ShowTask.Hide()
                Label_ShowMessage.Hide()
                Label_ShowMessage_Shadow.Hide()
                Update()
            End If
            If AMPlayerRun = False Then
                Button_Play.Cursor = Cursors.Hand
                Cursor = Cursors.Default
                AMPlayerRun = True
                AllowGoEnd = True
                Button_Hide.Hide()
                EnableButtons()
                EndProgress2()
            End If
            If Cursor.Current Is Cursors.WaitCursor Then
                Button_Start1.Cursor = Cursors.Hand
                Button_Start2.Cursor = Cursors.Hand
                Button_Play.Cursor = Cursors.Hand
                Cursor = Cursors.Default
            End If
        ElseIf MyPlayer.playState = wmppsStopped Then
            ' When the player has stopped, the action label goes and the position is reset unless
            ' the end point is being set; in test mode outside preview, Replay shows once Attempts
            ' exceeds 1.
            Label_ActionsShadow.Hide()
            Label_Actions.Hide()
            If Not SettingMediaEnd Then
                ResetToStart()
            End If
            If SettingMediaStart = False And SettingMediaEnd = False Then
                If Test = True Then
                    If Preview = False Then
                        If Attempts > 1 Then
                            Button_Replay.Show()
                        End If
                    End If
                End If
            End If
        End If

        ' MediaLength 0 means the media has not reported its length yet. The duration is in
        ' seconds and is kept in ms, so 125.4 becomes 125400.
        If MediaLength = 0 Then
            Cursor = Cursors.WaitCursor

            ' If duration cannot be read, MediaLength stays 0 and the code falls through to
            ' Timer_EndLoad below.
            Try
                MediaLength = MyPlayer.currentMedia.duration * 1000
                TotalLength = MediaLength
            Catch ex As Exception
                'end of video
            End Try

            If MediaLength > 0 Then   'Sub MediaOpened will do the rest
                Label_ShowMessage_Shadow.Hide()
                Label_ShowMessage.Hide()

                SetGapType()

                MyPlayer.Ctlcontrols.stop()
                Timer_Media.Stop()

                ' Marker and handle go back to the scale start; throughout this file the handle
                ' sits ScaleUp(30) to the left of the marker.
                Marker.Left = ScaleStart
                Button_ChangePos.Left = ScaleStart - ScaleUp(30, False)
                EndPos = MediaLength
                TotalLength = MediaLength   'Reset after deleting video end

                ShowNewLength()

                'Keep any changes already made
                SaveFile(0)

                ' GetMediaLength marks a reload for cutting. When setting the start, the whole
                ' length becomes the range and the set-length panel is shown with the controls
                ' disabled; otherwise the marker is parked and the tick exits before the volume is
                ' restored.
                If GetMediaLength = True Then   'for cut video
                    GetMediaLength = False
                    If SettingMediaStart = True Then    'initial load at start positions cut
                        FromStart = True
                        Marker.Left = ScaleUp(70, False)
                        Button_ChangePos.Left = ScaleUp(40, False)
                        StartPos = 0
                        EndPos = MediaLength
                        MoveObjects.Close()
                        ShadeLeft.Width = 0
                        Panel_SetLength.Show()
                        SetLength_Shadow.Show()
                        SettingMediaStart = True

                        ShowRequest(GetText(239, 0, False), "&OK", "", "", False, 0)
                        DisableButtons()
                        DisableMediaButtons()
                        Update()

                    Else    'Reload media at current start or end positions
                        Timer_Media.Stop()

                        Marker.Left = ScaleUp(70, False)
                        Button_ChangePos.Left = ScaleUp(40, False)

                        MyPlayer.Ctlcontrols.stop()

                        Exit Sub
                    End If
                    ' A stored volume of 0 is taken as unset and replaced by 50; each place in
                    ' this file that restores the volume does the same.
                    If CurrentVolume = 0 Then CurrentVolume = 50
                    MyPlayer.settings.volume = CurrentVolume
                Else
                    Button_Play.Enabled = True
                    Button_Pause.Enabled = False
                    Button_GoEnd.Enabled = True
                    Button_GoStart.Enabled = True
                End If
                Exit Sub
            Else    'Wait for a second - probably Macromedia file
                ' With no length yet, Timer_EndLoad is started to handle the wait.
                Timer_EndLoad.Start()
            End If
        Else    'As we are playing ...

            ' currentPosition is in seconds, so 12.34 becomes an MSecs of 12340.
            MSecs = MyPlayer.Ctlcontrols.currentPosition * 1000

            ' Reaching EndPos, or a set Stopped flag, returns to the start and ends this tick.
            If MSecs >= EndPos Or Stopped = True Then
                ResetToStart()
                Exit Sub
            End If

            If MyPlayer.playState = wmppsPlaying Then
                ' AutoStop is set by GoEnd and SetMediaPositionToMarker after they seek and play.
                ' The first Playing tick after that pauses at the new spot, restores the volume,
                ' shades the cut part when a start or end is being set, and sets Started when the
                ' marker lies past time 0.
                If AutoStop = True Then
                    AutoStop = False
                    PausePlayer()
                    Timer_Media.Stop()
                    ' In this file MyPos is set only by GoEnd; once play reaches it, the action
                    ' label is hidden and MyPos cleared.
                    If MSecs >= MyPos Then
                        Label_ActionsShadow.Hide()
                        Label_Actions.Hide()
                        MyPos = 0
                    End If
                    Button_ChangePos.Cursor = Cursors.Hand
                    FromStart = False
                    Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
                    If CurrentVolume = 0 Then
                        CurrentVolume = 50
                    End If
                    MyPlayer.settings.volume = CurrentVolume
                    If SettingMediaStart Then
                        ' ShadeLeft covers from the scale start to the marker, and ShadeRight from
                        ' the marker to the right end of the scale.
                        ShadeLeft.Width = Marker.Left - ScaleUp(70, False)
                        ShadeLeft.Show()
                    ElseIf SettingMediaEnd Then
                        ShadeRight.Left = Marker.Left
                        ShadeRight.Width = ScaleUp(737, False) - Marker.Left
                        ShadeRight.Show()
                    End If

                    Dim MyTime As Long
                    MyTime = TimeFromPosition(Marker.Left)
                    If MyTime > 0 Then Started = True

                    Cursor = Cursors.Default
                    Button_ChangePos.Cursor = Cursors.Hand
                    Button_ChangePos.Enabled = True

                    Exit Sub
                ElseIf Counter < TriggerTotal Then
                    Dim I As Integer
                    I = GetTrigger(Counter + 1, 1)
                    If MSecs > I Then
                        Counter += 1
                        If MSecs < I + 100 Then DoAction()
                    End If
                End If
            End If

            'update marker
            Dim Pos As Integer
            ' The marker moves only inside the scale, between ScaleUp(69) and the EndStop set in
            ' StartPlayer.
            Pos = PositionFromTime(MSecs)
            If Pos > ScaleUp(69, False) And Pos < EndStop Then
                Marker.Left = Pos
                Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
            End If

        End If

        ' A player that stops by itself after play has started returns to the start.
        If Started = True And MyPlayer.playState = wmppsStopped Then
            ResetToStart()
        End If

    End Sub
#End Region
#End Region

#Region "Button Sub-routines"
    Private Sub Button_Play_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Play.Click
        ' Test mode plays as a preview, which changes how the tick handles activity deadlines.
        If Test = True Then
            Preview = True
        Else
            Preview = False
        End If
        ' Playing from the start disables Button_Start2 and resets its image.
        If FromStart = True Then
            Button_Start2.Enabled = False
            Button_Start2.Image = My.Resources.start2
        End If
        If CurrentVolume = 0 Then CurrentVolume = 50
        MyPlayer.settings.volume = CurrentVolume

        ' StopPlayer is cleared so a leftover request does not pause play on the first tick.
        StopPlayer = False
        StartPlayer()
    End Sub

    Private Sub Button_Pause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Pause.Click
        ' While an action is running (ActionCode 1 or more), the transport buttons only beep.
        If ActionCode >= 1 Then
            Beep()
        Else
            PausePlayer()
            FromStart = False
            Button_Pause.Enabled = False
            Button_Play.Enabled = True
        End If
    End Sub

    Private Sub Button_GoEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_GoEnd.Click
        If ActionCode >= 1 Then
            Beep()
        Else
            GoEnd()
        End If
    End Sub

    ''' <summary>
    ''' Jumps close to the end. On the media control it mutes, seeks 750 ms before EndPos and plays
    ''' briefly with AutoStop set, so the next Playing tick pauses there and restores the volume. On
    ''' the script path it seeks 2000 ms before EndPos and pauses.
    ''' </summary>
    Private Sub GoEnd()
        StartMarker.Hide()

        Button_Hide.Hide()
        ClearAll()

        If IsYT = False Then
            Timer_Media.Start()

            ' The volume is saved before muting so the AutoStop path in the tick can restore it.
            CurrentVolume = MyPlayer.settings.volume
            MyPlayer.settings.volume = 0
            MyPos = EndPos - 750
            ' For FLV media the URL is cleared and set again before the seek.
            If FLV Then
                MyPlayer.URL = Nothing
                Sleep(100)
                MyPlayer.URL = MediaHome
            End If
            MyPlayer.Ctlcontrols.currentPosition = MyPos / 1000
            ' The marker is placed 1000 ms before EndPos, a little ahead of the seek point.
            ' Example: EndPos 60000 puts it at time 59000 while play starts at 59250.
            Marker.Left = PositionFromTime(EndPos - 1000)
            MyPlayer.Ctlcontrols.play()
            Sleep(100)
            AutoStop = True
        Else
            Stopped = False
            MyPos = EndPos - 2000
            Marker.Left = PositionFromTime(MyPos)
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
            BrowserExecute("tbfunction_htmlVideoControl('screen', 'seek', " & MyPos & ");" & _
                "tbfunction_htmlVideoControl('screen', 'pause')")
        End If
        MSecs = MyPos

        Button_GoEnd.Enabled = False
        Button_GoStart.Enabled = True
        Button_Pause.Enabled = False

        ' Counter is first set to mark every trigger passed, then ResetCounter recomputes it from
        ' MSecs, and ResetDone clears the done flags from that index on.
        Counter = TriggerTotal
        FromStart = False

        ResetCounter()
        ResetDone(Counter)

    End Sub

    Private Sub Button_GoStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_GoStart.Click
        If ActionCode >= 1 Then
            Beep()
        Else
            GoStart()
        End If
    End Sub

    Private Sub GoStart()
        ResetToStart()
    End Sub

    Private Sub Button_ChangePos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_ChangePos.MouseDown

        ' Any pending activity deadlines are cancelled as soon as the handle is pressed.
        StartActivityTime = 0
        StopActivityTime = 0

        Instructions_Shadow.Hide()
        Instructions.Hide()

        ' A drag starts only while the handle's cursor is Hand, since SetMediaPositionToMarker
        ' sets WaitCursor while it works. The mouse is moved to a fixed offset inside the handle,
        ' and MouseMove subtracts that same offset.
        If Button_ChangePos.Cursor Is Cursors.Hand Then
            ClearAll()

            Button_ChangePos.BringToFront()
            Marker.BringToFront()
            If Panel_ShowTask.Visible Then
                Panel_ShowTask.Hide()
                Timer_TaskPreview.Stop()
            End If

            Dim X As Integer
            Dim Y As Integer
            X = ScaleUp(30, False)
            Y = ScaleUp(15, True)
            Cursor.Position = PointToScreen(Button_ChangePos.Location + New Size(X, Y))
            Moving = True
        End If

    End Sub

    ''' <summary>
    ''' The cursor minus the grab offset gives the handle's left edge, kept at a fixed height and
    ''' strictly between ScaleUp(39) and ScaleUp(704); the marker goes 30 scaled units to its right,
    ''' and moves outside that range are ignored.
    ''' </summary>
    Private Sub Button_ChangePos_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_ChangePos.MouseMove
        If Moving = True Then
            Dim MY_H As Integer = ScaleUp(649, True)    'bottom of appname screen
            Dim X As Integer = ScaleUp(30, False)
            Dim Y As Integer = ScaleUp(15, True)
            Dim P As Point = New Point(X, Y)
            Dim CursorPosition As Point = New Point(PointToClient(Cursor.Position - P))

            Dim MY_Left As Integer = ScaleUp(39, False)
            Dim MY_Right As Integer = ScaleUp(704, False)
            If CursorPosition.X > MY_Left And CursorPosition.X < MY_Right Then
                Dim NewPosition As Point = New Point(CursorPosition.X, MY_H)
                Button_ChangePos.Location = NewPosition
                Button_ChangePos.Cursor = Cursors.Hand
                Dim Z As Integer = CursorPosition.X + X
                Marker.Left = Z
            End If

        End If
    End Sub

    Private Sub Button_ChangePos_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_ChangePos.MouseUp

        ' Releasing the handle seeks the media to wherever the marker was left.
        SetMediaPositionToMarker()
        Button_ChangePos.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Converts the marker to a time and falls back to the start if the time lies outside StartPos
    ''' to EndPos. Otherwise it seeks and plays with AutoStop so the next tick pauses there,
    ''' recounts the passed triggers, and then clamps the position while a start or end point is
    ''' being set.
    ''' </summary>
    Private Sub SetMediaPositionToMarker()
        Moving = False
        Button_ChangePos.Cursor = Cursors.WaitCursor
        StartMarker.Hide()

        Dim NewPosition As Integer
        NewPosition = Marker.Left
        MSecs = TimeFromPosition(NewPosition)

        ' Example: with StartPos 10000, a marker at time 8000 sends play back to the start.
        If MSecs < StartPos Or MSecs > EndPos Then
            GoStart()
            Exit Sub
        End If

        If FLV Then     'allow time to reset
            Dim MyURL As String = MyPlayer.URL
            MyPlayer.URL = Nothing
            Sleep(100)
            MyPlayer.URL = MyURL
        End If

        Try
            NewPosition -= 100
        Catch ex As Exception

        End Try

        ' The media control takes seconds, while the script call takes MSecs as it is.
        If IsYT = False Then
            MyPlayer.Ctlcontrols.currentPosition = MSecs / 1000
            Timer_Media.Start()
        Else
            BrowserExecute("tbfunction_htmlVideoControl('screen', 'currentTime'," & MSecs & ");")
        End If
        AutoStop = True

        If IsYT = False Then MyPlayer.Ctlcontrols.play()

        ResetCounter()
        Button_GoStart.Enabled = True
        If AllowGoEnd = True Then Button_GoEnd.Enabled = True
        Button_Pause.Enabled = False
        Button_Play.Enabled = True

        ' When setting the start, at least 20 s must remain, so TotalLength 90000 pulls any later
        ' time back to 70000. A time under 80 ms snaps to 0.
        If SettingMediaStart = True Then
            Dim S As Long
            S = TotalLength - 20000
            If MSecs >= S Then    'last 20 seconds
                MSecs = S
                If IsYT = False Then MyPlayer.Ctlcontrols.currentPosition = MSecs / 1000
                Marker.Left = PositionFromTime(MSecs)
                Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
                Beep()
            ElseIf MSecs < 80 Then
                MSecs = 0
                Marker.Left = PositionFromTime(MSecs)
                Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
                Beep()
            End If

        ElseIf SettingMediaEnd = True Then
            ' When setting the end, the end may not fall in the last 2 s; TotalLength 90000 caps
            ' it at 88000.
            If MSecs > TotalLength - 2000 Then  'last 2 seconds
                MSecs = TotalLength - 2000
                If IsYT = False Then MyPlayer.Ctlcontrols.currentPosition = MSecs / 1000
                Marker.Left = PositionFromTime(MSecs)
                Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
                Beep()
            End If
        End If

        ' MSecs is read back from the marker pixel so it matches the scale after any clamping and
        ' rounding.
        MSecs = TimeFromPosition(Marker.Left)

        If IsYT = True Then SetNewPos()

    End Sub

    ''' <summary>
    ''' Counts the triggers before MSecs, stopping at the first one at or after it, and makes that
    ''' count the Counter, so the tick checks trigger Counter + 1 next. Example: triggers at 2000,
    ''' 5000 and 9000 with MSecs 6000 give Counter 2.
    ''' </summary>
    Private Sub ResetCounter()
        Dim I As Integer
        Dim J As Byte
        For I = 1 To TriggerTotal
            If GetTrigger(I, 1) >= MSecs Then Exit For
            J += 1
        Next
        Counter = J
        ResetDone(Counter)

    End Sub

    ''' <summary>
    ''' Clears the done flags from Start through 99, so TriggersDone needs at least 100 entries.
    ''' </summary>
    Private Sub ResetDone(ByVal Start As Integer)
        Dim I As Integer
        For I = Start To 99
            TriggersDone(I) = False
        Next
    End Sub

    ''' <summary>
    ''' Maps ms to a pixel: Unit is pixels per ms and ScaleStart is the pixel of the scale's zero.
    ''' In normal play the scale begins at StartPos; while a start or end is being set it covers the
    ''' whole media from 0. Example: Unit 0.01, ScaleStart 70, StartPos 10000 and time 30000 give
    ''' 270.
    ''' </summary>
    Private Function PositionFromTime(ByVal Result As Long)
        If SettingMediaStart = True Or SettingMediaEnd = True Then
            Try
                Result = CSng(Result * Unit + ScaleStart)
            Catch ex As Exception

            End Try
        Else
            Result = CSng((Result - StartPos) * Unit + ScaleStart)    'could cause a crash if not working
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Inverse of PositionFromTime, truncated downward by Int. Example: pixel 270 with the values
    ''' above gives 30000.
    ''' </summary>
    Private Function TimeFromPosition(ByVal Result As Double)
        If SettingMediaStart = True Or SettingMediaEnd = True Then
            Result = (Result - ScaleStart) / Unit
        Else
            Result = (Result - ScaleStart) / Unit + StartPos
        End If
        Return Int(Result)
    End Function

    ''' <summary>
    ''' Starts or resumes play from MSecs, or from StartPos when FromStart is set. On the first play
    ''' of the media control it shows a loading message, disables the buttons and starts
    ''' Timer_PlayerLoading, and the tick re-enables them once Playing. The countdown sentinel and a
    ''' cleared AutoStop keep either from acting on this play.
    ''' </summary>
    Sub StartPlayer()

        Stopped = False
        MyCountDown = -5000
        EndStop = ScaleUp(727, False)
        AutoStop = False

        If AMPlayerRun = False And IsYT = False Then
            Button_Play.Cursor = Cursors.WaitCursor
            Cursor = Cursors.WaitCursor

            Dim V As String
            V = Environment.OSVersion.ToString()
            ' An OS version string containing 6.0 adds a second line to the loading message.
            If InStr(V, "6.0") > 0 Then
                Label_ShowMessage.Text = GetText(275, 0, False) & " " & GetText(275, 1, False)
            Else
                Label_ShowMessage.Text = GetText(275, 0, False)
            End If
            Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
            Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height

            Label_ShowMessage.Show()
            Label_ShowMessage_Shadow.Show()
            Update()
            DisableButtons()
            ShowPleaseWait(GetText(279, 0, False)) 'Please wait
            Timer_PlayerLoading.Start()

        End If

        LightOff.Hide()
        Label_Record.Hide()
        Label_Record_Shadow.Hide()
        Button_Replay.Hide()
        Button_StopRecord.Hide()
        Button_PauseRecord.Hide()

        If ActionCode < 1 Then Panel_TextDisplay.Hide()

        Dim NewTime As Double
        Button_ChangePos.BringToFront()
        Marker.BringToFront()

        ' For FLV media the URL is reset and the position set directly, in seconds for the media
        ' control and in ms on the script path.
        If FLV Then
            If FromStart = False Then
                If IsYT = False Then
                    NewTime = MSecs / 1000
                Else
                    NewTime = MSecs
                End If
            Else
                If IsYT = False Then
                    NewTime = StartPos / 1000
                Else
                    NewTime = StartPos
                End If
            End If

            Dim MyURL As String = MyPlayer.URL
            MyPlayer.URL = Nothing

            Sleep(100)
            MyPlayer.URL = MyURL
            MyPlayer.Ctlcontrols.currentPosition = NewTime
        Else
            ' Other media seek only when starting from StartPos, or else play continues where it
            ' paused; on the script path MSecs is set and every done flag cleared.
            If FromStart = True Then
                If IsYT = False Then
                    MyPlayer.Ctlcontrols.currentPosition = StartPos / 1000
                Else
                    MSecs = StartPos
                    ResetDone(0)
                End If
            End If
        End If

        If FromStart = False Then Sleep(100)

        ' The buttons switch to their playing state here only when the player is already running;
        ' on first load the tick does this instead.
        If IsYT = True Or AMPlayerRun = True Then
            Button_Play.Enabled = False
            Button_Pause.Enabled = True
            Button_GoStart.Enabled = True
            If AllowGoEnd = True Then Button_GoEnd.Enabled = True
            Update()
        End If

        If IsYT = False Then
            MyPlayer.Ctlcontrols.play()
            Timer_Media.Start()
        Else
            ' A cut range is played with playBetween from StartPos to EndPos in ms, and uncut
            ' media plays plainly; Timer_Media2 then polls in place of Timer_Media.
            If (StartPos > 0 And FromStart = True) Or EndPos < TotalLength Then
                BrowserExecute("tbfunction_htmlVideoControl('screen', 'playBetween', '" & StartPos & "," & EndPos & "');" & _
                "tbfunction_pgTimer('', '', 'isLoaded', true);")
            Else
                BrowserExecute("tbfunction_htmlVideoControl('screen', 'play');" & _
                    "tbfunction_pgTBObjSet('isLoaded', 'user');")
            End If
            Timer_Media2.Start()
        End If

        Button_Hide.Hide()

        Started = True
        ' Under Mono the keys stay with a disabled button, or with no form after a dialog: the form
        ' takes them, for Ctrl and Esc.
        Focus()

    End Sub

    ''' <summary>
    ''' Pauses whichever player is in use, the media control or the script path.
    ''' </summary>
    Private Sub PausePlayer()
        If IsYT = False Then
            MyPlayer.Ctlcontrols.pause()
        Else
            BrowserExecute("tbfunction_htmlVideoControl('screen', 'pause')")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' On each tick it either hides the speech bubble or shows it at a random side and at the next
    ''' of three heights. Acounter cycles 1, 2, 3 and picks both the height and which ;-separated
    ''' part of the chosen SpeechLines item is shown, so each item needs at least three parts.
    ''' </summary>
    Private Sub Timer_Animation_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Animation.Tick
        Dim Placement As Integer
        Dim SpeechNo As Integer
        Placement = RandomNumber(2, 0)
        ' WinVerNo 5 passes a smaller first argument to RandomNumber when choosing the item.
        If WinVerNo = 5 Then
            SpeechNo = RandomNumber(5, 0)
        Else
            SpeechNo = RandomNumber(6, 0)
        End If

        If Speech.Visible Then
            Speech.Hide()
        Else
            Speech.Hide()
            ' Placement 1 puts the bubble at 645 and any other value at 777.
            If Placement = 1 Then
                Speech.Left = ScaleUp(645, False)
            Else
                Speech.Left = ScaleUp(777, False)
            End If

            Acounter += 1
            If Acounter = 4 Then Acounter = 1

            If Acounter = 1 Then
                Speech.Top = ScaleUp(345, True)
            ElseIf Acounter = 2 Then
                Speech.Top = ScaleUp(434, True)
            ElseIf Acounter = 3 Then
                Speech.Top = ScaleUp(530, True)
            End If

            Dim I As String
            Dim MyLine As String = Start.SpeechLines.Items(SpeechNo)
            Dim MyLines As String() = MyLine.Split(";")
            I = MyLines(Acounter - 1)
            Speech.Text = I
            Speech.Show()
        End If

    End Sub

    ''' <summary>
    ''' Lists the name of each subfolder of the teacher's folder in UserSelectList and shows that
    ''' form modally with ListType 4.
    ''' </summary>
    Private Sub OpenFile()
        Dim AppFolder() As String
        Dim B As String

        AppFolder = IO.Directory.GetDirectories(saverep & language & "\" & teacher)

        UserSelectList.ListBox_UserSelect.Items.Clear()

        UserSelectList.ListBox_UserSelect.SelectionMode = SelectionMode.One

        For I = 0 To AppFolder.Length - 1
            B = System.IO.Path.GetFileName(AppFolder(I))
            UserSelectList.ListBox_UserSelect.Items.Add(B)
        Next

        UserSelectList.Text = GetText(84, 1, False)
        UserSelectList.ListType = 4
        UserSelectList.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the exercise ExName. If the path from FileInDirectory does not exist, the folder's
    ''' .prj file is first renamed to .jrd. OpenExercise returns comma-separated fields.
    ''' </summary>
    Public Sub OpenFile2(ByVal ExName As String)
        Dim MyResult As String

        Dim MyPath As String
        MyPath = FileInDirectory(saverep & language & "\" & teacher & "\" & ExName)

        If File.Exists(MyPath) = False Then
            My.Computer.FileSystem.RenameFile(saverep & language & "\" & teacher & "\" & ExName & "\" & ExName & ".prj", ExName & ".jrd")
        End If
        MyResult = OpenExercise(MyPath)

        Dim Bits As String()
        Bits = MyResult.Split(",")

        ' A second field of 0 or above 1 shows a message and stops; only 1 goes on to the load.
        If Bits(1) = 0 Then
            ShowRequest(GetText(535, 0, False), "&OK", "", "", False, 0)
            Exit Sub
        ElseIf Bits(1) > 1 Then
            ShowRequest(GetText(236, 1, False), "&OK", "", "", False, 0)
            Exit Sub
        End If

        ' Loaded and MediaLoaded are cleared before the transition. A first field of 1 uses
        ' Transition(2), while 2 and any other value use Transition(1) and set IsVideo to False
        ' and True respectively.
        Loaded = False
        MediaLoaded = False
        If Bits(0) = 1 Then
            Transition(2)
        ElseIf Bits(0) = 2 Then
            Transition(1)
            IsVideo = False
        Else
            Transition(1)
            IsVideo = True
        End If


    End Sub


End Class
