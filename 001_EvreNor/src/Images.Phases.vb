' Runs an image exercise, one item after another, in three phases per item: observation, recording
' and writing. Each item's settings come from the Pdetails table: column 0 holds the picture or
' web page, column 1 marks a web page, columns 3 to 5 hold each phase's time, and columns 6 to 8
' hold each phase's text. Timer_Counter_Tick drives the run; its state lives in the form fields
' Nombre, PhaseNumber, PhaseOver and CountDown, which the other handlers also set. A phase with a
' prompt file hands control to Timer_RunSoundPlayer, which gives it back to Timer_Counter when the
' prompt ends. In a preview, DisplayTime and Timer_Restart take the counter's place. Transition,
' ResetToStart and the display helpers move between the run, the editor and the other forms.
Imports System.IO

Partial Public Class Images
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the hint shown when the pointer rests on a start button. A name holding "1" means
    ''' Button_Start1, so it gets text 51 with the Previews count in place of "$"; Button_Start2
    ''' gets text 50 with the Attempts count.
    ''' </summary>
    Private Sub Button_Start_MouseEnter1(sender As Object, e As System.EventArgs) Handles Button_Start2.MouseEnter, Button_Start1.MouseEnter

        Dim theLang As String
        Dim theText As String
        Dim HorizontalPosition As Integer

        ' The language decides which singular word replaces the plural below, and when UseLanguage
        ' is off the default language is used.
        If UseLanguage Then theLang = language Else theLang = DefaultLanguage
        If InStr(sender.name, "1") > 0 Then
            theText = GetText(51, 0, False)
            theText = theText.Replace("$", CStr(Previews))
        Else
            theText = GetText(50, 0, False)
            theText = theText.Replace("$", CStr(Attempts))
        End If

        ' The singular wording is used when the counter the text holds is 1.
        If (InStr(sender.name, "1") > 0 And Previews = 1) Or (InStr(sender.name, "1") = 0 And Attempts = 1) Then
            If InStr(theLang, "ENGLISH") > 0 Then
                theText = theText.Replace("1 times", "once")
            Else
                If theLang = "ITALIANO" Then
                    theText = theText.Replace("volte", "volta")
                Else
                    If theLang = "ESPAÑOL" Then
                        theText = theText.Replace("veces", "vez")
                    End If
                End If
            End If
        End If
        If Attempts = 2 Or Previews = 2 And InStr(theLang, "ENGLISH") > 0 Then
            theText = theText.Replace("2 times", "twice")
        End If

        ' Button_Start1's hint is set 5 scaled units down and Button_Start2's 35; both sit 100
        ' units right of the button's left edge, and the vertical figure is passed as
        ' ShowInstructions3's top.
        If sender.name = "Button_Start1" Then HorizontalPosition = ScaleUp(5, True) Else HorizontalPosition = ScaleUp(35, True)
        ' ToLeft is cleared so ShowInstructions3 puts the box to the right of the given left edge.
        ToLeft = False
        ShowInstructions3(theText, HorizontalPosition, sender.Left + ScaleUp(100, False))

    End Sub
    ''' <summary>
    ''' Places the wrapped hint box and its shadow, keeping the box clear of the form's bottom and,
    ''' when ToLeft is set, to the left of LeftPos.
    ''' </summary>
    Private Sub ShowInstructions3(ByVal txt As String, ByVal TopPos As Integer, ByVal LeftPos As Integer)

        SetWrappedText(Instructions, txt)
        Instructions.Top = TopPos
        If Not ToLeft Then
            Instructions.Left = LeftPos
        Else
            ' Going left, the box starts 10 units left of LeftPos and moves one pixel at a time
            ' until its right edge sits before LeftPos minus 10.
            Instructions.Left = LeftPos - ScaleUp(10, False)
            If Instructions.Left + Instructions.Width > LeftPos Then
                Do While Instructions.Left + Instructions.Width >= LeftPos - ScaleUp(10, False)
                    Instructions.Left = Instructions.Left - 1
                Loop
            End If
        End If

        ' Moves the box up one pixel at a time until its bottom is above the form height less 35
        ' scaled units, so a long hint is not cut off.
        If Instructions.Top + Instructions.Height > Me.Height - ScaleUp(35, True) Then
            Do While Instructions.Top + Instructions.Height >= Me.Height - ScaleUp(35, True)
                Instructions.Top = Instructions.Top - 1
            Loop
        End If

        ' The shadow is brought forward first so the text box ends up above it.
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()

        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        ' The shadow matches the box's size and is offset 3 units right and 4 down.
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)

        Instructions.Show()
        Instructions_Shadow.Show()

    End Sub
    ''' <summary>
    ''' Sets every caption of the form from the text table, so it must run again after the language
    ''' changes.
    ''' </summary>
    Private Sub SetButtons()

        Label_Image.Text = GetText(209, 0, False)
        Label_Observation.Text = GetText(188, 0, False)
        Label_Recording.Text = GetText(119, 0, False)
        Label_Writing.Text = GetText(106, 0, False)
        Dim SameLevel As String = GetText(176, 0, False)
        ' The window title takes the first ten characters of text 176, so that text needs at least
        ' ten characters or Substring throws.
        SameLevel = SameLevel.Substring(0, 10) & " - " & GetText(375, 0, False) & "/" & GetText(517, 0, False)

        Me.Text = SameLevel

        UserControls_Instructions.Text = GetText(112, 0, False)

        Label_System.Text = GetText(244, 0, False)
        Button_DisplayPage.Text = GetText(1, 0, False)
        Button_Help.Text = GetText(10, 0, False)
        Button_Volume.Text = GetText(286, 0, False)
        Button_Volume2.Text = GetText(286, 0, False)
        Button_Open.Text = GetText(194, 0, False)
        Button_New.Text = GetText(186, 0, False)
        Button_Documents.Text = GetText(236, 0, False)
        Button_Quit.Text = GetText(213, 0, False)
        Button_Record.Text = GetText(119, 0, False)
        Button_Pause.Text = GetText(200, 0, False)
        Button_Teacher.Text = GetText(231, 0, False)
        Button_Reception.Text = GetText(228, 0, False)
        TimeLeft_Seconds.Text = "(" & GetText(237, 0, False) & ")"
        Pad.Button_ClosePad.Text = GetText(58, 0, False)
        Details_Button.Text = GetText(103, 0, False)

        Label_PreviewsNo.Text = GetText(346, 0, False)
        Label_AttemptsNo.Text = GetText(347, 0, False)
        ' Centres Details_Button in the space left of Button_FrameLeft; for example, a frame at
        ' 200 and a button 80 wide give a left of 60.
        Details_Button.Left = (Button_FrameLeft.Left - Details_Button.Width) / 2

        Button_Bigger.Text = GetText(373, 0, False)
        Button_Smaller.Text = GetText(374, 0, False)
        Limits_Caption.Text = GetText(376, 0, False)
        Recording_Instructions.Text = GetText(323, 0, False)

    End Sub
    ''' <summary>
    ''' Each tick either opens the next phase, when PhaseOver is set, or counts CountDown down,
    ''' closing the phase once it reaches 0.
    ''' </summary>
    Private Sub Timer_Counter_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_Counter.Tick

        If PhaseOver Then
            PhaseOver = False
            If WebTool.Visible Then Width = ScaleUp(500, False)
            TimeDisplay_Shadow.Hide()
            TimeDisplay.Hide()
            ' PhaseNumber runs 1 to 3; reaching 4 moves to phase 1 of the next item.
            ' Button_Start_Click leaves it at 3 with Nombre 0, so the first tick opens phase 1 of
            ' item 1.
            PhaseNumber += 1
            If PhaseNumber = 4 Then
                PhaseNumber = 1
                Nombre += 1
                ' An empty column 0 after the last item ends the run and returns to the editor.
                If Pdetails(Nombre - 1, 0) = Nothing Then
                    ResetToStart()
                    Exit Sub
                Else
                    If WebTool.Visible Then
                        WebTool.AllowClose = True
                        WebTool.Close()
                    End If
                End If
            End If
            If Nombre > 0 Then
                Dim RecFile As String
                If PhaseNumber = 1 Then 'phase 1   presentation

                    RecFile = Pdetails(Nombre - 1, 0)
                    ' The phase's prompt file is named from the item's image name plus the phase
                    ' number and ".mp3".
                    RecFile = RecNameFromImageName(RecFile) & PhaseNumber & ".mp3"

                    Dim HoldPicture = Pdetails(Nombre - 1, 0).Trim
                    ' A web item stops this timer while ShowWebPage takes over; any other item
                    ' brings back the full form size and shows the picture.
                    If Pdetails(Nombre - 1, 1) = "web" Then
                        IsExercise = True
                        Timer_Counter.Enabled = False
                        HoldPicture = RemovePrefix(HoldPicture)
                        ShowWebPage(HoldPicture, False)
                    Else
                        If Me.Width < TheWidth Then ResetImagesForm()
                        ShowPicture()
                    End If

                    OpenDoors(GetText(209, 0, False).ToUpper & " " & Nombre & " - " & GetText(188, 0, False))
                    ShowMyText()

                    Me.Cursor = Cursors.Default

                    ' "xxxx" marks an untimed phase, where the counter stops and the student moves
                    ' on with Next.
                    If Pdetails(Nombre - 1, 3) = "xxxx" Then
                        Button_Record.Hide()
                        Button_Pause.Hide()
                        Button_Next.Show()
                        UserControls.Show()
                        CountDown = 0
                        Timer_Counter.Enabled = False
                        ' A prompt plays in SoundPlayer2 on the form; over a web page it is handed
                        ' to WebTool as an unlimited file.
                        If File.Exists(FilesHome & RecFile) Then
                            If Not WebTool.Visible Then
                                StartSoundPlayer(FilesHome & RecFile)
                            Else
                                WebTool.FileToPlay = FilesHome & RecFile
                                WebTool.IsLimited = False
                                Timer_Counter.Enabled = False
                            End If
                        Else
                            ' A preview only reports the phase's time, and DisplayTime restarts
                            ' the run through Timer_Restart.
                            If Not Exercise Then
                                DisplayTime(0, False)
                            Else
                                TimeDisplay.Text = GetText(77, 0, False)
                                TimeDisplay_Shadow.Width = TimeDisplay.Width
                                TimeDisplay_Shadow.Height = TimeDisplay.Height
                                TimeDisplay.Show()
                                TimeDisplay_Shadow.Show()
                                Button_Next.Enabled = True
                                Button_Next.Image = My.Resources.start1
                            End If
                        End If
                        Exit Sub

                    Else
                        If Exercise Then
                            ' The column's text converts to a number, and 2 is added. With 30 in
                            ' column 3, CountDown becomes 32, and this same tick, which does not
                            ' exit, shows 31.
                            CountDown = Pdetails(Nombre - 1, 3) + 2
                        Else
                            CountDown = 0
                        End If
                        If File.Exists(FilesHome & RecFile) Then
                            If Not WebTool.Visible Then
                                ' With a prompt, this tick exits before the decrement below, so
                                ' one is taken here to keep the count the same as the path without
                                ' a prompt.
                                CountDown -= 1
                                StartSoundPlayer2(FilesHome & RecFile)
                            Else
                                WebTool.FileToPlay = FilesHome & RecFile
                                WebTool.IsLimited = True
                            End If
                            Timer_Counter.Enabled = False
                            Exit Sub
                        Else
                            If Not Exercise Then
                                Timer_Counter.Enabled = False
                                DisplayTime(Pdetails(Nombre - 1, 3), False)
                                Exit Sub
                            Else
                                ' The caption names what comes next: recording if column 4 is set,
                                ' otherwise writing.
                                If Pdetails(Nombre - 1, 4) <> Nothing Then
                                    DisplayTimeLeft(GetText(119, 0, False) & " " & GetText(98, 0, False))
                                Else
                                    DisplayTimeLeft(GetText(106, 0, False) & " " & GetText(98, 0, False))
                                End If
                                TimeLeft.Show()
                                Update()
                            End If
                        End If
                    End If

                ElseIf PhaseNumber = 2 Then
                    RecFile = Pdetails(Nombre - 1, 0)
                    RecFile = RecNameFromImageName(RecFile) & PhaseNumber & ".mp3"

                    ' An untimed recording phase shows Record and Pause and waits for the student,
                    ' so the counter stops.
                    If Pdetails(Nombre - 1, 4) = "xxxx" Then
                        OpenDoors(GetText(209, 0, False).ToUpper & " " & Nombre & " - " & GetText(119, 0, False))
                        ShowMyText()
                        Button_Record.Show()
                        Button_Pause.Show()
                        Button_Next.Show()
                        UserControls.Show()

                        ' In an exercise, over a web page, the strip widens to 790 units for the
                        ' record light; in a preview, it is set to 185 units high and shows the
                        ' recording instructions instead.
                        If Exercise Then
                            If WebTool.Visible Then Width = ScaleUp(790, False)
                            LightOff.Show()
                        Else
                            If WebTool.Visible Then Height = ScaleUp(185, True)
                            UserControls_Instructions.Show()
                            UserControls_Shadow.Show()
                        End If

                        Timer_Counter.Enabled = False
                        CountDown = 0
                        If File.Exists(FilesHome & RecFile) Then
                            StartSoundPlayer(FilesHome & RecFile)
                        Else
                            Me.Cursor = Cursors.Default
                            If Not Exercise Then
                                DisplayTime(0, False)
                            Else
                                ' With no prompt, recording is enabled at once and text 75 tells
                                ' the student to start.
                                Button_Record.Enabled = True
                                Button_Record.Image = My.Resources.MIC_on
                                TimeDisplay.Text = GetText(75, 0, False)
                                TimeDisplay_Shadow.Width = TimeDisplay.Width
                                TimeDisplay_Shadow.Height = TimeDisplay.Height
                                TimeDisplay.Show()
                                TimeDisplay_Shadow.Show()
                            End If
                        End If
                        Exit Sub

                    Else
                        ' An empty column skips the phase: with CountDown at 0, this same tick
                        ' falls through to the closing branch below.
                        If Pdetails(Nombre - 1, 4) = Nothing Then
                            CountDown = 0
                            Timer_Counter.Enabled = True
                        Else

                            OpenDoors(GetText(209, 0, False).ToUpper & " " & Nombre & " - " & GetText(119, 0, False))
                            ShowMyText()

                            If Exercise Then
                                If WebTool.Visible Then Width = ScaleUp(790, False)
                                LightOff.Show()
                                Update()
                                Sleep(500)
                                ' The recording's CountDown is column 4 plus 2, less one more when
                                ' a prompt plays, as in phase 1.
                                CountDown = Pdetails(Nombre - 1, 4) + 2
                            Else
                                CountDown = 0
                            End If
                            If File.Exists(FilesHome & RecFile) Then
                                CountDown -= 1
                                StartSoundPlayer2(FilesHome & RecFile)
                                Timer_Counter.Enabled = False
                                Exit Sub
                            Else
                                If Not Exercise Then
                                    Timer_Counter.Enabled = False
                                    DisplayTime(Pdetails(Nombre - 1, 4), False)
                                    Exit Sub
                                Else
                                    ' The caption names writing next if column 5 is set, otherwise
                                    ' text 149.
                                    If Pdetails(Nombre - 1, 5) <> Nothing Then
                                        DisplayTimeLeft(GetText(106, 0, False) & " " & GetText(98, 0, False))
                                    Else
                                        DisplayTimeLeft(GetText(149, 0, False) & " " & GetText(98, 0, False))
                                    End If
                                    TimeLeft.Show()
                                    Update()
                                End If
                            End If

                        End If
                    End If
                ElseIf PhaseNumber = 3 Then
                    RecFile = Pdetails(Nombre - 1, 0)
                    RecFile = RecNameFromImageName(RecFile) & PhaseNumber & ".mp3"

                    If Pdetails(Nombre - 1, 5) = "xxxx" Then
                        OpenDoors(GetText(209, 0, False).ToUpper & " " & Nombre & " - " & GetText(106, 0, False))
                        ShowMyText()
                        Button_Record.Hide()
                        Button_Pause.Hide()
                        Button_Next.Show()
                        UserControls.Show()
                        Timer_Counter.Enabled = False
                        CountDown = 0
                        If File.Exists(FilesHome & RecFile) Then
                            StartSoundPlayer(FilesHome & RecFile)
                        Else
                            If Not Exercise Then
                                DisplayTime(0, False)
                            Else

                                ' An untimed writing phase opens the Pad with its close button and
                                ' 466 units of height, and it is kept on top over a web page.
                                Pad.Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
                                Pad.Owner = Me
                                If Not WebTool.Visible Then
                                    Pad.Top = ScaleUp(250, True)
                                Else
                                    Pad.TopMost = True
                                End If
                                Pad.Height = ScaleUp(466, True)
                                Pad.Opacity = 1
                                Pad.Show()
                                Pad.Focus()

                            End If
                        End If
                        Exit Sub

                    Else
                        ' As in phase 2, an empty column ends the writing phase in this tick.
                        If Pdetails(Nombre - 1, 5) = Nothing Then
                            CountDown = 0
                            Timer_Counter.Enabled = True
                        Else
                            OpenDoors(GetText(209, 0, False).ToUpper & " " & Nombre & " - " & GetText(106, 0, False))
                            ShowMyText()


                            If Exercise Then
                                CountDown = Pdetails(Nombre - 1, 5) + 2
                            Else
                                CountDown = 0
                            End If

                            If File.Exists(FilesHome & RecFile) Then
                                CountDown -= 1
                                StartSoundPlayer2(FilesHome & RecFile)
                                Timer_Counter.Enabled = False
                                Exit Sub
                            Else
                                Me.Cursor = Cursors.Default
                                If Not Exercise Then
                                    Timer_Counter.Enabled = False
                                    DisplayTime(Pdetails(Nombre - 1, 5), False)
                                    Exit Sub
                                Else

                                    DisplayTimeLeft(GetText(149, 0, False) & " " & GetText(98, 0, False))
                                    TimeLeft.Show()
                                    Update()

                                    ' A timed writing phase hides the Pad's close button and skips
                                    ' the confirmation, so the Pad.Close at the end of the phase
                                    ' shuts it.
                                    Pad.Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
                                    Pad.Owner = Me
                                    Pad.Top = ScaleUp(250, True)
                                    Pad.Height = ScaleUp(390, True)
                                    Pad.NoConfirmation = True
                                    Pad.Button_ClosePad.Hide()
                                    Pad.Opacity = 1
                                    Pad.Show()
                                End If
                            End If
                        End If

                    End If
                End If
            End If

        End If

        ' CounterDisplay is only refreshed in an exercise; a preview reaches this point with
        ' CountDown at 0.
        If CountDown > 0 Then

            CountDown -= 1
            If Exercise Then
                CounterDisplay.Text = SecondsToMinSec(CountDown)
                CounterDisplay.Update()
            End If

            ' On the first counted tick of the recording phase, the off light is swapped for the
            ' on light and the record label, and the recording starts.
            If PhaseNumber = 2 Then
                If LightOff.Visible Then
                    LightOff.Hide()
                    LightOn.Show()
                    Label_Record.Text = GetText(117, 0, False)
                    Label_Record_Shadow.Width = Label_Record.Width
                    Label_Record_Shadow.Height = Label_Record.Height
                    Label_Record.Show()
                    Label_Record_Shadow.Show()
                    StartRecord()
                End If
            End If

        Else
            ' The phase ends: the doors close, any recording stops, the controls are disabled, and
            ' the Pad closes. The next tick opens the following phase.
            ResetTextDisplay()
            PhaseOver = True
            CloseDoors()
            LightOff.Hide()
            If LightOn.Visible Then
                ' EndRecord runs only when the on light shows, which means the first counted tick
                ' of the recording phase started a recording.
                EndRecord()
                LightOn.Hide()
                Label_Record.Hide()
                Label_Record_Shadow.Hide()
            End If
            If UserControls_Instructions.Visible Then
                UserControls_Shadow.Hide()
                UserControls_Instructions.Hide()
            End If
            UserControls.Hide()
            Button_Next.Enabled = False : Button_Next.Image = My.Resources.start2
            Button_Record.Enabled = False
            Button_Pause.Enabled = False
            If TimeLeft.Visible Then TimeLeft.Hide()
            Pad.Close()

            ' For Dtype 2, a preview goes from phase 1 straight to the next item, since the next
            ' tick turns 3 into 4.
            If Dtype = 2 And Not Exercise And PhaseNumber = 1 Then PhaseNumber = 3

        End If

    End Sub
    ''' <summary>
    ''' Covers the whole form with FrontDoor and repaints it, hiding the form while the next window
    ''' is set up.
    ''' </summary>
    Private Sub ShowFrontDoor()

        FrontDoor.FlatAppearance.BorderSize = 1
        FrontDoor.BringToFront()
        FrontDoor.Width = Me.Width
        FrontDoor.Height = Me.Height
        FrontDoor.Show()
        FrontDoor.Update()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Leaves this form for Audio_Video, Teacher_Console or Start, carrying over the window
    ''' position and maximized state.
    ''' </summary>
    Private Sub Transition(ByVal DestinationCode As Byte)

        'destination = 1 : Audio_Video
        'destination = 2 : Teacher_Console
        'destination = 3 : Start

        Transitioning = True

        TheLeft = Me.Left
        TheTop = Me.Top

        ' LastWindowState keeps 1 for maximized and 0 otherwise, so the next form can take the
        ' same state.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Maximized Then
            LastWindowState = 1
        Else
            LastWindowState = 0
        End If

        ShowFrontDoor()
        UseLanguage = False

        If DestinationCode = 3 Then

            Dim startPosition As New Point(TheLeft, TheTop)
            Start.Location = startPosition

            Start.ShowInTaskbar = True
            Start.Opacity = 1
            ' Start's animation runs only when SubjectTotal is under 7.
            If SubjectTotal < 7 Then Start.Timer_Animation.Start()
            Start.Show()

            If LastWindowState = 1 Then
                Start.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Else
                Start.WindowState = System.Windows.Forms.FormWindowState.Normal
            End If

            ' The new form is shown and painted before this one closes. Setting TopMost on and
            ' then off brings it to the front without leaving it always on top.
            Start.Update()
            Me.Close()
            Start.TopMost = True
            Start.TopMost = False

        ElseIf DestinationCode = 1 Then 'audio/video

            Audio_Video.SetToAudioOrVideo()
            ' An existing exercise is loaded into Audio_Video from HoldEx; a new one starts with
            ' ExName cleared.
            If Not NewExercise Then
                Audio_Video.LoadFile(HoldEx)
            Else
                ExName = ""
            End If
            Audio_Video.Show()
            Audio_Video.Update()
            Me.Close()
            Audio_Video.TopMost = True
            Audio_Video.TopMost = False

        ElseIf DestinationCode = 2 Then

            Me.Cursor = Cursors.WaitCursor
            Teacher_Console.Panel_Overlay2.Show()
            Teacher_Console.Show()
            Teacher_Console.Update()
            Me.Close()
            Teacher_Console.TopMost = True
            Teacher_Console.TopMost = False

        End If

    End Sub

    ''' <summary>
    ''' Start1 runs a preview of the exercise, Start2 the exercise as the student has it. The
    ''' editor is hidden, and the next tick of Timer_Counter opens phase 1 of item 1.
    ''' </summary>
    Private Sub Button_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Start1.Click, Button_Start2.Click
        Exercise = sender Is Button_Start2
        Instructions_Shadow.Hide()
        Instructions.Hide()
        ' The editor's controls and every item group are hidden, leaving only the run's strip.
        For Each Item As Control In New Control() {Buttons1, Buttons2, Group_Tools, Panel_RoundShape, Label_Image, Label_Observation, Label_Recording, Label_Writing, Line_Top, Line_TopLeft, Line_TopRight, Line_ToolLeft, Line_ToolRight}
            Item.Hide()
        Next
        For X = 1 To Total
            Hide_Group(X)
        Next
        Panel_OnWebPage.Show()
        ' PhaseOver with PhaseNumber 3 makes the first tick go through the wrap-around path, which
        ' sets Nombre to 1.
        Nombre = 0
        PhaseNumber = 3
        PhaseOver = True
        Cursor = Cursors.WaitCursor
        Timer_Counter.Enabled = True
    End Sub

    ''' <summary>
    ''' Ends a run (Escape, or the end of the list): the timers, a recording and the players stop,
    ''' the run's windows close, and the editor is shown again.
    ''' </summary>
    Public Sub ResetToStart()
        ' A recording is ended if the on light shows or the record button still has the colour
        ' 255,191,255, which is reset to dark grey below.
        If LightOn.Visible Or Button_Record.BackColor = Color.FromArgb(255, 191, 255) Then EndRecord()
        For Each Clock As Timer In New Timer() {Timer_Counter, Timer_RedLight, Timer_Loading, Timer_Restart, Timer_RunSoundPlayer}
            Clock.Stop()
        Next
        ' Clearing the URLs stops all three players.
        SoundPlayer.URL = Nothing
        SoundPlayer2.URL = Nothing
        Images2.SoundPlayer.URL = Nothing
        If WebTool.Visible Then
            WebTool.AllowClose = True
            WebTool.Close()
        End If
        If Pad.Visible Then
            Pad.NoConfirmation = True
            Pad.Close()
        End If
        If Width < TheWidth Then ResetImagesForm()
        ResetTextDisplay()
        CloseDoors()
        For Each Item As Control In Panel_OnWebPage.Controls
            Item.Hide()
        Next
        For Each Item As Control In New Control() {PictureBox1, Shadow, Panel_OnWebPage, Panel_Player, Button_PlayerShadow, Label_ShowMessage, Label_ShowMessage_Shadow}
            Item.Hide()
        Next
        For Each Item As Control In New Control() {Buttons1, Group_Tools, Panel_RoundShape, Label_Image, Label_Observation, Label_Recording, Label_Writing, Line_Top, Line_TopLeft, Line_TopRight, Line_ToolLeft, Line_ToolRight}
            Item.Show()
        Next
        For X = 1 To Total
            Show_Group(X)
        Next
        ' Buttons2 is shown only when there are items.
        Buttons2.Visible = Total > 0
        Button_Record.BackColor = Color.DarkGray
        Button_Record.Text = GetText(119, 0, False)
        Button_Record.Image = My.Resources.MIC_on
        Button_Pause.Text = GetText(200, 0, False)
        ' PhaseNumber 0, CountDown 0 and PhaseOver leave no run in progress, so a new start begins
        ' cleanly from Button_Start_Click.
        PhaseNumber = 0
        CountDown = 0
        PhaseOver = True
        Exercise = False
        Application.UseWaitCursor = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' In a preview, tells what time the phase has in the exercise (Seconds 0: no limit); then
    ''' Timer_Restart lets the run go on.
    ''' </summary>
    Public Sub DisplayTime(ByVal Seconds As Integer, ByVal Limited As Boolean)
        ' Text 234 stands in when Seconds is 0; otherwise the time is given in minutes and
        ' seconds.
        Dim Time As String = GetText(234, 0, False)
        If Seconds > 0 Then Time = SecondsToMinSec(Seconds)
        ' Choose picks the phase's caption: for example, PhaseNumber 2 gives text 119. PhaseNumber
        ' must be 1 to 3.
        TimeDisplay.Text = GetText(Choose(PhaseNumber, 188, 119, 106), 0, False) & " - " & GetText(306, 0, False).Replace("$", Time)
        TimeDisplay_Shadow.Size = TimeDisplay.Size
        TimeDisplay.Show()
        TimeDisplay_Shadow.Show()
        Me.Cursor = Cursors.Default
        Timer_Restart.Start()
    End Sub

    ''' <summary>
    ''' Fires once, then hands back to Timer_Counter. CountDown is 0 in a preview, so its next tick
    ''' closes the phase.
    ''' </summary>
    Private Sub Timer_Restart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Restart.Tick
        Timer_Restart.Stop()
        TimeDisplay_Shadow.Hide()
        TimeDisplay.Hide()
        Timer_Counter.Enabled = True
    End Sub

    ''' <summary>
    ''' The countdown line: Text, CountDown as min:sec, then the unit, on a base that fits them.
    ''' </summary>
    Public Sub DisplayTimeLeft(ByVal Text As String)
        ' Each part is placed from the right edge of the one before, with gaps of 4 and 6 scaled
        ' units, and the base and shadow are sized to the last.
        TimeLeft_Phase.Text = Text
        CounterDisplay.Text = SecondsToMinSec(CountDown)
        CounterDisplay.Left = TimeLeft_Phase.Right + ScaleUp(4, False)
        TimeLeft_Seconds.Left = CounterDisplay.Right + ScaleUp(6, False)
        TimeLeft_Base.Width = TimeLeft_Seconds.Right + ScaleUp(6, False)
        TimeLeft_Shadow.Width = TimeLeft_Base.Width
        TimeLeft.Width = TimeLeft_Shadow.Right
    End Sub

    ''' <summary>
    ''' The doors open on the phase's caption and close at its end, as in Audio_Video, each only
    ''' from the other state.
    ''' </summary>
    Public Sub OpenDoors(ByVal Text As String)
        ' Each door narrows by 5 scaled units 23 times, 115 in all, while the right door moves
        ' right so that its outer edge stays put.
        If LeftDoor.Width = ClosedDoorSize Then
            PhaseDisplay.Text = Text
            For Each Item As Control In DoorsAndTextDisplay.Controls
                Item.Show()
            Next
            DoorsAndTextDisplay.Show()
            For doorCounter As Integer = 1 To 23
                LeftDoor.Width = LeftDoor.Width - ScaleUp(5, False)
                RightDoor.Width = RightDoor.Width - ScaleUp(5, False)
                RightDoor.Left = RightDoor.Left + ScaleUp(5, False)
                Me.Update()
                Sleep(10)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Reverses OpenDoors and then sets both widths to ClosedDoorSize, so the check in OpenDoors
    ''' matches exactly next time.
    ''' </summary>
    Public Sub CloseDoors()
        If LeftDoor.Width <> ClosedDoorSize Then
            For doorCounter As Integer = 1 To 23
                LeftDoor.Width = LeftDoor.Width + ScaleUp(5, False)
                RightDoor.Width = RightDoor.Width + ScaleUp(5, False)
                RightDoor.Left = RightDoor.Left - ScaleUp(5, False)
                Me.Update()
                Sleep(10)
            Next
            LeftDoor.Width = ClosedDoorSize
            RightDoor.Width = ClosedDoorSize
            DoorsAndTextDisplay.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Shows the phase's text (column 5 + PhaseNumber): a long one in the scrolling box, as
    ''' Audio_Video's FitText does; over a web page, in Images2 under this strip.
    ''' </summary>
    Public Sub ShowMyText()
        ' An empty text for the phase leaves the display as it is.
        Dim Txt As String = restoreCRLF(Pdetails(Nombre - 1, 5 + PhaseNumber))
        If Txt = Nothing Then Exit Sub
        If WebTool.Visible Then
            Images2.Label1.Text = Txt
            Images2.Panel_TextDisplay.Height = Images2.Label1.Height + ScaleUp(16, True)
            Images2.Height = Images2.Panel_TextDisplay.Height + ScaleUp(40, True)
            ' Over a web page, Images2 sits right under this form's bottom edge and is sized to
            ' its label.
            Images2.Location = New Point(Left, Bottom)
            Images2.Show()
            Exit Sub
        End If
        Label1.RightToLeft = If(R2L > 0, RightToLeft.Yes, RightToLeft.No)
        RichTextBox1.RightToLeft = Label1.RightToLeft
        Label1.Text = Txt
        ' Once the text is set, a label taller than 360 scaled units is swapped for the 360-unit
        ' RichTextBox, which has its mask and border; a shorter label keeps the base fitted to its
        ' height.
        If Label1.Height > ScaleUp(360, True) Then
            RichTextBox1.Text = Txt
            Label1.Hide()
            RichTextBox1.Height = ScaleUp(360, True)
            Mask.Height = RichTextBox1.Height
            LeftBorder.Height = RichTextBox1.Height
            Button_Base.Height = ScaleUp(405, True)
            RichTextBox1.Show()
            Mask.Show()
            LeftBorder.Show()
        Else
            RichTextBox1.Hide()
            Mask.Hide()
            LeftBorder.Hide()
            Button_Base.Height = Label1.Height + ScaleUp(45, True)
            Label1.Show()
        End If
        Panel_TextDisplay.Height = Button_Base.Height + ScaleUp(4, True)
        Panel_TextDisplay.Show()
    End Sub
    ''' <summary>
    ''' Clears the text display both on this form and in Images2.
    ''' </summary>
    Public Sub ResetTextDisplay()
        Panel_TextDisplay.Hide()
        Label1.Text = Nothing
        RichTextBox1.Text = Nothing
        Images2.Label1.Text = Nothing
        Images2.Hide()
    End Sub

    ''' <summary>
    ''' Gives the form back its size and layout after the strip over a web page.
    ''' </summary>
    Public Sub ResetImagesForm()
        TopMost = False
        Width = TheWidth
        ' Only the client height is set, to 730 units; the width comes from TheWidth.
        ClientSize = New Size(ClientSize.Width, ScaleUp(730, True))
        Panel_OnWebPage.Location = New Point(ScaleUp(41, False), ScaleUp(550, True))
        Button_Volume3.Hide()
        Images2.Close()
    End Sub

    ''' <summary>
    ''' Plays the teacher's prompt of the phase, unseen (SoundPlayer's panel is the student's
    ''' review). When it ends, Timer_RunSoundPlayer goes on as the phase does without one.
    ''' StartSoundPlayer2 is the limited phases' call.
    ''' </summary>
    Public Sub StartSoundPlayer(ByVal FileName As String)
        ' The file plays in SoundPlayer2, and Timer_RunSoundPlayer polls for its end.
        SoundPlayer2.URL = FileName
        SoundPlayer2.Ctlcontrols.play()
        Timer_RunSoundPlayer.Start()
    End Sub
    Public Sub StartSoundPlayer2(ByVal FileName As String)
        StartSoundPlayer(FileName)
    End Sub

    ''' <summary>
    ''' Polls until SoundPlayer2 leaves play state 3, which is playing, and then carries on with the
    ''' phase.
    ''' </summary>
    Private Sub Timer_RunSoundPlayer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RunSoundPlayer.Tick
        If SoundPlayer2.playState = 3 Then Exit Sub
        Timer_RunSoundPlayer.Stop()
        SoundPlayer2.URL = Nothing
        Me.Cursor = Cursors.Default
        ' The phase's timing is read from column 2 plus PhaseNumber; a preview only reports it,
        ' converting the text to seconds.
        Dim Timing As String = Pdetails(Nombre - 1, 2 + PhaseNumber)
        If Not Exercise Then
            If Timing = "xxxx" Then DisplayTime(0, False) Else DisplayTime(Timing, False)
            Exit Sub
        End If
        If Timing <> "xxxx" Then
            ' The caption names what follows: for example, phase 2 with column 5 set gives 106;
            ' with nothing after it, 149.
            Dim NextPhase As Integer = 149
            If PhaseNumber = 1 And Pdetails(Nombre - 1, 4) <> Nothing Then
                NextPhase = 119
            ElseIf PhaseNumber < 3 And Pdetails(Nombre - 1, 5) <> Nothing Then
                NextPhase = 106
            End If
            DisplayTimeLeft(GetText(NextPhase, 0, False) & " " & GetText(98, 0, False))
            TimeLeft.Show()
        ElseIf PhaseNumber < 3 Then
            ' An untimed phase 1 or 2 shows text 77 or 75, and it enables Next or Record to go on.
            TimeDisplay.Text = GetText(Choose(PhaseNumber, 77, 75), 0, False)
            TimeDisplay_Shadow.Size = TimeDisplay.Size
            TimeDisplay.Show()
            TimeDisplay_Shadow.Show()
            If PhaseNumber = 1 Then Button_Next.Enabled = True : Button_Next.Image = My.Resources.start1 Else Button_Record.Enabled = True : Button_Record.Image = My.Resources.MIC_on
        End If
        If PhaseNumber = 3 Then
            Pad.Button_ClosePad.BackColor = Color.FromArgb(192, 220, 192)
            Pad.Owner = Me
            If WebTool.Visible Then Pad.TopMost = True Else Pad.Top = ScaleUp(250, True)
            ' The Pad is 466 units with its close button when untimed, and 390 units without
            ' confirmation when timed.
            Pad.Height = ScaleUp(If(Timing = "xxxx", 466, 390), True)
            Pad.NoConfirmation = Timing <> "xxxx"
            Pad.Button_ClosePad.Visible = Timing = "xxxx"
            Pad.Opacity = 1
            Pad.Show()
        End If
        ' Only a timed phase restarts the counter; an untimed one waits for the student.
        If Timing <> "xxxx" Then Timer_Counter.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs while the student's take is turned into an MP3 (PercentDone), then plays it in the
    ''' review player, in Images2 over a web page.
    ''' </summary>
    Private Sub Timer_Loading_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Loading.Tick
        ' While PercentDone is under 100, each tick shows one more of the ten blocks. The tick
        ' after all ten show hides them, so the bar loops.
        If PercentDone < 100 Then
            For X = 1 To 10
                If Not Controls("block" & X).Visible Then
                    Controls("block" & X).Show()
                    Exit Sub
                End If
            Next
        End If
        For X = 1 To 10
            Controls("block" & X).Hide()
        Next
        If PercentDone < 100 Then Exit Sub
        Timer_Loading.Stop()
        Label_ShowMessage.Hide()
        Label_ShowMessage_Shadow.Hide()
        If WebTool.Visible Then
            ' The finished take, saverep plus Temp plus ".mp3", plays in Images2 over a web page
            ' and in the form's own review player otherwise.
            Images2.SoundPlayer.URL = saverep & Temp & ".mp3"
            Images2.Panel_ShowPlayer.Show()
            Images2.Height = Images2.Panel_TextDisplay.Height + Images2.Panel_ShowPlayer.Height + ScaleUp(40, True)
            Images2.Show()
            Images2.SoundPlayer.Ctlcontrols.play()
        Else
            SoundPlayer.URL = saverep & Temp & ".mp3"
            Panel_Player.Show()
            Button_PlayerShadow.Show()
            SoundPlayer.Ctlcontrols.play()
        End If
        Application.UseWaitCursor = False
    End Sub

End Class
