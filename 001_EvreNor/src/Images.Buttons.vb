' Handles the buttons, timers and hover tips of the picture exercise form, for both the teacher's
' editing and the student's recording. A running take is marked by Button_Record's pink back
' colour (255, 191, 255). RecStart, PauseStart and PauseLength measure the take's length with
' pauses left out, and the take is then passed to BackgroundWorker_PlayRecord, where TaskNo picks
' playback or MP3 conversion. The items of an exercise are rows 0 to Total - 1 of Pdetails: column
' 0 holds the name, column 1 holds "web" or a "W,H" size, and columns 3 to 5 hold the phase times.
' NewImageOrFolder appends a row, and ShowPicture or ShowWebPage displays row Nombre - 1. The
' timers end a form switch by clearing Transitioning.
Partial Public Class Images
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TaskNo tells the background worker its job: 1 plays the take back, 2 converts it to MP3, and
    ''' 0 means no job. PhaseNumber is only compared with 1 here, in Button_Next_Click.
    ''' </summary>
    Dim PhaseNumber, TaskNo As Byte

    ''' <summary>
    ''' These panels are declared WithEvents so that the Handles clauses of the hover handlers below
    ''' can name them.
    ''' </summary>
    Friend WithEvents Group2 As System.Windows.Forms.Panel
    Friend WithEvents Group3 As System.Windows.Forms.Panel
    Friend WithEvents Group4 As System.Windows.Forms.Panel

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Help.Buttons_AV2.Hide() : Help.Buttons_AV5.Hide()

        Dim HelpText As String = Me.TextBox_Help.Text
        ' The help text holds every language, separated by "§": French at 0, Italian at 2, Spanish
        ' at 3, German at 4. Any other language, ENGLISH_US included, gets part 1.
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
        If DefaultLanguage = "ENGLISH_US" Then HelpText = HelpText.Replace("mark", "grade")
        Help.Label_Txt.Text = HelpText
        ' Label_Txt.Height is read after the text is set, so the OK button sits 30 scaled pixels
        ' below the text and the dialog is 130 scaled pixels taller than it.
        Help.Button_OK.Top = Help.Label_Txt.Height + ScaleUp(30, True)
        Help.Button_Student.Top = Help.Button_OK.Top
        Help.Button_Student.Show()
        Help.Height = Help.Label_Txt.Height + ScaleUp(130, True)
        Help.ShowDialog()
    End Sub

    ''' <summary>
    ''' All three volume buttons open the same window, but only Button_Volume's cursor shows the
    ''' wait. The window is modeless and owned by this form, so it stays above it.
    ''' </summary>
    Private Sub Button_Volume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Volume.Click, Button_Volume2.Click, Button_Volume3.Click

        Button_Volume.Cursor = Cursors.WaitCursor
        Volume_Controls.Owner = Me
        Volume_Controls.BackColor = Me.BackColor
        Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Green
        Volume_Controls.Show()
        Button_Volume.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Each pass flips Saved, so successive clicks alternate between saving (SaveFile(3), then
    ''' leaving) and the new-item questions below, unless other code changes Saved in between.
    ''' </summary>
    Private Sub Button_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_New.Click
        ' New / Save button

        If Saved = False Then Saved = True : SaveFile(3) : Exit Sub Else Saved = False

        Dim Answer As String = ""

        ' A hidden Button_Animation means something is on display, so the teacher is asked whether
        ' to start an exercise or to add an item. Otherwise the exercise path is taken without
        ' asking.
        If Button_Animation.Visible = False Then

            Dim Temp As String = GetText(159, , False)
            ' Keeps the case of the first character and lowers the rest, so "ABC" becomes "Abc"
            ' before it is joined to text 515 with "/".
            Dim FirstChar As Char = Temp.Chars(0)
            Temp = Temp.ToLower
            Temp = FirstChar & Temp.Substring(1, Temp.Length - 1)

            Answer = ShowRequest(GetText(293, , False), GetText(187, 1, False), Temp & "/" & GetText(515, , False), GetText(334, , False))
        Else
            Answer = GetText(187, 1, False) ' by default when there is no image displayed then excercise must be displayed
        End If

        If Answer = GetText(187, 1, False) Then ' if exercise is the answer then the exercise will be called
            ' Audio and video exercises are opened through Transition(1) with NewExercise set. Any
            ' other answer here starts a new picture exercise folder.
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

        ' Next does nothing unless this is phase 1 or a player is on screen.
        If PhaseNumber <> 1 And SoundPlayer.Visible = False And Images2.Panel_ShowPlayer.Visible = False Then Exit Sub

        If SoundPlayer.Visible = True Or Images2.Panel_ShowPlayer.Visible = True Then

            If Images2.Panel_ShowPlayer.Visible = True Then
                ' A playState of 3 is the media player's playing state, so playback is stopped
                ' only if it is running.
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

            ' With the first answer, both players are emptied and the code falls through to start
            ' the timed phase below. Any other answer starts a fresh take instead.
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
                Button_Record.BackColor = Color.FromArgb(255, 191, 255)
                Button_Pause.Enabled = True
                LightOn.Show() : LightOff.Hide()
                Update()

                ' The timing is reset just before StartRecord, so the dialogs above are not
                ' counted in the take's length.
                PauseLength = 0
                RecStart = Environment.TickCount
                StartRecord()
                Exit Sub
            End If
        End If


        Cursor = Cursors.WaitCursor
        LightOff.Hide()
        UserControls.Hide()
        ' The student's controls are locked while Timer_Counter runs. Button_Next is enabled again
        ' only after a take of 8 seconds or more.
        Button_Next.Enabled = False : Button_Next.Image = My.Resources.Start2
        Button_Record.Enabled = False
        Button_Pause.Enabled = False
        Timer_Counter.Enabled = True
    End Sub

    Private Sub Button_Record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Record.Click

        ' The pink back colour is the only marker of a running take, so this branch stops it and
        ' the Else branch starts one.
        If Button_Record.BackColor = Color.FromArgb(255, 191, 255) Then
            Dim RecStop As Long = Environment.TickCount
            ' Paused time is taken out of the length. For example, a start at 10000, a stop at
            ' 25000 and 4000 of pauses give 11000 ms, which reaches 8000 and takes the conversion
            ' path.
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

            ' A take under 8 seconds is only played back, and Next stays disabled, so the student
            ' has to record again.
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
                ' The shadow is sized to the message label so that it frames the text.
                Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
                Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
                Label_ShowMessage.Show() : Label_ShowMessage_Shadow.Show() : Update()

                TaskNo = 2
                BackgroundWorker_PlayRecord.RunWorkerAsync()
            End If

        Else
            ' Starting a take while the player shows a previous one stops playback and asks for
            ' confirmation. Any answer other than "&OK" leaves everything as it was.
            If SoundPlayer.Visible = True Then

                If SoundPlayer.playState = 3 Then SoundPlayer.Ctlcontrols.stop()

                Dim Answer As String
                If Not WebTool.Visible Then
                    Answer = ShowRequest(GetText(377, , False), "&OK", GetText(334, , False))
                Else
                    Answer = ShowRequest(GetText(377, , False), "&OK", GetText(334, , False), , , 2)
                End If
                If Answer <> "&OK" Then Exit Sub
                Button_PlayerShadow.Hide() : Panel_Player.Hide()
            End If

            ' From here on, the steps are the same as the start of a take in Button_Next_Click.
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
        ' The button's own text tells paused from running: text 200 means running, text 224 means
        ' paused.
        If Button_Pause.Text = GetText(200, , False) Then
            ' Record is disabled during a pause, so a take cannot be ended while its pause time is
            ' not yet added.
            Button_Record.Enabled = False
            Button_Pause.Text = GetText(224, , False)
            PauseRecord()
            PauseStart = Environment.TickCount
            ' Timer_RedLight makes the lights blink for as long as the pause lasts.
            Timer_RedLight.Enabled = True
        Else
            Timer_RedLight.Enabled = False
            LightOff.Hide() : LightOn.Show() : Button_Record.Enabled = True
            Button_Record.Image = My.Resources.STOPICON
            Update()
            Button_Pause.Text = GetText(200, , False)
            Dim PauseStop As Long = Environment.TickCount
            Dim PauseTime As Long = PauseStop - PauseStart
            ' Pauses add up over the take. Pauses of 3000 and 1500 ms give a PauseLength of 4500,
            ' which Button_Record_Click subtracts.
            PauseLength = PauseLength + PauseTime
            ResumeRecord()
        End If
    End Sub

    Private Sub Timer_RedLight_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RedLight.Tick
        If LightOn.Visible = True Then LightOn.Hide() : LightOff.Show() Else LightOn.Show() : LightOff.Hide()
        Update()
    End Sub

    ''' <summary>
    ''' This runs on a worker thread, with TaskNo set by Button_Record_Click before RunWorkerAsync.
    ''' </summary>
    Private Sub BackgroundWorker_PlayRecord_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_PlayRecord.DoWork
        ' TaskNo 2 converts the take to an MP3 with the same base name; 1 plays it back.
        If TaskNo = 2 Then ConvertToMP3(saverep & Temp & ".wav", saverep & Temp & ".mp3") Else PlayRecord()
    End Sub

    Private Sub BackgroundWorker_PlayRecord_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_PlayRecord.RunWorkerCompleted
        ' After a short take the student may record again; a converted one is played by Timer_Loading.
        If TaskNo = 1 Then Application.UseWaitCursor = False Else Timer_Loading.Start()
        ' TaskNo goes back to 0 only after the job's completion has been handled.
        TaskNo = 0
    End Sub

    ''' <summary>
    ''' Empties all 10 x 9 cells of Pdetails and hides all ten item panels, so a new exercise starts
    ''' with no rows.
    ''' </summary>
    Private Sub ClearAll()
        For x1 As Integer = 0 To 9
            For x2 As Integer = 0 To 8
                Pdetails(x1, x2) = Nothing
            Next
        Next
        Group1.Hide() : Group2.Hide() : Group3.Hide() : Group4.Hide() : Group5.Hide()
        Group6.Hide() : Group7.Hide() : Group8.Hide() : Group9.Hide() : Group10.Hide()
    End Sub

    ''' <summary>
    ''' Adds a picture or a web page to the exercise, or with NewFolder first makes a new exercise
    ''' folder, named after that first item. A page is kept as "P-", a digit no other page of the
    ''' exercise has (RecNameFromImageName names its prompts after these three characters), and
    ''' its address.
    ''' </summary>
    Public Sub NewImageOrFolder(Optional ByVal NewFolder As Boolean = True)
        ' Adding to an exercise that already has 10 items is refused, since Pdetails has ten rows.
        If Not NewFolder And Total = 10 Then
            ShowRequest(GetText(303, 0, False), "&OK")
            Exit Sub
        End If
        Dim IsPage As Boolean
        Dim ItemName As String
        Dim Answer As String = ShowRequest(GetText(304, 0, False), GetText(159, 0, False), GetText(515, 0, False), GetText(334, 0, False))
        If Answer = GetText(159, 0, False) Then
            ' Only the file name is kept as the item name. The file is copied into FilesHome
            ' further down.
            OpenFileDialog2.InitialDirectory = OpenPersoFolder
            If OpenFileDialog2.ShowDialog() <> DialogResult.OK Then Exit Sub
            ItemName = IO.Path.GetFileName(OpenFileDialog2.FileName)
        ElseIf Answer = GetText(515, 0, False) Then
            ItemName = ShowAsk(GetText(305, 0, False), GetText(334, 0, False), "http://")
            If ItemName = "Cancel" Or ItemName = Nothing Then Exit Sub
            ' An address must begin with "http" and be a well-formed absolute URI. Otherwise a
            ' message is shown and nothing is added.
            If Not ItemName.StartsWith("http") OrElse Not Uri.IsWellFormedUriString(ItemName, UriKind.Absolute) Then ShowRequest(GetText(116, 0, False), "&OK") : Exit Sub
            IsPage = True
        Else
            Exit Sub
        End If
        If NewFolder Then
            ' The folder is named after the item without its extension or trailing "/", with
            ' forbidden characters replaced, so "Lesson.jpg" proposes "Lesson". NewName returns
            ' "Cancel" to stop here.
            Dim TheName As String = NewName(saverep & language & "\" & teacher, ReplaceForbidden(IO.Path.GetFileNameWithoutExtension(ItemName.TrimEnd("/"c))).Trim, True)
            If TheName = "Cancel" Then Exit Sub
            ' The old rows are cleared only once the new name is accepted, so cancelling keeps the
            ' current exercise.
            ClearAll()
            ExName = TheName
            FilesHome = saverep & language & "\" & teacher & "\" & ExName & "\"
            IO.Directory.CreateDirectory(FilesHome)
            ' The author line and the code must not be empty, or the file cannot be read back.
            HoldAuthor = teacher
            HoldCode = ExName & "|" & CreateDistributionCode(ExName, False, Nothing)
            ' A new exercise starts with no items and Dtype 1, 2 previews and 1 attempt, and the
            ' counters show these values.
            Total = 0 : R2L = 0 : Dtype = 1 : Previews = 2 : Attempts = 1 : UseLanguage = False
            Dcounter.Text = Previews : Tcounter.Text = Attempts
            Text = Label_Branelio.Text & " - " & ExName
        End If
        If IsPage Then
            Dim Used As String = ""
            Dim Digit As Integer
            ' Collects the digit of every existing page and takes the lowest one not in use. With
            ' pages "P-0…" and "P-1…", Used is "01" and the new page becomes "P-2" followed by its
            ' address.
            For X = 0 To Total - 1
                If Pdetails(X, 1) = "web" Then Used &= Pdetails(X, 0)(2)
            Next
            Do While Used.Contains(CStr(Digit))
                Digit += 1
            Loop
            ItemName = "P-" & Digit & ItemName
        ElseIf Not IO.File.Exists(FilesHome & ItemName) Then
            IO.File.Copy(OpenFileDialog2.FileName, FilesHome & ItemName)
        End If
        ' A new item has 30 seconds for each phase, as the designer's fields show.
        Total += 1
        Pdetails(Total - 1, 0) = ItemName
        If IsPage Then Pdetails(Total - 1, 1) = "web"
        For X = 3 To 5
            Pdetails(Total - 1, X) = 30
        Next
        Show_Group(Total)
        Change_Field_Text(Total, "nom", ItemName)
        Change_Field_Text(Total, "obs", "00:30")
        Change_Field_Text(Total, "rec", "00:30")
        Change_Field_Text(Total, "wri", "00:30")
        Position_Tools(Total)
        Buttons2.Visible = True
        Timer_Animation.Stop()
        Button_Animation.Hide()
        Speech.Hide()
        ' The exercise is saved with the new row before Nombre points to it and it is displayed.
        SaveFile(0)
        Nombre = Total
        DisplayPicture()
    End Sub

    ''' <summary>
    ''' Gives the address of a web page's name ("P-" or "$-" and a digit before it). Any other
    ''' name, Nothing too, comes back as it is.
    ''' </summary>
    Public Function RemovePrefix(ByVal Text As String) As String
        ' With "P-3" and an address, the first three characters are dropped and the address comes
        ' back.
        If Text <> Nothing AndAlso Text.Length > 2 AndAlso (Text.StartsWith("P-") Or Text.StartsWith("$-")) Then Return Text.Substring(3)
        Return Text
    End Function

    ''' <summary>
    ''' Shows the picture of item Nombre at its stored size (field 1 "W,H", unscaled), or at its
    ''' own size made to fit the 455 x 600 frame of Bigger_Click. The file is read through memory
    ''' so that it is not held open, into a Bitmap, which Mono paints for a JPEG too.
    ''' </summary>
    Public Sub ShowPicture()
        PictureBox1.Image = New Bitmap(Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(FilesHome & Pdetails(Nombre - 1, 0)))))
        ' A stored "300,200" gives 300 * ScaleW by 200 * ScaleH. Any value that does not split
        ' into two parts, "web" or empty included, uses the image's own size.
        Dim Size() As String = Split(Pdetails(Nombre - 1, 1), ",")
        If Size.Length = 2 Then
            PictureBox1.Width = Size(0) * ScaleW
            PictureBox1.Height = Size(1) * ScaleH
        Else
            ' The ratio is never above 1, so small images are not enlarged. A 910 x 600 image at
            ' scale 1 gives min(455/910, 600/600) = 0.5, so it shows at 455 x 300.
            Dim Ratio As Double = Math.Min(1, Math.Min(ScaleUp(455, False) / PictureBox1.Image.Width, ScaleUp(600, True) / PictureBox1.Image.Height))
            PictureBox1.Width = PictureBox1.Image.Width * Ratio
            PictureBox1.Height = PictureBox1.Image.Height * Ratio
        End If
        ' The shadow takes the picture's final size, so it matches whichever branch set it.
        Shadow.Size = PictureBox1.Size
        Shadow.Show()
        PictureBox1.Show()
    End Sub

    ''' <summary>
    ''' Shows the page in WebTool: for the teacher in the picture frame, above Button_DisplayPage
    ''' (full screen); for a run full screen, with this form made the strip of the student's
    ''' controls on top of it.
    ''' </summary>
    Public Sub ShowWebPage(ByVal Address As String, ByVal IsTeacher As Boolean)
        ' The browser form is shown before its address is set, and then placed according to who is
        ' viewing.
        WebTool.Show()
        WebTool.WebBrowser1.Url = New Uri(Address)
        If IsTeacher Then
            ' The client point (12, 6) is converted to screen coordinates, so the page covers the
            ' picture area of this form.
            WebTool.Bounds = New Rectangle(PointToScreen(New Point(ScaleUp(12, False), ScaleUp(6, True))), New Size(ScaleUp(473, False), ScaleUp(465, True)))
        Else
            WebTool.WindowState = FormWindowState.Maximized
            PictureBox1.Hide()
            Shadow.Hide()
            Panel_OnWebPage.Location = New Point(0, 0)
            Width = ScaleUp(500, False)
            Height = ScaleUp(185, True)
            ' During a run, this form shrinks to a 500 x 185 strip and stays topmost, so the
            ' student's controls remain above the maximized page.
            TopMost = True
            Button_Volume3.Show()
        End If
    End Sub

    Private Sub Button_DisplayPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DisplayPage.Click
        WebTool.WindowState = FormWindowState.Maximized
        WebTool.BringToFront()
    End Sub

    Private Sub Button_Teacher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Teacher.Click
        SaveFile(4)
    End Sub

    Private Sub Button_Reception_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reception.Click
        SaveFile(5)
    End Sub

    ''' <summary>
    ''' The exercise details, as Audio_Video's: whether a preview shows the tasks (Dtype 1) or the
    ''' observation only (Dtype 2), and the language of the texts.
    ''' </summary>
    Private Sub Details_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Details_Button.Click
        ' A cancel or any other answer leaves Dtype unchanged, but the details are still saved
        ' below.
        Dim Answer As String = ShowRequest(GetText(359, 0, False), GetText(190, 0, False), GetText(180, 0, False), GetText(334, 0, False))
        If Answer = GetText(190, 0, False) Then Dtype = 1
        If Answer = GetText(180, 0, False) Then Dtype = 2
        ' The language question is asked only when the exercise's language is on the list and
        ' differs from the default. UseLanguage becomes True when the exercise's language is
        ' picked.
        If LanguageIsOnList() And language <> DefaultLanguage Then
            UseLanguage = ShowRequest(GetText(168, 0, False), DefaultLanguage, language) = language
        End If
        SaveFile(0)
    End Sub

    ''' <summary>
    ''' The form that opened this one has closed by now, so the switch is over: a later close of
    ''' this form also closes Start (Images_FormClosing). Timer_LoadExercise ends a switch the same
    ''' way.
    ''' </summary>
    Private Sub Timer_HideDoor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_HideDoor.Tick
        ' The timer is stopped first, so this runs once for each switch.
        Timer_HideDoor.Stop()
        FrontDoor.Hide()
        Transitioning = False
    End Sub

    ''' <summary>
    ''' A new exercise (from the console or Audio_Video) starts with no name and asks for its
    ''' first item.
    ''' </summary>
    Private Sub Timer_LoadExercise_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_LoadExercise.Tick
        ' The timer is stopped first, so the new-item questions are asked only once.
        Timer_LoadExercise.Stop()
        Transitioning = False
        If NewExercise Then
            NewExercise = False
            ' ExName is cleared before NewImageOrFolder, so the exercise has no name until a new
            ' folder is created for its first item.
            ExName = Nothing
            NewImageOrFolder()
        End If
    End Sub

    ''' <summary>
    ''' InstructionsList entries read "ControlName;TextNo[,item]"; the tip is item 1 of the text,
    ''' shown beside the control, to its left on the right half of the form.
    ''' </summary>
    Private Sub Shared_MouseEnter2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Help.MouseEnter, Button_Volume.MouseEnter, Button_Documents.MouseEnter, Button_New.MouseEnter, Button_Quit.MouseEnter, Button_Open.MouseEnter, Button_Reception.MouseEnter, Button_Teacher.MouseEnter, Details_Button.MouseEnter, _
        Group1.MouseEnter, Group2.MouseEnter, Group3.MouseEnter, Group4.MouseEnter, Group5.MouseEnter, Group6.MouseEnter, Group7.MouseEnter, Group8.MouseEnter, Group9.MouseEnter, Group10.MouseEnter, _
        Button_Record.MouseEnter, Button_Pause.MouseEnter, Button_Next.MouseEnter, Label_AttemptsNo.MouseEnter, Tcounter.MouseEnter, Label_PreviewsNo.MouseEnter, Dcounter.MouseEnter
        ' FindString finds the first entry that begins with the control's name and ";". Splitting
        ' on both ";" and "," leaves the text number at index 1, so "Button_New;42,1" gives 42.
        Dim Entry() As String = InstructionsList.Items(InstructionsList.FindString(sender.Name & ";")).ToString.Split(";"c, ","c)
        ' The control's location is taken through its own parent to the screen and back, so
        ' controls inside the group panels are placed correctly on this form.
        Dim Where As Point = PointToClient(sender.Parent.PointToScreen(sender.Location))
        ' A control past the middle of the form gets its tip to the left. Otherwise the tip starts
        ' at the control's right edge, and in both cases it sits just below the control.
        ToLeft = Where.X > Width / 2
        If Not ToLeft Then Where.X += sender.Width
        ShowInstructions3(GetText(CInt(Entry(1)), 1, False), Where.Y + sender.Height, Where.X)
    End Sub

    Private Sub Shared_MouseLeave2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Help.MouseLeave, Button_Volume.MouseLeave, Button_Documents.MouseLeave, Button_New.MouseLeave, Button_Quit.MouseLeave, Button_Open.MouseLeave, Button_Reception.MouseLeave, Button_Teacher.MouseLeave, Details_Button.MouseLeave, _
        Group1.MouseLeave, Group2.MouseLeave, Group3.MouseLeave, Group4.MouseLeave, Group5.MouseLeave, Group6.MouseLeave, Group7.MouseLeave, Group8.MouseLeave, Group9.MouseLeave, Group10.MouseLeave, _
        Button_Record.MouseLeave, Button_Pause.MouseLeave, Button_Next.MouseLeave, Label_AttemptsNo.MouseLeave, Tcounter.MouseLeave, Label_PreviewsNo.MouseLeave, Dcounter.MouseLeave, Button_Start1.MouseLeave, Button_Start2.MouseLeave
        ' Every control in the hover list hides the tip on leaving, and so do Button_Start1 and
        ' Button_Start2, which have no enter handler here.
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub

End Class
