' Builds and replays a timeline of numbered triggers laid over a video. The authoring steps
' (Action3B, Action6A/6B, action7A/7B/7C, RecordingDetails, WritingDetails) advance Counter and
' fill trigger columns through SetTrigger: column 1 is the start in milliseconds, column 2 the
' type code, and columns 3–5 hold type-specific values. They also draw a coloured object on the
' timeline and list it in ObjectList, prefixed "R" for spans and "F" for point markers. During
' playback, DoAction runs trigger Counter by its type, and CheckForTimedInput looks one trigger
' ahead to decide whether the next record or write step starts on a countdown. The routines share
' Counter, TriggerNo, TriggerTotal, SkipTrigger, Preview and ActionCode, so the A step must run
' before its B or C step, and that step before the details step.
Imports WMPLib
Imports AxWMPLib
Imports System.Threading
Imports System.Web
Imports NAudio
Imports System.Runtime.InteropServices
Imports ManagedWinapi

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Current timeline time in milliseconds; the authoring steps write it as column 1 of the
    ''' trigger they open.
    ''' </summary>
    Public MSecs As Long
    ''' <summary>
    ''' Counter is the highest trigger number while authoring and the trigger being run in DoAction.
    ''' TriggerNo is the trigger being written. ReplyNo is read right after ChooseNextAction2 to
    ''' pick the next step. As Bytes, these hold 0–255.
    ''' </summary>
    Public TriggerNo, ReplyNo, Counter As Byte
    Public FromStart, IsYT As Boolean
    ''' <summary>
    ''' EndStop is a pixel position on the timeline, taken from PositionFromTime of the upcoming
    ''' record trigger.
    ''' </summary>
    Dim EndStop, RecordingLength As Long
    ''' <summary>
    ''' StartActivityTime and StopActivityTime are Environment.TickCount deadlines in milliseconds.
    ''' ObjectLeft is the left pixel where the object being built begins.
    ''' </summary>
    Dim TimeAllowed, StopActivityTime, StartActivityTime, ObjectLeft As Integer
    ''' <summary>
    ''' SkipTrigger marks that a countdown already handled the next record or write trigger, so
    ''' DoAction only clears it once when that trigger arrives.
    ''' </summary>
    Dim SkipTrigger, Recording, UseABoolean, Preview As Boolean
    Dim TriggerTotal As Byte
    ''' <summary>
    ''' -1 means unlimited attempts; otherwise it comes from column 5 of a start-record trigger.
    ''' </summary>
    Dim TimesAllowed As Integer

    ''' <summary>
    ''' Finishes a fixed-length span: stores its length in column 4, draws it, moves playback to its
    ''' end, then branches on ReplyNo.
    ''' </summary>
    Private Sub Action3B(ByVal RecordingLength As Integer)
        TriggerNo = Counter : TriggerTotal = Counter
        SetTrigger(TriggerNo, 4, RecordingLength)
        ColorToUse.BackColor = Color.FromArgb(255, 191, 255)
        'make object and possibly alter length
        Dim ObjectName As String, ObjectLen As Integer
        ' The object is clipped to the timeline. For example, with ObjectLeft 100 and an end at
        ' pixel 400, the length is 300. If the end reaches ScaleUp(727), the width is cut so the
        ' object stops at ScaleUp(720).
        If PositionFromTime(MSecs + RecordingLength) < ScaleUp(727, False) Then
            ObjectLen = PositionFromTime(MSecs + RecordingLength)
            ObjectLen -= ObjectLeft
        Else : ObjectLen = ScaleUp(720, False) - ObjectLeft
        End If
        ObjectName = TriggerNo : MakeObject(False, ObjectName, ObjectLeft, Nothing, ObjectLen)
        ObjectList.Items.Add("R" & ObjectName & ";;;")
        StartMarker.Hide() : StartMarker.Left = ScaleUp(60, False)
        Button_ChangePos.BringToFront()
        Marker.BringToFront()
        ' The condition holds when not in YT mode. The media player seeks in seconds (milliseconds
        ' / 1000), while YT mode passes the millisecond value to the page script.
        If IsYT = False = True Then MyPlayer.Ctlcontrols.currentPosition = (MSecs + RecordingLength) / 1000 _
        Else BrowserExecute("tbfunction_htmlVideoControl('screen', 'currentTime'," & MSecs + RecordingLength & ");")
        Marker.Left = PositionFromTime(MSecs + RecordingLength)
        ChooseNextAction2()
        If ReplyNo = 1 Or ReplyNo = 0 Then
            ExplainAndRestart(Nothing)
        ElseIf ReplyNo = 2 Then
            ' The next trigger's start time is taken from the marker, which now sits at the span's
            ' end.
            MSecs = TimeFromPosition(Marker.Left)
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
            RecordingDetails("R" & ObjectName)
        ElseIf ReplyNo = 3 Then
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
            WritingDetails("R" & ObjectName)
        End If
    End Sub

    ''' <summary>
    ''' Opens trigger type 6 at MSecs and shows the start marker. The user then either enters an
    ''' attempt count on the modal Pad (TextItem 5) or starts recording with unlimited attempts.
    ''' </summary>
    Private Sub Action6A()
        ActionCode = 6
        Counter += 1 : TriggerNo = Counter
        SetTrigger(TriggerNo, 1, MSecs)
        SetTrigger(TriggerNo, 2, ActionCode)
        ObjectLeft = Marker.Left
        StartMarker.Left = ObjectLeft
        StartMarker.BringToFront() : StartMarker.Show()
        Dim ShowDialog As String = ShowRequest(GetText(292, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
        If ShowDialog = GetText(190, 0, False) Then 'set number
            Pad.TextBox_Request.Text = GetText(76, 0, False)
            Pad.TextItem = 5 : Pad.ModifyingText2 = True
            Pad.NoConfirmation = True
            Pad.Top = ScaleUp(250, True) : Pad.Height = ScaleUp(466, True) : Pad.Opacity = 1
            Pad.ShowDialog()
        Else : TimesAllowed = -1
            StartUnlimitedRecord()
        End If
    End Sub

    ''' <summary>
    ''' Completes the trigger opened by Action6A as a point marker named "p" plus TriggerNo. It
    ''' stores the recording length in column 4 and counts one more trigger in TriggerTotal.
    ''' </summary>
    Private Sub Action6B(ByVal RecordingLength As Integer)
        Dim ObjectName = "p" & TriggerNo
        SetTrigger(TriggerNo, 4, RecordingLength)
        ColorToUse.BackColor = Color.FromArgb(64, 255, 255)
        MakeObject(True, ObjectName, Marker.Left, GetText(200, 0, False), 0)
        StartMarker.Hide() : StartMarker.Left = ScaleUp(60, False)
        TriggerTotal += 1
        ObjectList.Items.Add("F" & ObjectName & ";;;")
        ChooseNextAction2()
        If ReplyNo = 1 Or ReplyNo = 0 Then
            ActionCode = 0 : ExplainAndRestart(Nothing)
        ElseIf ReplyNo = 2 Then
            RecordingDetails("F" & ObjectName)
        ElseIf ReplyNo = 3 Then
            WritingDetails("F" & ObjectName)
        End If
    End Sub

    ''' <summary>
    ''' Same opening as Action6A, but with type 7. Pad uses TextItem 3 for a time value, and
    ''' declining goes straight to Action7B.
    ''' </summary>
    Private Sub action7A()
        ActionCode = 7 : Counter += 1 : TriggerNo = Counter
        SetTrigger(TriggerNo, 1, MSecs)
        SetTrigger(TriggerNo, 2, ActionCode)
        ObjectLeft = Marker.Left
        StartMarker.Left = ObjectLeft
        StartMarker.BringToFront() : StartMarker.Show()
        Dim ShowDialog As String = ShowRequest(GetText(291, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
        If ShowDialog = GetText(190, 0, False) Then 'set time
            Pad.TextBox_Request.Text = GetText(76, 0, False)
            Pad.TextItem = 3 : Pad.ModifyingText2 = True
            Pad.Top = ScaleUp(250, True) : Pad.Height = ScaleUp(466, True) : Pad.Opacity = 1
            Pad.ShowDialog()
        Else : Action7B()
        End If
    End Sub

    ''' <summary>
    ''' Makes every trigger up to Counter playable and resumes playback from the current position,
    ''' not from the start.
    ''' </summary>
    Private Sub Action7B()
        TriggerTotal = Counter
        ShowRequest(GetText(170, 0, False), "&OK", "", "", False, 0)
        FromStart = False : StartPlayer()
    End Sub

    ''' <summary>
    ''' Closes the open type-7 trigger at MyMilPos. For example, a start of 12000 ms and MyMilPos of
    ''' 15500 give 3500 ms, stored in column 4 of the previous trigger. A new trigger is then
    ''' opened, and the object is named after both trigger numbers, such as "3$4".
    ''' </summary>
    Private Sub Action7C(ByVal MyMilPos As Object)
        Dim ObjectWidth As Integer = MyMilPos - GetTrigger(TriggerNo, 1)
        Counter += 1 : TriggerNo = Counter
        TriggerTotal = Counter
        SetTrigger(TriggerNo - 1, 4, ObjectWidth)
        ColorToUse.BackColor = Color.FromArgb(191, 191, 255)
        'make object and possibly alter length
        Dim ObjectName As String, ObjectLen As Integer
        ' The width is in pixels from the marker, separate from the millisecond duration stored
        ' above.
        ObjectLen = Marker.Left - ObjectLeft
        ObjectName = TriggerNo - 1 & "$" & TriggerNo : MakeObject(False, ObjectName, ObjectLeft, Nothing, ObjectLen)
        ObjectList.Items.Add("R" & ObjectName & ";;;")
        StartMarker.Hide() : StartMarker.Left = ScaleUp(60, False)
        Button_ChangePos.BringToFront()
        Marker.BringToFront()
        RecordingDetails("R" & ObjectName)
    End Sub

    ''' <summary>
    ''' Adds a start-record trigger (type 2 = 4) after the named object. It optionally stores an
    ''' attempt count in column 5, then either starts recording now or restarts playback.
    ''' </summary>
    Private Sub RecordingDetails(ByVal TheName As String)
        ' For action codes 2, 4, 5 and 6, a new trigger is opened and the marker is nudged right.
        ' Code 7 skips this because Action7C already advanced Counter. Code 3 gets its new trigger
        ' on the next line.
        If ActionCode > 1 And ActionCode <> 3 And ActionCode <> 7 Then Counter += 1 : TriggerNo = Counter : Marker.Left += ScaleUp(10, False)
        If ActionCode <> 3 Then SetTrigger(TriggerNo, 1, MSecs) _
        Else Counter += 1 : TriggerNo = Counter : SetTrigger(TriggerNo, 1, MSecs)
        If ActionCode = 7 Then
            ' For action 7, the marker is placed at the right edge of the named object. Find must
            ' return a match, or Qlist(0) throws.
            Dim Qlist As Object() = Me.Controls.Find(TheName, False)
            Marker.Left = Qlist(0).Left + Qlist(0).Width
        End If
        'add video object for action
        SetTrigger(TriggerNo, 2, 4)
        Dim ObjectName = "r" & TriggerNo
        Dim ObjectText As String = GetText(119, 0, False)
        ' Substring(0, 6) needs the text to have at least six characters.
        ObjectText = ObjectText.Substring(0, 6)
        If DefaultLanguage = "FRANÇAIS" Then ObjectText = ObjectText.Replace("i", ".")
        ColorToUse.BackColor = Color.FromArgb(64, 255, 64)
        MakeObject(True, ObjectName, Marker.Left, ObjectText, 0)
        ObjectList.Items.Add("F" & ObjectName & ";;;")
        SetDuration("F" & ObjectName, 3)
        Button_ChangePos.BringToFront() : Marker.BringToFront()
        SetObjectBehind(TheName, "F" & ObjectName) : SetObjectInFront("F" & ObjectName, TheName)
        Dim ShowDialog As String = ShowRequest(GetText(296, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0) : Dim IsValid As Boolean
        If ShowDialog = GetText(190, 0, False) Then
            ' The loop repeats until a whole number of at least 1 is stored in column 5. Cancel or
            ' an empty reply asks for confirmation, and choosing option 190 there leaves the loop
            ' with no count, which playback treats as unlimited.
            While IsValid = False
                ShowDialog = ShowAsk(GetText(88, 0, False), GetText(334, 0, False), "1", False, False)
                If ShowDialog = Nothing Or ShowDialog = "Cancel" Then
                    ShowDialog = ShowRequest(GetText(235, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                    If ShowDialog = GetText(190, 0, False) Then Exit While
                End If
                If IsWhole(ShowDialog) = False OrElse ShowDialog < 1 Then IsValid = False _
                Else SetTrigger(TriggerNo, 5, ShowDialog) : IsValid = True
            End While
        End If
        ShowDialog = ShowRequest(GetText(133, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
        ' ActionCode 4 is set here so the usual confirmation is skipped when recording starts
        ' immediately.
        If ShowDialog = GetText(190, 0, False) Then 'play from
            'skip are you sure? question
            ActionCode = 4
            Button_StopRecord.Show() : Button_PauseRecord.Show()
            ShowRequest(GetText(204, 0, False), "&OK", "", "", False, 0)
            TimesAllowed = -1 : StartUnlimitedRecord()
        Else 'play until end
            If ActionCode <> 3 Then ActionCode = 0
            ExplainAndRestart(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Adds an end-record trigger (type 2 = 5) after the named object. It optionally stores a time
    ''' limit in column 4 as milliseconds, then restarts playback.
    ''' </summary>
    Private Sub WritingDetails(ByVal TheName As String)
        ' Unlike RecordingDetails, action code 7 also opens a new trigger here.
        If ActionCode > 1 And ActionCode <> 3 Then Counter += 1 : TriggerNo = Counter : Marker.Left += ScaleUp(10, False)
        If ActionCode <> 3 Then SetTrigger(TriggerNo, 1, MSecs) _
        Else Counter += 1 : TriggerNo = Counter : SetTrigger(TriggerNo, 1, TimeFromPosition(Marker.Left))
        SetTrigger(TriggerNo, 2, 5)
        Dim ObjectName = "e" & TriggerNo, ObjectText As String = GetText(106, 0, False)
        ObjectText = ObjectText.Substring(0, 5)
        ' For English, the label becomes the first four characters plus "e".
        If InStr(DefaultLanguage, "ENGLISH") > 0 Then ObjectText = ObjectText.Substring(0, 4) : ObjectText += "e"
        ColorToUse.BackColor = Color.FromArgb(240, 240, 240)
        MakeObject(True, ObjectName, Marker.Left, ObjectText, 0)
        ObjectList.Items.Add("F" & ObjectName & ";;;")
        SetDuration("F" & ObjectName, 4)
        SetObjectBehind(TheName, "F" & ObjectName) : SetObjectInFront("F" & ObjectName, TheName)
        Dim ShowDialog As String = ShowRequest(GetText(160, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
        If ShowDialog = GetText(190, 0, False) Then
            Dim IsValid As Boolean
            ' Only whole numbers of 5 or more are accepted. For example, 8 is stored as 8000 ms.
            ' Confirming a cancel restarts and exits at once, so ActionCode keeps its value on
            ' that path.
            While IsValid = False
                ShowDialog = ShowAsk(GetText(249, 0, False), GetText(334, 0, False), "", False, False)
                If ShowDialog = Nothing Or ShowDialog = "Cancel" Then
                    ShowDialog = ShowRequest(GetText(235, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                    If ShowDialog = GetText(190, 0, False) Then ExplainAndRestart(Nothing) : Exit Sub
                    IsValid = False
                ElseIf IsWhole(ShowDialog) = False OrElse ShowDialog < 5 Then
                    IsValid = False
                Else
                    IsValid = True : SetTrigger(TriggerNo, 4, ShowDialog * 1000)
                End If
            End While
        End If
        If ActionCode <> 3 Then ActionCode = 0
        ExplainAndRestart(Nothing)
    End Sub

#Region "handle triggers"

    ''' <summary>
    ''' Runs trigger Counter during playback. Preview skips everything when Dtype is above 2, and
    ''' the marker jumps to the trigger's start time. The empty Catch swallows any failure, leaving
    ''' earlier steps of the branch in effect.
    ''' </summary>
    Private Sub DoAction()
        If Preview = True And Dtype > 2 Then Exit Sub
        Marker.Left = PositionFromTime(GetTrigger(Counter, 1))
        Try
            Dim myType As Integer = GetTrigger(Counter, 2)
            ' In this single-line If, the Else belongs to the inner If. Outside preview,
            ' non-record triggers reset SkipTrigger; in preview they reset UseABoolean.
            If myType <> 4 And myType <> 5 Then If Preview = True Then UseABoolean = False Else SkipTrigger = False
            If myType = 1 Then 'SHOW TEXT
                If GetTrigger(Counter, 3) <> Nothing Then FitText(GetTrigger(Counter, 3)) Else Panel_TextDisplay.Hide()
                CheckForTimedInput(myType)
            ElseIf myType = 2 Then 'WRITE
                PausePlayer() : FitText(GetTrigger(Counter, 5))
                Dim DoHappen As Integer = CheckForTimedInput(myType)
                If DoHappen = 4 Or DoHappen = 5 Then
                    ' A countdown was not started but a record or write step follows, so that
                    ' trigger is skipped and activity is scheduled column-3 milliseconds ahead.
                    SkipTrigger = True : StartActivityTime = Environment.TickCount + GetTrigger(Counter, 3)
                ElseIf DoHappen = 0 Then
                    ' No record step follows, so the text stays on screen for column-3
                    ' milliseconds before playback resumes.
                    Me.Update() : Sleep(GetTrigger(Counter, 3))
                    FromStart = False : StartPlayer()
                End If
            ElseIf myType = 3 Then ' PLAY Sound
                Dim TheDelay As Integer = GetTrigger(Counter, 4)
                ' Column 4 is the sound's length. The Timer raises an exception for an interval
                ' below 1, which the Catch swallows.
                Timer_SoundStopped.Interval = TheDelay
                Timer_SoundStopped.Start()
                FitText(GetTrigger(Counter, 5))
                SoundPlayer.URL = FilesHome & GetTrigger(Counter, 3) & ".mp3"
                SoundPlayer.Ctlcontrols.play()
                Dim DoHappen As Integer = CheckForTimedInput(myType)
                ' Results 0, 4 and 5 briefly pause and resume the video. Result 6 leaves it to the
                ' countdown.
                If DoHappen < 6 Then
                    If IsYT = False Then MyPlayer.Ctlcontrols.pause() : Sleep(100) : MyPlayer.Ctlcontrols.play() _
                    Else BrowserExecute("tbfunction_htmlVideoControl('screen', 'pause')") : Sleep(100) : BrowserExecute("tbfunction_htmlVideoControl('screen', 'play')")
                End If
            ElseIf myType = 4 Then 'start record
                If Preview = False Then
                    If SkipTrigger = False Then
                        StartUnlimitedRecord()
                    ElseIf SkipTrigger = True Then
                        SkipTrigger = False
                    End If
                ElseIf Dtype < 3 Then
                    ' An empty column 3 (no time limit) selects preview message 1; otherwise
                    ' message 2.
                    If GetTrigger(Counter, 3) = Nothing Then TaskPreview(1) Else TaskPreview(2)
                End If
            ElseIf myType = 5 Then 'end record
                If Preview = False Then
                    If SkipTrigger = False Then
                        If IsYT = False Then MyPlayer.Ctlcontrols.pause() Else BrowserExecute("tbfunction_htmlVideoControl('screen', 'pause')")
                        StartUnlimitedWrite()
                    ElseIf SkipTrigger = True Then
                        SkipTrigger = False
                    End If
                ElseIf Dtype < 3 Then
                    If GetTrigger(Counter, 4) = Nothing Then TaskPreview(3) Else TaskPreview(4)
                End If
            ElseIf myType = 6 Then ' play IF Sound
                PausePlayer() : FitText(GetTrigger(Counter, 5))
                SoundPlayer.URL = FilesHome & GetTrigger(Counter, 3) & ".mp3"
                SoundPlayer.Ctlcontrols.play()
                Dim DoHappen As Integer = CheckForTimedInput(myType)
                If DoHappen = 4 Or DoHappen = 5 Then
                    ' Column 4 sets the activity deadline. Result 0 also ends recording mode with
                    ' a stop deadline.
                    SkipTrigger = True : StartActivityTime = Environment.TickCount + GetTrigger(Counter, 4)
                ElseIf DoHappen = 0 Then
                    Recording = False : StopActivityTime = Environment.TickCount + GetTrigger(Counter, 4)
                End If
            ElseIf myType = 7 Then 'WAIT MESSAGE
                Dim TheText As String = GetText(223, 0, False)
                ' French puts a non-breaking space before "!", and Spanish also gets a leading
                ' "¡".
                If InStr(DefaultLanguage, "FRANÇAIS") > 0 Then TheText &= ChrW(160) & "!" Else TheText &= "!"
                If DefaultLanguage = "ESPAÑOL" Then TheText = "¡" & TheText
                ShowLabel_Record(TheText)
                FitText(GetTrigger(Counter, 3))
                Dim DoHappen As Integer = CheckForTimedInput(myType)
            End If
        Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Pauses playback and shows one of four task messages, centred in Panel_ShowTask until
    ''' Timer_TaskPreview fires.
    ''' </summary>
    Private Sub TaskPreview(ByVal MessageType As Byte)
        PausePlayer()
        If MessageType = 1 Then
            Label_ShowTask.Text = GetText(111, 0, False)
        ElseIf MessageType = 2 Then
            Label_ShowTask.Text = GetText(114, 0, False)
        ElseIf MessageType = 3 Then
            Label_ShowTask.Text = GetText(110, 0, False)
        ElseIf MessageType = 4 Then
            Label_ShowTask.Text = GetText(115, 0, False)
        End If
        Dim myWidth As Integer = Panel_ShowTask.Width
        ' Centring uses (panel width − label width) / 2. For example, 400 and 250 give 75; the
        ' division is floating, and the result is rounded back into the Integer.
        myWidth -= Label_ShowTask.Width : myWidth /= 2
        Label_ShowTask.Left = myWidth : Panel_ShowTask.BringToFront()
        ' Update paints the panel before the timer starts.
        Panel_ShowTask.Show() : Me.Update() : Timer_TaskPreview.Start()
    End Sub

    ''' <summary>
    ''' Looks only at trigger Counter + 1, and only if it is within TriggerTotal. It returns 0 when
    ''' no record trigger follows and 4 or 5 for a start or end record. It returns 6 when it has
    ''' started a countdown itself and set SkipTrigger so the record trigger is skipped.
    ''' </summary>
    Private Function CheckForTimedInput(ByVal ActionType As Integer)
        If Counter + 1 <= TriggerTotal Then
            Dim theText As String
            If GetTrigger(Counter + 1, 2) = 4 Then
                Recording = True
                Dim theCount As String = GetTrigger(Counter + 1, 5)
                ' An empty count means unlimited attempts (-1).
                If theCount = Nothing Then TimesAllowed = -1 Else TimesAllowed = theCount
                theText = GetTrigger(Counter + 1, 3)
                If theText <> Nothing Then
                    If Preview = False Then
                        ' With a time limit outside preview, EndStop becomes the record trigger's
                        ' pixel position and TimeAllowed the limit. The countdown length comes
                        ' from column 4 of the current trigger, or column 3 for write triggers
                        ' (type 2).
                        EndStop = PositionFromTime(GetTrigger(Counter + 1, 1))
                        TimeAllowed = theText
                        If ActionType = 1 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)
                        ElseIf ActionType = 2 Then
                            StartCountdown(GetTrigger(Counter, 3), True, False)
                        ElseIf ActionType = 3 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)
                        ElseIf ActionType = 6 Then
                            StartCountdown(GetTrigger(Counter, 4), True, False)
                        ElseIf ActionType = 7 Then
                            ' Only wait-message triggers (type 7) pass True as the third argument,
                            ' and only here. In the end-record branch, type 7 starts no countdown
                            ' but still returns 6.
                            StartCountdown(GetTrigger(Counter, 4), False, True)
                        End If
                        SkipTrigger = True : Return 6 'skipped recording
                    Else : UseABoolean = True : Return 4 'start or end of record trigger
                    End If
                Else : Return 4 'finished playing
                End If
            ElseIf GetTrigger(Counter + 1, 2) = 5 Then
                ' An upcoming end-record trigger turns off recording mode and reads its time limit
                ' from column 4 instead of column 3.
                Recording = False
                theText = GetTrigger(Counter + 1, 4)
                If theText <> Nothing Then
                    If Preview = False Then
                        EndStop = PositionFromTime(GetTrigger(Counter + 1, 1))
                        TimeAllowed = theText
                        If ActionType = 1 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)
                        ElseIf ActionType = 2 Then
                            StartCountdown(GetTrigger(Counter, 3), True, False)
                        ElseIf ActionType = 3 Then
                            StartCountdown(GetTrigger(Counter, 4), False, False)
                        ElseIf ActionType = 6 Then
                            StartCountdown(GetTrigger(Counter, 4), True, False)
                        End If
                        SkipTrigger = True : Return 6 'skipped recording
                    Else : UseABoolean = True : Return 5 'start or end of record trigger
                    End If
                Else : Return 5 'finished playing
                End If
            Else : Return 0
            End If
        Else : Return 0
        End If
    End Function

#End Region

End Class
