Partial Public Class Images
    Inherits System.Windows.Forms.Form

    Dim PhaseNumber, TaskNo As Byte

    Friend WithEvents Group2 As System.Windows.Forms.Panel
    Friend WithEvents Group3 As System.Windows.Forms.Panel
    Friend WithEvents Group4 As System.Windows.Forms.Panel

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Help.Buttons_AV2.Hide() : Help.Buttons_AV5.Hide()

        Dim HelpText As String = Me.TextBox_Help.Text
        ' Segments split on "§" are read by fixed position: 0 French, 1 the default for any other
        ' language, 2 Italian, 3 Spanish, 4 German. The German branch needs at least five segments
        ' or the index throws.
        Dim MyArray() As String = HelpText.Split("§"c)
        If DefaultLanguage = "FRANÇAIS" Then
            HelpText = MyArray(0)
        ElseIf DefaultLanguage = "ITALIANO" Then
            HelpText = MyArray(2)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            HelpText = MyArray(3)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            HelpText = MyArray(4)
        Else
            HelpText = MyArray(1)
        End If
        ' Case-sensitive substring replace, so it also changes "mark" inside longer words.
        If DefaultLanguage = "ENGLISH_US" Then HelpText = HelpText.Replace("mark", "grade")
        Help.Label_Txt.Text = HelpText
        ' The dialog is laid out from the label's height: the buttons sit 30 scaled units below
        ' the text and the window is 130 scaled units taller than it.
        Help.Button_OK.Top = Help.Label_Txt.Height + ScaleUp(30, True)
        Help.Button_Student.Top = Help.Button_OK.Top
        Help.Button_Student.Show()
        Help.Height = Help.Label_Txt.Height + ScaleUp(130, True)
        Help.ShowDialog()
    End Sub

    Private Sub Button_Volume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Volume.Click

        Button_Volume.Cursor = Cursors.WaitCursor
        Volume_Controls.Owner = Me
        Volume_Controls.BackColor = Me.BackColor
        Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Green
        Volume_Controls.Show()
    End Sub

    Private Sub Button_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_New.Click
        ' New / Save button

        If Saved = False Then Saved = True : SaveFile(3) : Exit Sub Else Saved = False

        ' Reached only on alternate clicks. The previous click set Saved and only saved, and this
        ' one cleared it, so the next click saves again.
        Dim Answer As String = ""

        If Button_Animation.Visible = False Then

            Dim Temp As String = GetText(159, , False)
            ' Chars(0) throws if text 159 is empty.
            Dim FirstChar As Char = Temp.Chars(0)
            Temp = Temp.ToLower
            ' Keeps the first character as written and lowers the rest, e.g. "NEW FOLDER" becomes
            ' "New folder".
            Temp = FirstChar & Temp.Substring(1, Temp.Length - 1)

            Answer = ShowRequest(GetText(293, , False), GetText(187, 1, False), Temp & "/" & GetText(515, , False), GetText(334, , False))
        Else
            Answer = GetText(187, 1, False) ' by default when there is no image displayed then excercise must be displayed
        End If

        ' ShowRequest returns the caption of the chosen button, so answers are compared with the
        ' same localized texts that were offered.
        If Answer = GetText(187, 1, False) Then ' if exercise is the answer then the exercise will be called
            Answer = ShowRequest(GetText(210, , False), "Audio", GetText(212, , False), GetText(274))
            If Answer = "Audio" Then : NewExercise = True : IsVideo = False : Transition(1)
            ElseIf Answer = GetText(212, , False) Then : NewExercise = True : IsVideo = True : Transition(1)
            Else : NewImageOrFolder()
            End If

        ElseIf Answer = GetText(334, , False) Or Answer = "Cancel" Or Answer = Nothing Then : Exit Sub
        Else : NewImageOrFolder(False)
        End If
    End Sub

    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click

        ' Next does nothing unless in phase 1 or a player is showing.
        If PhaseNumber <> 1 And SoundPlayer.Visible = False And Images2.Panel_ShowPlayer.Visible = False Then Exit Sub

        If SoundPlayer.Visible = True Or Images2.Panel_ShowPlayer.Visible = True Then

            If Images2.Panel_ShowPlayer.Visible = True Then
                ' playState 3 is Windows Media Player's "playing" state.
                If Images2.SoundPlayer.playState = 3 Then Images2.SoundPlayer.Ctlcontrols.stop()
                Images2.Panel_ShowPlayer.Hide()
                Images2.Height = Images2.Panel_TextDisplay.Height + ScaleUp(40, True)
            Else
                Button_PlayerShadow.Hide() : Panel_Player.Hide() : Timer_Loading.Stop()
            End If

            Dim Answer As String
            If Not WebTool.Visible Then
                Answer = ShowRequest(GetText(132, , False), GetText(190, , False), GetText(180, , False), "")
            Else
                Answer = ShowRequest(GetText(132, , False), GetText(190, , False), GetText(180, , False), "", False, 2)
            End If

            ' Text 190 clears both players. Any other answer goes straight into recording and
            ' skips the timer start below.
            If Answer = GetText(190, , False) Then
                SoundPlayer.URL = Nothing
                Images2.SoundPlayer.URL = Nothing
            Else
                If Not WebTool.Visible Then
                    ShowRequest(GetText(72, , False), "&OK")
                Else
                    ShowRequest(GetText(72, , False), "&OK", , , False, 2)
                End If

                Sleep(500)
                Button_Record.Text = GetText(19, , False)
                Button_Record.Image = My.Resources.STOPICON
                ' This pink BackColor is the "recording" flag tested in Button_Record_Click. Keep
                ' the colours identical.
                Button_Record.BackColor = Color.FromArgb(255, 191, 255)
                Button_Pause.Enabled = True
                LightOn.Show() : LightOff.Hide()
                Update()

                ' Reset before StartRecord so pauses from an earlier take are not subtracted from
                ' this one.
                PauseLength = 0
                RecStart = Environment.TickCount
                StartRecord()
                Exit Sub
            End If
        End If


        Cursor = Cursors.WaitCursor
        LightOff.Hide()
        UserControls.Hide()
        Button_Next.Enabled = False : Button_Next.Image = My.Resources.Start2
        Button_Record.Enabled = False
        Button_Pause.Enabled = False
        Timer_Counter.Enabled = True
    End Sub

    Private Sub Button_Record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Record.Click

        ' The button colour, not a field, tells whether a recording is in progress.
        If Button_Record.BackColor = Color.FromArgb(255, 191, 255) Then
            Dim RecStop As Long = Environment.TickCount
            ' Elapsed time minus total pauses. For example, a start at 10000, a stop at 25000 and
            ' 4000 paused give 11000 ms.
            Dim RecTime As Long = RecStop - RecStart - PauseLength
            LightOff.Show() : LightOn.Hide()
            Button_Pause.Enabled = False
            Button_Record.Text = GetText(119, , False)
            Button_Record.Image = My.Resources.MIC_on
            Button_Record.BackColor = Color.DarkGray
            Update()
            EndRecord()
            Application.DoEvents()
            Sleep(500)

            ' Under 8 seconds, Next stays disabled and no message is shown. TaskNo must be set
            ' before RunWorkerAsync because it selects the worker's path.
            If RecTime < 8000 Then
                TaskNo = 1
                Application.UseWaitCursor = True
                BackgroundWorker_PlayRecord.RunWorkerAsync()
            Else
                Application.UseWaitCursor = True
                Button_Next.Enabled = True
                Button_Next.Image = My.Resources.Start1
                Application.UseWaitCursor = True

                Label_ShowMessage.Text = GetText(355, , False)
                ' The shadow is sized to the label after its text is set, since the label's size
                ' follows the new text.
                Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
                Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
                Label_ShowMessage.Show() : Label_ShowMessage_Shadow.Show() : Update()

                TaskNo = 2
                BackgroundWorker_PlayRecord.RunWorkerAsync()
            End If

        Else
            If SoundPlayer.Visible = True Then

                If SoundPlayer.playState = 3 Then SoundPlayer.Ctlcontrols.stop()

                Dim Answer As String
                If WebTool.Visible Then
                    Answer = ShowRequest(GetText(377, , False), "&OK", GetText(334, , False))
                Else
                    Answer = ShowRequest(GetText(377, , False), "&OK", GetText(334, , False), , , 2)
                End If
                ' Only the OK button continues. Cancel or closing leaves the player as it is.
                If Answer <> "&OK" Then Exit Sub
                Button_PlayerShadow.Hide() : Panel_Player.Hide()
            End If

            TimeDisplay_Shadow.Hide() : TimeDisplay.Hide() : Sleep(500)
            LightOff.Hide() : Button_Pause.Enabled = True
            Button_Record.Text = GetText(19, , False)
            Button_Record.Image = My.Resources.STOPICON
            Button_Record.BackColor = Color.FromArgb(255, 191, 255)
            LightOn.Show() : Update()

            PauseLength = 0
            RecStart = Environment.TickCount
            StartRecord()
        End If
    End Sub

    Private Sub Button_Pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Pause.Click
        ' The pause state is read from the button caption, so text 200 means "not paused".
        If Button_Pause.Text = GetText(200, , False) Then
            Button_Record.Enabled = False
            Button_Pause.Text = GetText(224, , False)
            PauseRecord()
            ' Taken after PauseRecord so the pause length starts when capture actually stops.
            PauseStart = Environment.TickCount
            Timer_RedLight.Enabled = True
        Else
            ' Stop the blinking first, or the next tick could hide LightOn again.
            Timer_RedLight.Enabled = False
            LightOff.Hide() : LightOn.Show() : Button_Record.Enabled = True
            Button_Record.Image = My.Resources.STOPICON
            Update()
            Button_Pause.Text = GetText(200, , False)
            Dim PauseStop As Long = Environment.TickCount
            Dim PauseTime As Long = PauseStop - PauseStart
            ' Adds up, so several pauses are all subtracted. For example, pauses of 2000 and 1500
            ' give 3500.
            PauseLength = PauseLength + PauseTime
            ResumeRecord()
        End If
    End Sub

    Private Sub Timer_RedLight_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RedLight.Tick
        If LightOn.Visible = True Then LightOn.Hide() : LightOff.Show() Else LightOn.Show() : LightOff.Hide()
        Update()
    End Sub

    Private Sub BackgroundWorker_PlayRecord_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_PlayRecord.DoWork
        ' TaskNo 2 converts the take to an MP3 with the same base name; 1 plays it back.
        If TaskNo = 2 Then ConvertToMP3(saverep & Temp & ".wav", saverep & Temp & ".mp3") Else PlayRecord()
    End Sub

    Private Sub BackgroundWorker_PlayRecord_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_PlayRecord.RunWorkerCompleted
        ' After a short take the student may record again; a converted one is played by Timer_Loading.
        If TaskNo = 1 Then Application.UseWaitCursor = False Else Timer_Loading.Start()
        TaskNo = 0
    End Sub

    Private Sub ClearAll()
        ' Assumes Pdetails has been allocated with bounds of at least (9, 8).
        For x1 As Integer = 0 To 9
            For x2 As Integer = 0 To 8
                Pdetails(x1, x2) = Nothing
            Next
        Next
        Group1.Hide() : Group2.Hide() : Group3.Hide() : Group4.Hide() : Group5.Hide()
        Group6.Hide() : Group7.Hide() : Group8.Hide() : Group9.Hide() : Group10.Hide()
    End Sub

End Class
