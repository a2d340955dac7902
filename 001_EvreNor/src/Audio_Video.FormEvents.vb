' Handles the events of a form that plays media in a web browser control and records numbered
' triggers against the playback position. A timer polls the browser page title, which carries
' player state either as "title|status" or as the single words "ended" or "Ready", and turns it
' into shared flags and starts of Timer_EndLoad. Closing stops both players and closes the helper
' windows, and closes Start as well unless Transitioning is set; Shown clears that flag once the
' close has run. The Action routines share Counter, TriggerNo, TriggerTotal, ObjectLeft and
' ActionCode. The "A" steps open a new trigger at the marker position, and the following steps ask
' for whole seconds, build the marker object and its ObjectList entry, then branch on ReplyNo.
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses in this class attach directly to these controls' events.
    ''' </summary>
    Friend WithEvents B17 As System.Windows.Forms.Button
    Friend WithEvents B16 As System.Windows.Forms.Button
    Friend WithEvents B15 As System.Windows.Forms.Button
    Friend WithEvents B14 As System.Windows.Forms.Button
    Friend WithEvents B13 As System.Windows.Forms.Button
    Friend WithEvents B12 As System.Windows.Forms.Button
    Friend WithEvents B11 As System.Windows.Forms.Button
    Friend WithEvents B10 As System.Windows.Forms.Button
    Friend WithEvents B9 As System.Windows.Forms.Button
    Friend WithEvents B8 As System.Windows.Forms.Button
    Friend WithEvents B7 As System.Windows.Forms.Button
    Friend WithEvents B6 As System.Windows.Forms.Button
    Friend WithEvents B5 As System.Windows.Forms.Button
    Friend WithEvents B4 As System.Windows.Forms.Button
    Friend WithEvents B3 As System.Windows.Forms.Button
    Friend WithEvents B1 As System.Windows.Forms.Button
    Friend WithEvents B2 As System.Windows.Forms.Button
    Friend WithEvents Timer_EndLoad As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_Example As System.Windows.Forms.Label
    Friend WithEvents ExShadow As System.Windows.Forms.Button
    Friend WithEvents Line_Bottom2 As System.Windows.Forms.Button
    Friend WithEvents Browser As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel_YouTube As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button_Back3 As System.Windows.Forms.Button

    Private Sub Timer_MyTitle_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_MyTitle.Tick
        ' Any exception is swallowed so that polling carries on with the next tick, for example
        ' when Document is Nothing because no page has loaded yet.
        Try
            MyTitle = Browser.Document.Title
            ' With a "|" present, Split yields at least two parts, so Temp(1) exists;
            ' "Clip|paused" gives MyTitle "Clip" and MyStatus "paused".
            If InStr(MyTitle, "|") > 0 Then
                Dim Temp() As String = MyTitle.Split("|"c)
                MyTitle = Temp(0)
                MyStatus = Temp(1)
                ' Moving Done from 1 to 2 lets this branch start Timer_EndLoad once, and only
                ' while Timer_GetLength is not running.
                If Done = 1 And MyStatus = "paused" And Not Timer_GetLength.Enabled Then
                    Done = 2
                    Timer_EndLoad.Start()
                End If
            Else
                If MyTitle = "ended" And Not Timer_GetLength.Enabled Then
                    Stopped = True
                    AllowGoEnd = True
                    ' At the end of playback Timer_EndLoad is set to tick after 100 ms.
                    Timer_EndLoad.Interval = 100
                    Timer_EndLoad.Start()
                ElseIf MyTitle = "Ready" Then
                    PlayerReady = True
                End If
            End If
        Catch myerror As Exception
        End Try
    End Sub

    Private Sub Audio_Video_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        UseLanguage = False
    End Sub

    Private Sub Audio_Video_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While MoveObjects is open, a close request only closes that window and keeps this form
        ' open, so a second close is needed.
        If MoveObjects.Visible Then
            MoveObjects.Close() : e.Cancel = True : Exit Sub
        End If

        ' Clearing both URLs stops playback before the form goes away.
        SoundPlayer.URL = vbNullString : MyPlayer.URL = vbNullString
        If LangTool.Visible Then LangTool.Close()
        If WebTool.Visible Then WebTool.Close()
        ' During a move to another form, Start stays open; otherwise the Start form is closed
        ' together with this one.
        If Transitioning = False Then
            Start.Close()
        End If
    End Sub

    Private Sub Audio_Video_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl only asks the player to stop outside Test mode.
        If e.KeyCode = Keys.ControlKey And Not Test Then
            StopPlayer = True
        End If
        ' Escape toggles the mode: in Test it calls ResetToStart, otherwise ShowTest.
        If e.KeyValue = Keys.Escape Then
            If Test Then
                ResetToStart()
            Else
                ShowTest()
            End If
        End If
    End Sub

    Private Sub Audio_Video_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form reopens at the position held in TheLeft and TheTop.
        Dim NewPoint As New Point(TheLeft, TheTop) : Me.Location = NewPoint

        LightOn.Width = LightOn.Height : LightOff.Width = LightOff.Height
        ' On a primary screen shorter than 770 pixels, the form height is cut to 735 so it fits.
        If Screen.PrimaryScreen.Bounds.Height < 770 Then
            Me.Height = 735
        End If

        ' The YouTube panel image follows the language name, and any other value, including an
        ' empty one, gets YT2.
        Select Case DefaultLanguage
            Case "FRANÇAIS"
                Panel_YouTube.BackgroundImage = My.Resources.YT1
            Case "ITALIANO"
                Panel_YouTube.BackgroundImage = My.Resources.YT3
            Case "ESPAÑOL"
                Panel_YouTube.BackgroundImage = My.Resources.YT4
            Case "DEUTSCH"
                Panel_YouTube.BackgroundImage = My.Resources.YT5
            Case Else
                Panel_YouTube.BackgroundImage = My.Resources.YT2
        End Select

        ' ScaleUp is called with False for horizontal sizes and True for vertical ones.
        SoundPlayer.Left = ScaleUp(36, False) : SoundPlayer.Top = ScaleUp(121, True)
        SoundPlayer.Width = ScaleUp(229, False) : SoundPlayer.Height = ScaleUp(45, True)
        SoundPlayer.Visible = True

        ' A LastWindowState of 1 restores the maximized state, and any other value gives a normal
        ' window.
        If LastWindowState = 1 Then WindowState = FormWindowState.Maximized Else WindowState = FormWindowState.Normal
        ClosedDoorSize = LeftDoor.Width
        EndStop = ScaleUp(727, False) : FromStart = True

        ' Ypos is scaled with False and applied horizontally, Xpos with True and applied
        ' vertically, despite the names; if both returned 8, the player is 16 smaller than
        ' VideoBase each way and inset by 8 on every side.
        Dim Ypos As Integer = ScaleUp(8, False)
        Dim Xpos As Integer = ScaleUp(8, True)
        MyPlayer.Width = VideoBase.Width - (Ypos * 2) : MyPlayer.Height = VideoBase.Height - (Xpos * 2)
        MyPlayer.Left = VideoBase.Left + Ypos : MyPlayer.Top = VideoBase.Top + Xpos

        ' Copies the size and position of Start's round-shape panel so both forms match.
        Panel_RoundShape.Width = Start.Panel_RoundShape.Width : Panel_RoundShape.Height = Start.Panel_RoundShape.Height
        Panel_RoundShape.Left = Start.Panel_RoundShape.Left : Panel_RoundShape.Top = Start.Panel_RoundShape.Top
        ' Mono stacks the controls made before the form (the browser) under all the others, and the
        ' ones shown later under those: raising each in turn from the back gives the designed order.
        For Each Item As Control In Controls.Cast(Of Control).Reverse.ToList : Item.BringToFront() : Next

        SetButtons()
    End Sub

    Private Sub Audio_Video_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Mono raises Shown inside Show(), before the form that showed this one closes, so the flag
        ' is cleared once that close has run.
        BeginInvoke(New MethodInvoker(Sub() Transitioning = False))

        MyCountDown = -5000
        ' ASPlayerRun makes Timer_RunSoundPlayer start only on the first showing.
        If ASPlayerRun = False Then
            ASPlayerRun = True : Timer_RunSoundPlayer.Start()
        End If
    End Sub

    Private Sub Action1A()
        ' Slot 1 of a trigger holds its start time in MSecs, and slot 2 holds its kind, matching
        ' ActionCode here.
        ActionCode = 1 : Counter += 1 : TriggerNo = Counter
        SetTrigger(TriggerNo, 1, MSecs) : SetTrigger(TriggerNo, 2, 1)
        ' StartMarker stays at ObjectLeft, the marker position where this trigger began, until
        ' Action1C hides it.
        ObjectLeft = Marker.Left : StartMarker.Left = ObjectLeft
        StartMarker.BringToFront() : StartMarker.Show()

        Pad.TextBox_Request.Text = GetText(76, 0, False) : Pad.TextItem = 3
        Pad.ModifyingText2 = True : Pad.Top = ScaleUp(250, True)
        Pad.Height = ScaleUp(466, True) : Pad.Opacity = 1

        ' Pad is modal, so this call returns only after it closes.
        Pad.ShowDialog()
    End Sub

    Private Sub Action1B()
        ExplainAndRestart(GetText(495, 0, False))
        Button_Pause.Enabled = False : Button_GoEnd.Enabled = False
        Button_GoStart.Enabled = False
    End Sub

    ''' <summary>
    ''' Slot 1 of the open trigger is subtracted from MSecs to give the length; a start of 3000 and
    ''' an MSecs of 8000 store 5000 in slot 4 of trigger 1, and trigger 2 then opens at 8000.
    ''' </summary>
    Private Sub Action1C()
        Dim TheDuration As Integer = MSecs - GetTrigger(TriggerNo, 1)
        Counter += 1 : TriggerNo = Counter : TriggerTotal = Counter
        SetTrigger(TriggerNo - 1, 4, TheDuration)
        SetTrigger(TriggerNo, 1, MSecs)
        ColorToUse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(64, Byte), Integer))
        ' Where is the marker's travel since the start; with Counter at 2 the caption is "1$2" and
        ' the list gets "R1$2;;;".
        Dim Where As Integer = Marker.Left - ObjectLeft
        Dim Caption As String = (TriggerNo - 1) & "$" & TriggerNo
        MakeObject(False, Caption, ObjectLeft, Nothing, Where)
        ObjectList.Items.Add("R" & Caption & ";;;")
        StartMarker.Hide() : StartMarker.Left = ScaleUp(60, False)

        ChooseNextAction1()
        Dim InputOK As Boolean
        ' ReplyNo is reset to 0 so that its value does not carry over into the next choice.
        If ReplyNo = 1 Or ReplyNo = 0 Then
            ReplyNo = 0 : SetTrigger(TriggerNo, 2, 1)
            ExplainAndRestart(Nothing)
        ElseIf ReplyNo = 2 Then
            ReplyNo = 0 : Dim MyNumber As String = ""
            ' Loops until a whole number of at least 1 is entered; an empty or cancelled entry
            ' offers to abandon, and the GetText(190) reply restarts without adding a pause.
            Do Until InputOK
                MyNumber = ShowAsk(GetText(248, 0, False), GetText(334, 0, False), "", False, False)
                If MyNumber = vbNullString Or MyNumber = "Cancel" Then
                    MyNumber = ShowRequest(GetText(294, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                    If MyNumber = GetText(190, 0, False) Then ExplainAndRestart(Nothing) : Exit Sub
                    InputOK = False
                ElseIf Not IsWhole(MyNumber) OrElse CDbl(MyNumber) < 1 Then
                    InputOK = False
                Else
                    InputOK = True
                End If
            Loop
            SetTrigger(TriggerNo, 1, MSecs) : SetTrigger(TriggerNo, 2, 2)
            ' Seconds are stored in slot 3 as milliseconds, so "3" gives 3000.
            SetTrigger(TriggerNo, 3, CDbl(MyNumber) * 1000)
            Dim MyCaption As String = "p" & TriggerNo
            ColorToUse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
            MakeObject(True, MyCaption, Marker.Left, GetText(200, 0, False), 0)
            ObjectList.Items.Add("F" & MyCaption & ";;;")
            ' Orders the new pause object relative to the recording object made above.
            SetObjectBehind("R" & Caption, "F" & MyCaption) : SetObjectInFront("F" & MyCaption, "R" & Caption)
            ExplainAndRestart(Nothing)
        ElseIf ReplyNo = 3 Then
            RecordingDetails("R" & Caption)
        ElseIf ReplyNo = 4 Then
            WritingDetails("R" & Caption)
        End If
    End Sub

    Private Sub Action2A()
        ActionCode = 2 : Counter += 1 : TriggerNo = Counter
        SetTrigger(TriggerNo, 1, MSecs) : SetTrigger(TriggerNo, 2, 2)
        ObjectLeft = Marker.Left : StartMarker.Left = ObjectLeft
        StartMarker.BringToFront() : StartMarker.Show()

        Pad.TextBox_Request.Text = GetText(76, 0, False) : Pad.TextItem = 5
        Pad.ModifyingText2 = True : Pad.Top = ScaleUp(250, True)
        Pad.Height = ScaleUp(466, True) : Pad.Opacity = 1

        Pad.ShowDialog()
    End Sub

    ''' <summary>
    ''' Action2B repeats Action1C's input loop for the trigger opened by Action2A.
    ''' </summary>
    Public Sub Action2B()
        Dim Ready As Boolean
        Dim MyCaption As String = "p" & TriggerNo
        Dim Secs As String = ""
        Do Until Ready
            Secs = ShowAsk(GetText(248, 0, False), GetText(334, 0, False), "", False, False)
            If Secs = vbNullString Or Secs = "Cancel" Then
                Secs = ShowRequest(GetText(302, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                ' Abandoning deletes this trigger's rtf file; the attributes are reset first so
                ' that a read-only file can still be deleted.
                If Secs = GetText(190, 0, False) Then
                    Dim NewPath As String = FilesHome & "#" & CStr(TriggerNo) & ".rtf"
                    If System.IO.File.Exists(NewPath) Then
                        System.IO.File.SetAttributes(NewPath, System.IO.FileAttributes.Normal)
                        System.IO.File.Delete(NewPath)
                    End If
                    ExplainAndRestart(Nothing) : Exit Sub
                End If
                Ready = False
            ElseIf Not IsWhole(Secs) OrElse CDbl(Secs) < 1 Then
                Ready = False
            Else
                Ready = True
            End If
        Loop

        ColorToUse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        MakeObject(True, MyCaption, Marker.Left, GetText(200, 0, False), 0)
        StartMarker.Hide() : StartMarker.Left = ScaleUp(60, False)
        ' TriggerTotal is raised here, while Action1C sets it from Counter.
        SetTrigger(TriggerNo, 3, CDbl(Secs) * 1000) : TriggerTotal += 1
        ObjectList.Items.Add("F" & MyCaption & ";;;")
        SetDuration("F" & MyCaption, 3)

        ChooseNextAction2()
        ' Replies 0 and 1 clear ActionCode before restarting.
        If ReplyNo = 1 Or ReplyNo = 0 Then
            ActionCode = 0 : ExplainAndRestart(Nothing)
        ElseIf ReplyNo = 2 Then
            RecordingDetails("F" & MyCaption)
        ElseIf ReplyNo = 3 Then
            WritingDetails("F" & MyCaption)
        End If
    End Sub

    Private Sub Action3A()
        ActionCode = 3 : Counter += 1 : TriggerNo = Counter
        ObjectLeft = Marker.Left : StartMarker.Left = ObjectLeft
        ' This trigger is stored with kind 3.
        SetTrigger(TriggerNo, 1, MSecs) : SetTrigger(TriggerNo, 2, 3)
        StartMarker.BringToFront() : StartMarker.Show()

        Dim Reply As String = ShowRequest(GetText(292, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
        ' The GetText(190) reply opens Pad with NoConfirmation set, and any other reply sets
        ' TimesAllowed to -1 and calls StartUnlimitedRecord.
        If Reply = GetText(190, 0, False) Then
            Pad.TextBox_Request.Text = GetText(76, 0, False) : Pad.TextItem = 5
            Pad.ModifyingText2 = True : Pad.NoConfirmation = True
            Pad.Top = ScaleUp(250, True) : Pad.Height = ScaleUp(466, True)
            Pad.Opacity = 1 : Pad.ShowDialog()
        Else
            TimesAllowed = -1 : StartUnlimitedRecord()
        End If
    End Sub

End Class
