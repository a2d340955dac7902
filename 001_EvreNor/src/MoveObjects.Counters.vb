' Sets up and applies the press-and-hold arrow buttons and option boxes of a form that edits the
' triggers of Audio_Video's selected object. The move buttons parse the selected object's name
' into fields such as MoveType, TriggerNo, Unit and ToRight, then call StartTimer; on release they
' call MoveOnce. The counter and pause arrows each take a snapshot of their display on mouse-down,
' and a timer tick then applies one step. On mouse-up the timer stops, and one step is applied if
' the display still equals the snapshot, so a short click still counts. Timer_Counter serves both
' the attempts counter and the pause length, and ChangePause selects which. OK turns the check-box
' pairs into Dtype and UseLanguage before Audio_Video.SetButtons runs.
Partial Public Class MoveObjects
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Move buttons are told apart only by substrings of their own names. MR, FO or Z picks how the
    ''' trigger number is cut from the selected object's name, "10" picks the step and "Earlier" the
    ''' direction. For example, Button_Later10ZB gives Unit 100, ToRight True, IsFront False and the
    ''' text after "$".
    ''' </summary>
    Private Sub Shared_MouseDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Earlier1FO.MouseDown, Button_Earlier1MR.MouseDown, Button_Earlier1ZB.MouseDown, Button_Earlier1ZF.MouseDown, Button_Earlier10FO.MouseDown, Button_Earlier10MR.MouseDown, Button_Earlier10ZB.MouseDown, Button_Earlier10ZF.MouseDown, Button_Later1FO.MouseDown, Button_Later1MR.MouseDown, Button_Later1ZB.MouseDown, Button_Later1ZF.MouseDown, Button_Later10FO.MouseDown, Button_Later10MR.MouseDown, Button_Later10ZB.MouseDown, Button_Later10ZF.MouseDown
        ' Clearing ChangePause keeps this press off the pause-length path that shares these
        ' fields.
        ChangePause = False
        Dim ObjectName As String
        Dim NameSuffix As String

        ObjectName = Audio_Video.ObjectSelected.Name

        ' Only one branch runs. A name that matches none of them leaves MoveType and TriggerNo as
        ' they were.
        If InStr(sender.Name, "MR") > 0 Then
            'right buttons
            If ObjectName(0) = "F" Then
                MoveType = 6
                NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)

                Audio_Video.TriggerNo = NameSuffix
            Else
                MoveType = 3
                NameSuffix = ObjectName.Substring(1, ObjectName.Length - 1)
                Audio_Video.TriggerNo = NameSuffix
            End If

        ElseIf InStr(sender.Name, "FO") > 0 Then
            'over playerto left
            If ObjectName(1) = "p" Then
                MoveType = 2
                Audio_Video.TriggerNo = ObjectName.Substring(2, ObjectName.Length - 2)
            ElseIf ObjectName(1) = "r" Then
                MoveType = 4
                Audio_Video.TriggerNo = ObjectName.Substring(2, ObjectName.Length - 2)
            ElseIf ObjectName(1) = "e" Then
                MoveType = 5
                Audio_Video.TriggerNo = ObjectName.Substring(2, ObjectName.Length - 2)
            End If

        ElseIf InStr(sender.Name, "Z") > 0 Then
            'Z buttons 


            If CType(Audio_Video.ObjectSelected.BackColor, Color) = Color.HotPink Then
                'front shift move
                MoveType = 7
            Else

                MoveType = 1
            End If

            Dim NumberArray() As String
            ' Z objects carry two numbers joined by "$". The F buttons take the part before it
            ' without its first character, and the B buttons take the part after it, so the B
            ' branch needs a "$" in the name.
            NumberArray = ObjectName.Split("$")
            ' Within this branch only the ZF buttons contain "F", because FO names are caught by
            ' the earlier branch.
            If InStr(sender.Name, "F") > 0 Then
                IsFront = True
                NameSuffix = NumberArray(0).Trim
                Audio_Video.TriggerNo = NameSuffix.Substring(1, NameSuffix.Length - 1)
            Else
                IsFront = False
                Audio_Video.TriggerNo = NumberArray(1).Trim
            End If


        End If

        ' Only the ten-step buttons contain "10", so a "1" alone does not match, and Unit becomes
        ' 100 instead of 10.
        If InStr(sender.Name, "10") > 0 Then
            Unit = 100
        Else
            Unit = 10
        End If


        ' Every button not named Earlier, meaning the Later buttons, sets ToRight True.
        If InStr(sender.Name, "Earlier") > 0 Then
            ToRight = False
        Else
            ToRight = True
        End If

        ' The move itself is left to StartTimer and, on release, MoveOnce; this handler only sets
        ' the fields.
        StartTimer()
    End Sub

    Private Sub Shared_MouseUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Earlier1FO.MouseUp, Button_Earlier1MR.MouseUp, Button_Earlier1ZB.MouseUp, Button_Earlier1ZF.MouseUp, Button_Earlier10FO.MouseUp, Button_Earlier10MR.MouseUp, Button_Earlier10ZB.MouseUp, Button_Earlier10ZF.MouseUp, Button_Later1FO.MouseUp, Button_Later1MR.MouseUp, Button_Later1ZB.MouseUp, Button_Later1ZF.MouseUp, Button_Later10FO.MouseUp, Button_Later10MR.MouseUp, Button_Later10ZB.MouseUp, Button_Later10ZF.MouseUp
        MoveOnce()

    End Sub


    ''' <summary>
    ''' A release of any pause button ends the hold; EndPauseChange decides whether a single step is
    ''' still due.
    ''' </summary>
    Private Sub Shared_MouseUp2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Less0_5PA.MouseUp, Button_Less1PA.MouseUp, Button_More0_5PA.MouseUp, Button_More1PA.MouseUp
        EndPauseChange()
    End Sub


    Private Sub Shared_MouseDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Less0_5PA.MouseDown, Button_Less1PA.MouseDown, Button_More0_5PA.MouseDown, Button_More1PA.MouseDown
        ' ChangePause sends Timer_Counter ticks to PauseChange instead of ChangeCounter.
        ChangePause = True

        ' EndPauseChange compares against this snapshot to tell whether any tick has already
        ' changed the value.
        CounterValue = Duration_Display.Text

        If InStr(sender.Name, "More") > 0 Then
            IsMore = True
        Else
            IsMore = False
        End If
        ' Unit is added to or subtracted from the stored pause, which PauseChange shows divided by
        ' 1000. So 500 shows as a 0.5 step and 1000 as 1.
        If InStr(sender.Name, "0_5") > 0 Then
            Unit = 500
        Else
            Unit = 1000
        End If

        Timer_Counter.Enabled = True


    End Sub


    Private Sub Button_Limit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Limit.Click
        Dim DialogReturn As String
        Dim NameSuffix As String
        Dim ObjectName As String
        Dim TriggerType As Byte

        ' ShowRequest returns the text of the chosen button, so the answer is compared with the
        ' same localized text 190 that was offered as the first choice.
        DialogReturn = ShowRequest(GetText(164, , False), GetText(190, , False), GetText(180, , False))

        If DialogReturn = GetText(190, , False) Then
            ObjectName = Audio_Video.ObjectSelected.Name
            ' The trigger number starts after the first two characters of the object name.
            NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)
            NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)

            ' Second letters p and r both map to trigger type 3, and e maps to type 4. Any other
            ' letter leaves TriggerType at 0.
            If ObjectName(1) = "p" Then

                TriggerType = 3

            ElseIf ObjectName(1) = "r" Then
                TriggerType = 3


            ElseIf ObjectName(1) = "e" Then
                TriggerType = 4

            End If

            ' The limit starts at 10000, which PauseChange would show as 10.0 after dividing by
            ' 1000. The display here is built by hand with TheSeparator to match.
            Audio_Video.SetTrigger(CInt(NameSuffix), TriggerType, CStr(10000))
            Duration_Display.Text = "10" & TheSeparator & "00"

            ' The four pause buttons work only while a limit is set; Button_NoLimit_Click disables
            ' them again.
            Button_More1PA.Enabled = True
            Button_More0_5PA.Enabled = True
            Button_Less1PA.Enabled = True
            Button_Less0_5PA.Enabled = True

            ' Limit and NoLimit swap visibility, so the visible one always offers the opposite of
            ' the current state.
            Button_NoLimit.Show()
            Button_Limit.Hide()

        End If
    End Sub

    Private Sub Button_NoLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NoLimit.Click
        Dim DialogReturn As String
        Dim NameSuffix As String
        Dim ObjectName As String
        Dim TriggerType As Byte

        ' Same confirmation pattern as Button_Limit_Click, with prompt text 139.
        DialogReturn = ShowRequest(GetText(139, , False), GetText(190, , False), GetText(180, , False))

        If DialogReturn = GetText(190, , False) Then
            ObjectName = Audio_Video.ObjectSelected.Name
            NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)
            NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)

            If ObjectName(1) = "p" Then

                TriggerType = 3

            ElseIf ObjectName(1) = "r" Then
                TriggerType = 3


            ElseIf ObjectName(1) = "e" Then
                TriggerType = 4
            End If

            ' Nothing is passed as the value where Button_Limit_Click passes "10000".
            Audio_Video.SetTrigger(CInt(NameSuffix), TriggerType, Nothing)

            Duration_Display.Text = GetText(234, , False)


            ' With no limit set, the pause arrows are disabled, so they cannot step a duration.
            Button_More1PA.Enabled = False
            Button_More0_5PA.Enabled = False
            Button_Less1PA.Enabled = False
            Button_Less0_5PA.Enabled = False

            Button_NoLimit.Hide()
            Button_Limit.Show()
        End If
    End Sub

    ''' <summary>
    ''' Prepares Timer_Counter for the attempts counter. ChangePause False sends ticks to
    ''' ChangeCounter, and the snapshot lets EndChangeCounter detect a click that no tick acted on.
    ''' </summary>
    Private Sub StartTimer_Counter()
        ChangePause = False
        CounterValue = Attempts_Display.Text

        Timer_Counter.Enabled = True
    End Sub

    ''' <summary>
    ''' Steps the attempts value by one within 1 to 10, writes it to the trigger as type 5 and shows
    ''' it. Reaching a bound beeps and stops the timer instead. A non-numeric display counts as 10,
    ''' so pressing up then only beeps.
    ''' </summary>
    Private Sub ChangeCounter()
        Dim NameSuffix As String
        Dim ObjectName As String
        Dim CounterNo As Byte

        ObjectName = Audio_Video.ObjectSelected.Name
        NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)

        If IsNumeric(Attempts_Display.Text) Then
            CounterNo = CByte(Attempts_Display.Text)
        Else
            CounterNo = 10
        End If
        ' Moving in one direction re-enables the opposite arrow and restores its normal image.
        If IsMore Then
            Button_CounterDown.Enabled = True
            Button_CounterDown.BackgroundImage = My.Resources.counterdown
            ' For example, 9 becomes 10 and is stored, and the next tick finds 10, beeps and
            ' disables the up arrow with the counterUpD image.
            If CounterNo < 10 Then
                CounterNo = CounterNo + 1
                Audio_Video.SetTrigger(CInt(NameSuffix), 5, CStr(CounterNo))
                Attempts_Display.Text = CounterNo
            Else
                Beep()
                Timer_Counter.Stop()
                Button_CounterUp.Enabled = False
                Button_CounterUp.BackgroundImage = My.Resources.counterUpD
            End If
        Else
            Button_CounterUp.Enabled = True
            Button_CounterUp.BackgroundImage = My.Resources.counterUp
            ' The lower bound is 1: at 1 the timer stops and the down arrow gets the counterdownD
            ' image.
            If CounterNo > 1 Then
                CounterNo = CounterNo - 1
                Audio_Video.SetTrigger(CInt(NameSuffix), 5, CStr(CounterNo))
                Attempts_Display.Text = CounterNo
            Else
                Beep()

                Timer_Counter.Stop()
                Button_CounterDown.BackgroundImage = My.Resources.counterdownD
            End If
        End If
    End Sub

    ''' <summary>
    ''' One timer serves two jobs, and ChangePause, set by whichever mouse-down started the timer,
    ''' chooses the job.
    ''' </summary>
    Private Sub TimerCounter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Counter.Tick
        If ChangePause = False Then
            ChangeCounter()
        Else
            PauseChange()
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored pause from the trigger, moves it by Unit, stores it and shows it in seconds
    ''' with one decimal plus text 237. For example, 10000 with More and Unit 500 gives 10500, shown
    ''' as 10.5 with the culture's decimal sign.
    ''' </summary>
    Private Sub PauseChange()
        Dim minutehand As Double
        Dim PrettyText As String
        Dim NewPause As Integer
        Dim ObjectName As String
        Dim NameSuffix As String
        Dim TriggerType As Byte


        ObjectName = Audio_Video.ObjectSelected.Name
        NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)
        NameSuffix = ObjectName.Substring(2, ObjectName.Length - 2)

            ' The trigger type follows the same p/r/e rule as the limit buttons, so reading and
            ' writing reach the same trigger.
            If ObjectName(1) = "p" Then
                TriggerType = 3
            ElseIf ObjectName(1) = "r" Then
                TriggerType = 3


            ElseIf ObjectName(1) = "e" Then
                TriggerType = 4

            End If

        NewPause = CInt(Audio_Video.GetTrigger(CInt(NameSuffix), TriggerType))
            If IsMore Then
            NewPause = NewPause + Unit
            Else
            NewPause = NewPause - Unit

            ' Only decreases are bounded. A result below 100 beeps, stops the timer and keeps the
            ' old value, so 600 minus 1000 is refused while 600 minus 500 leaves 100.
            If NewPause < 100 Then
                Beep()
                Timer_Counter.Enabled = False
                Exit Sub
            End If
            End If

        Audio_Video.SetTrigger(CInt(NameSuffix), TriggerType, CStr(NewPause))

        minutehand = (NewPause / 1000)
        PrettyText = minutehand.ToString("N1") & " " & GetText(237, , False)

        Duration_Display.Text = PrettyText

    End Sub

    ''' <summary>
    ''' If the display still equals the mouse-down snapshot, no tick changed it, so one step is
    ''' applied now.
    ''' </summary>
    Private Sub EndPauseChange()
        Timer_Counter.Enabled = False

        If CounterValue = Duration_Display.Text Then
            PauseChange()
        End If
    End Sub

    ''' <summary>
    ''' Same release rule as EndPauseChange, applied to the attempts counter.
    ''' </summary>
    Private Sub EndChangeCounter()
        Timer_Counter.Enabled = False
        If CounterValue = Attempts_Display.Text Then
            ChangeCounter()
        End If
    End Sub

    ''' <summary>
    ''' IsMore is set before the timer starts because ChangeCounter reads it on every tick.
    ''' </summary>
    Private Sub Button_CounterDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown.MouseDown
        IsMore = False
        StartTimer_Counter()
    End Sub


    Private Sub Button_CounterDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown.MouseUp
        EndChangeCounter()
    End Sub

    Private Sub Button_CounterUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp.MouseDown
        IsMore = True
        StartTimer_Counter()
    End Sub

    Private Sub Button_CounterUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp.MouseUp
        EndChangeCounter()
    End Sub

    ''' <summary>
    ''' Deletes only when the answer is the confirm text 190.
    ''' </summary>
    Private Sub Button_DeleteLastAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeleteLastAction.Click
        Dim DialogReturn As String

        DialogReturn = ShowRequest(GetText(135, , False), GetText(190, , False), GetText(180, , False))
        If DialogReturn = GetText(190, , False) Then
            Audio_Video.DeleteLastAction()
        End If
    End Sub

    Private Sub Button_DeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeleteAll.Click
        Dim DialogReturn As String

        DialogReturn = ShowRequest(GetText(136, , False), GetText(190, , False), GetText(180, , False))
        If DialogReturn = GetText(190, , False) Then
            Audio_Video.DeleteAll()
        End If
    End Sub

    Private Sub Button_NewLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NewLength.Click
        Dim NewLength As Integer

        ' The form's Top becomes the negated ScaleUp(1000, True), pushing the form upward before
        ' Audio_Video shows prompt 206 and starts setting the length.
        NewLength = ScaleUp(1000, True)
        NewLength = -NewLength
        Me.Top = NewLength

        Audio_Video.Label_SetLength.Text = GetText(206, , False)

        Audio_Video.SetMediaLength()

    End Sub

    ''' <summary>
    ''' The player-button boxes act as a radio pair: a click checks the clicked box and clears its
    ''' partner, with 1 and 0 converting to True and False.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_NoPlayerButtons.Click
        CheckBox_NoPlayerButtons.Checked = 1
        CheckBox_PlayerButtons.Checked = 0
    End Sub


    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_PlayerButtons.Click
        CheckBox_NoPlayerButtons.Checked = 0
        CheckBox_PlayerButtons.Checked = 1
    End Sub


    ''' <summary>
    ''' The default box always ends up checked. Its partner is cleared only while CheckBox_Language
    ''' is enabled, so a disabled language box keeps its state.
    ''' </summary>
    Private Sub CheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_DefaultLanguage.Click
        If CheckBox_Language.Enabled Then

            CheckBox_DefaultLanguage.Checked = 1

        CheckBox_Language.Checked = 0
        Else
            CheckBox_DefaultLanguage.Checked = 1
        End If
    End Sub

    Private Sub CheckBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Language.Click
        CheckBox_DefaultLanguage.Checked = 0
        CheckBox_Language.Checked = 1

    End Sub

    ''' <summary>
    ''' Steps Previews, shown in Dcounter, when ToRight is False, and Attempts, shown in Tcounter,
    ''' otherwise, keeping each within 1 to 10. ToRight is the same field the move buttons use for
    ''' direction. At a bound the value simply stays, with no beep and no timer stop.
    ''' </summary>
    Private Sub ChangeCounters()
        If ToRight = False Then    'change Dcounter

            If IsMore Then
                If Previews < 10 Then
                    Previews = Previews + 1
                End If
            Else
                If Previews > 1 Then
                    Previews = Previews - 1

                End If
            End If

            Dcounter.Text = Previews

        Else
            If IsMore Then
                If Attempts < 10 Then
                    Attempts = Attempts + 1

                End If
            Else
                If Attempts > 1 Then
                    Attempts = Attempts - 1

                End If
            End If

            Tcounter.Text = Attempts
        End If

    End Sub


    ''' <summary>
    ''' Stops Timer_Counters. If the counter picked by ToRight still shows the mouse-down snapshot,
    ''' it applies the one step a quick click should give.
    ''' </summary>
    Private Sub EndChangeCounters()
        Timer_Counters.Enabled = False
        If ToRight = True Then

            If CounterValue = Tcounter.Text Then
                ChangeCounters()
            End If
        Else
            If CounterValue = Dcounter.Text Then
                ChangeCounters()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hands focus to the matching up arrow: Dcounter to Button_CounterUp3 and Tcounter to
    ''' Button_CounterUp2.
    ''' </summary>
    Private Sub Dcounter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Button_CounterUp3.Focus()
    End Sub
    Private Sub Tcounter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Button_CounterUp2.Focus()
    End Sub


    ''' <summary>
    ''' Each arrow takes a snapshot of its box, then picks the counter with ToRight (True for
    ''' Tcounter, False for Dcounter) and the direction with IsMore before ticks start.
    ''' </summary>
    Private Sub Button_CounterUp2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp2.MouseDown
        CounterValue = Tcounter.Text
        ToRight = True
        IsMore = True
        Timer_Counters.Enabled = True
    End Sub

    Private Sub Button_CounterDown2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown2.MouseDown
        CounterValue = Tcounter.Text
        ToRight = True
        IsMore = False
        Timer_Counters.Enabled = True

    End Sub

    Private Sub Button_CounterUp3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp3.MouseDown
        CounterValue = Dcounter.Text
        ToRight = False
        IsMore = True
        Timer_Counters.Enabled = True
    End Sub

    Private Sub Button_CounterDown3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown3.MouseDown
        CounterValue = Dcounter.Text
        ToRight = False
        IsMore = False
        Timer_Counters.Enabled = True
    End Sub

    Private Sub Shared_MouseUp3(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown3.MouseUp, Button_CounterDown2.MouseUp, Button_CounterUp2.MouseUp, Button_CounterUp3.MouseUp
        EndChangeCounters()
    End Sub

    ''' <summary>
    ''' Timer_Counters has a single job, so each tick steps the counter chosen at mouse-down.
    ''' </summary>
    Private Sub Timer_Counters_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Counters.Tick

        ChangeCounters()

    End Sub

    ''' <summary>
    ''' Dtype encodes both choices: 1 means no player buttons with tasks shown, 2 player buttons
    ''' with tasks shown, 3 no player buttons without tasks, and 4 player buttons without tasks.
    ''' Only the NoPlayerButtons and TasksShown boxes are read, and the click handlers keep each
    ''' pair opposite.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        If CheckBox_NoPlayerButtons.Checked = True And CheckBox_TasksShown.Checked = True Then
            Dtype = 1
        ElseIf CheckBox_NoPlayerButtons.Checked = False And CheckBox_TasksShown.Checked = True Then
            Dtype = 2
        ElseIf CheckBox_NoPlayerButtons.Checked = True And CheckBox_TasksShown.Checked = False Then
            Dtype = 3
        ElseIf CheckBox_NoPlayerButtons.Checked = False And CheckBox_TasksShown.Checked = False Then
            Dtype = 4
        End If

        ' UseLanguage is True whenever the default-language box is unchecked.
        If CheckBox_DefaultLanguage.Checked Then
            UseLanguage = False
        Else
            UseLanguage = True
        End If

        ' Both settings are stored before SetButtons runs, and then the form closes.
        Audio_Video.SetButtons()

        Me.Close()
    End Sub
    ''' <summary>
    ''' Same radio-pair behavior as the player-button boxes, here for task display.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_TasksShown.Click
        CheckBox_TasksNotShown.Checked = 0
        CheckBox_TasksShown.Checked = 1
    End Sub
    Private Sub CheckBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_TasksNotShown.Click
        CheckBox_TasksNotShown.Checked = 1
        CheckBox_TasksShown.Checked = 0
    End Sub
    ''' <summary>
    ''' The back color doubles as state: every change flips the box between White and LemonChiffon.
    ''' For CheckBox_PlayerButtons, the flip from White disables the previews counter, its label and
    ''' both arrows with their D images, and the flip back restores them. The late-bound sender
    ''' calls need Option Strict Off.
    ''' </summary>
    Private Sub CheckBoxes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Language.CheckedChanged, CheckBox_DefaultLanguage.CheckedChanged, CheckBox_NoPlayerButtons.CheckedChanged, CheckBox_PlayerButtons.CheckedChanged, CheckBox_TasksShown.CheckedChanged, CheckBox_TasksNotShown.CheckedChanged
        If CType(sender.backcolor, Color) = Color.White Then
            sender.Backcolor = Color.LemonChiffon
            If sender.name = "CheckBox_PlayerButtons" Then
                Dcounter.Enabled = False
                Label_PreviewsNo.Enabled = False

                Button_CounterUp3.Enabled = False
                Button_CounterUp3.BackgroundImage = My.Resources.counterUpD
                Button_CounterDown3.Enabled = False
                Button_CounterDown3.BackgroundImage = My.Resources.counterdownD
            End If
        Else
            sender.Backcolor = Color.White
            If sender.name = "CheckBox_PlayerButtons" Then
                Dcounter.Enabled = True
                Label_PreviewsNo.Enabled = True

                Button_CounterUp3.Enabled = True
                Button_CounterUp3.BackgroundImage = My.Resources.counterUp
                Button_CounterDown3.Enabled = True
                Button_CounterDown3.BackgroundImage = My.Resources.counterdown

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing Dtype or UseLanguage and without calling SetButtons.
    ''' </summary>
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both boxes pass focus to Button_CounterUp3, or to Button_CounterUp2 when it cannot take
    ''' focus, so their text cannot be typed into and only the arrows change them.
    ''' </summary>
    Private Sub Shared_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tcounter.GotFocus, Dcounter.GotFocus
        ' Focus returns False when the button cannot take focus, as after CheckBox_PlayerButtons
        ' has disabled Button_CounterUp3, and the Tcounter arrow then receives it.
        If Not Button_CounterUp3.Focus() Then Button_CounterUp2.Focus()
    End Sub

End Class
