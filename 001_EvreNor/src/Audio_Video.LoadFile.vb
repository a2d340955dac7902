Imports System.Timers
Imports System.IO
Imports System.Threading
Imports System.Net.Dns
Imports System.Net.IPAddress
Imports System.Net.IPEndPoint
Imports System.Math
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Media
Imports System.Runtime.InteropServices

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form


    Public Sub LoadFile(ByVal ContentsOfFile As String)
        Dim TextArray() As String
        Dim LineItems() As String
        Dim NameWithoutName As String
        Dim ObjectDef As Boolean
        Dim NameLength As Integer
        Dim TempString As String
        Dim TempSplit() As String
        Dim SearchCount As Integer
        Dim Tcount As Integer
        Dim NumberForm As Integer
        Dim NumberToScale As Integer
        Dim ObjectWidth As Integer
        Dim BackColorFound As String
        Dim LineSearchCount As Integer
        Dim ExTF As Boolean
        Dim HoldItem As String = Nothing
        Dim TheLines() As String

        SetToAudioOrVideo()
        HideAll(True)
        Marker.Hide()
        Me.Update()

        ' Trigger rows are counted from -1 so the first row after the marker header lands in row 0
        ' of Triggers. The split above drops blank lines, so every line index below counts
        ' non-empty lines only.
        TCount = -1
        TempString = ""
        ReDim Triggers(255, 4)

        'Split the content from 1 string to a string array
        TheLines = ContentsOfFile.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)

        'Prepare variable to hold file system name
        NewFileName = Nothing

        'Read each line
        For LineSearchCount = 0 To TheLines.Length - 1
            'Trim the line
            HoldItem = TheLines(LineSearchCount).Trim

            'Split the line into items
            LineItems = HoldItem.Split(",".ToCharArray)

            'Get presentation type from first line
            If LineSearchCount = 0 Then
                ' The first line must contain a space; the language is taken as the text after the
                ' last space.
                SearchCount = HoldItem.Length - 1                       'Start at the end of the line array
                NameLength = 0
                'Run backwards until a space is encoutered
                Do While (HoldItem(SearchCount) <> " ")
                    NameLength = NameLength + 1                         'Number of characters to extract from the array
                    SearchCount = SearchCount - 1                       'Starting point in the array of charactere to extract
                Loop

                'See added marker for this
                If InStr(HoldItem, "Stretch=", CompareMethod.Binary) > 0 Then
                    ' Drops the last 10 characters of that word, so when Stretch= is present its
                    ' text must end the word and be 10 characters long.
                    NameLength = NameLength - 10
                End If

                'Extract the language from the line
                NameWithoutName = HoldItem.Substring((SearchCount + 1), NameLength)

                ' UseLanguage is true only when the file language matches the current one and
                ' LanguageIsOnList agrees.
                If NameWithoutName = language And LanguageIsOnList() = True Then        'Validate language folder exists
                    UseLanguage = True
                Else
                    UseLanguage = False
                End If

                'Set which presentation is being viewed
            ElseIf LineSearchCount = 2 Then
                ExName = HoldItem
                Me.Text = "Médiacours - " & ExName

                'Get media file total playing length - included for backwards compatibility but not currently used
            ElseIf LineSearchCount = 3 Then
                Try
                    ' A value that does not convert leaves TotalLength unchanged.
                    TotalLength = HoldItem
                Catch ex As Exception

                End Try

                'Get the media repetitions allowed
            ElseIf LineSearchCount = 4 Then
                ' Older files hold only the attempt count; newer ones add a right-to-left flag,
                ' which FitText reads as R2L > 0.
                If LineItems.Length = 1 Then                   'Added just to read older presentations
                    Attempts = HoldItem
                    R2L = 0
                Else
                    Attempts = LineItems(0).Trim
                    R2L = LineItems(1).Trim
                End If

                'Get number of available reviews
            ElseIf LineSearchCount = 5 Then
                Previews = HoldItem

                'Determine if user can finish presentation
            ElseIf LineSearchCount = 6 Then
                Dtype = HoldItem

                'Get the media file to play
            ElseIf LineSearchCount = 7 Then
                Me.Cursor = Cursors.WaitCursor
                ShowPleaseWait(GetText(279, 0, False))                'Please wait while media loads...
                Timer_PlayerLoading.Start()

                If InStr(HoldItem, "//") > 0 Then
                    MediaHome = HoldItem
                    If InStr(HoldItem, "//yout") > 0 Then                                                                'Go to a file on the web
                        MyStartTime = 0
                        IsYT = True
                        ShowButtonHide(False)                                                           'Allow tearing
                    Else
                        IsYT = False
                        ' Setting URL makes the player load the clip, so it is only assigned when
                        ' it differs, leaving an already loaded clip untouched.
                        If MyPlayer.URL <> MediaHome Then
                            MyPlayer.URL = MediaHome
                        End If
                    End If
                Else
                    AllowGoEnd = True
                    IsYT = False
                    ' For a local file the last comma item is split on backslashes and only the
                    ' 2nd and 3rd parts are kept, so it needs at least three parts;
                    ' "a\Unit1\clip.mp3" becomes "Unit1\clip.mp3".
                    MediaHome = LineItems(LineItems.Length - 1)
                    TempSplit = MediaHome.Split("\")
                    MediaHome = (TempSplit(1).Trim & "\" & TempSplit(2).Trim)


                    'Determine if the file is of type .flv - if they are not added to iTunes library
                    If InStr(MediaHome, ".flv") > 0 Then
                        FLV = True              'Is an FLV and will not play normally
                    Else
                        FLV = False
                    End If

                    ' With saverep "C:\Data\", language "fr" and teacher "T" this gives
                    ' "C:\Data\fr\T\Unit1\clip.mp3".
                    MediaHome = saverep & language & "\" & teacher & "\" & MediaHome

                    If MyPlayer.URL <> MediaHome Then
                        MyPlayer.URL = MediaHome
                    End If
                End If

                'Get the media file author - added for future use
            ElseIf LineSearchCount = 8 Then
                TempSplit = HoldItem.Split("\")
                HoldAuthor = TempSplit(0).Trim

                'Create full path to get pictures online
                FilesHome = saverep & language & "\" & teacher & "\" & ExName & "\"

                'Get the media file length - this is only used to re-set DonePart
            ElseIf LineSearchCount = 14 Then
                MediaLength = HoldItem
                SetGapType()
                ' Units per pixel are inverted here: pixels per unit of media length across the
                ' scaled 657-wide bar. A scaled width of 657 and MediaLength 120 give 5.475.
                Unit = (CDbl(ScaleUp(657, False)) / MediaLength)
                ShowFractions()
                ScaleStart = ScaleUp(70, False)
                'Get total number of triggers
            ElseIf LineSearchCount = 17 Then
                TriggerTotal = HoldItem

                'Get media type - audio or video
            ElseIf LineSearchCount = 18 Then
                ' The browser position here depends on IsYT, which is set by the media line read
                ' earlier. Any value other than exactly "AUDIO" counts as video.
                If HoldItem <> "AUDIO" Then
                    IsVideo = True
                    Panel_RoundShape.Hide()
                    If IsYT = False Then
                        ' Parking the browser at -600 keeps it off screen without hiding it.
                        Browser.Left = -600
                    Else
                        Browser.Left = 13
                    End If
                    VideoBase.Show()
                    Button_Shadow.Show()
                Else
                    'Hide the player and round shape
                    IsVideo = False
                    Panel_RoundShape.Show()
                    MyPlayer.Hide()
                    VideoBase.Hide()
                    Button_Shadow.Hide()
                    Browser.Left = -600
                    Button_Hide.Hide()

                End If

                'Get THIS starting time - only occurs when exiting mid presentation
            ElseIf LineSearchCount = 21 Then
                StartPos = HoldItem

                'Get user last end time
            ElseIf LineSearchCount = 22 Then
                DisableButtons()
                EndPos = HoldItem

                'Ingore this line -it is an empty marker header
            ElseIf LineSearchCount = 23 Then
                ' From here every line up to "#Objects" is one trigger row; after "#Objects" every
                ' line is an object definition.
                ExTF = True
            ElseIf ExTF = True Then

                'If the current line is not #Objects then there is a line for each trigger in the array
                If HoldItem = "#Objects" Then
                    ObjectDef = True
                    ExTF = False
                Else
                    TCount = TCount + 1
                    For NumberForm = 0 To (LineItems.Length - 1)
                        Try
                            TempString = LineItems(NumberForm).Trim
                            ' Columns beyond the Triggers bounds throw and are skipped, so extra
                            ' blank time fields are dropped rather than stopping the load.
                            Triggers(TCount, NumberForm) = restoreCRLF(TempString)
                        Catch ex As Exception
                            'Some will have extra time blanks - ignore these
                        End Try
                    Next
                End If

                'Record all the objects defined
            ElseIf ObjectDef Then
                ' The item count picks the object type: 12 items make a text label only when the
                ' first item is "F", 11 items make a clickable button, and any other count is
                ' ignored.
                If LineItems.Length - 1 = 11 Then                         'Text objects
                    If LineItems(0) = "F" Then
                        BackColorFound = LineItems(9).Trim & "," & LineItems(10) & "," & LineItems(11)
                        BackColorFound = HLSTOHEX(BackColorFound)
                        ' ColorToUse only carries the colour to MakeObject, so it must be set
                        ' before that call.
                        ColorToUse.BackColor = System.Drawing.ColorTranslator.FromHtml(BackColorFound)
                        NumberToScale = LineItems(2).Trim
                        NumberToScale = ScaleUp(NumberToScale, False)
                        MakeObject(True, LineItems(1).Trim, NumberToScale, LineItems(4).Trim)
                        ' ObjectList entries read "F<name>;<name>;<name>;<value>"; the F prefix
                        ' matches the label name MakeObject assigns.
                        TempString = "F" & LineItems(1).Trim & ";" & GetNameOnly(LineItems(6).Trim) & ";" & GetNameOnly(LineItems(7).Trim) & ";" & LineItems(8).Trim
                        ObjectList.Items.Add(TempString)

                    End If
                ElseIf LineItems.Length - 1 = 10 Then                    'Radio buttons (Clickable Text)
                    BackColorFound = LineItems(8).Trim & "," & LineItems(9) & "," & LineItems(10)
                    BackColorFound = HLSTOHEX(BackColorFound)
                    ColorToUse.BackColor = System.Drawing.ColorTranslator.FromHtml(BackColorFound)
                    NumberToScale = LineItems(2).Trim
                    NumberToScale = ScaleUp(NumberToScale, False)
                    ObjectWidth = LineItems(4).Trim
                    ObjectWidth = ScaleUp(ObjectWidth, False)
                    MakeObject(False, LineItems(1).Trim, NumberToScale, Nothing, ObjectWidth)
                    ' Button entries keep the same layout with the second and fourth fields empty.
                    TempString = "R" & LineItems(1).Trim & ";" & ";" & GetNameOnly(LineItems(7).Trim) & ";"
                    ObjectList.Items.Add(TempString)
                End If
            End If
        Next

        'Delete Thumbs.db if it exists
        If System.IO.File.Exists(FilesHome & "Thumbs.db") = True Then
            Try
                ' File.Delete fails on a read-only file, so the attributes are reset first; any
                ' failure is ignored and loading continues.
                System.IO.File.SetAttributes((FilesHome & "Thumbs.db"), System.IO.FileAttributes.Normal)
                System.IO.File.Delete(FilesHome & "Thumbs.db")
            Catch ex As Exception

            End Try
        End If

        'Clear the last presentation made
        HoldEx = Nothing

        'Hide unwanted buttons
        Button_Animation.Hide()
        Speech.Hide()
        Timer_Animation.Stop()
        Panel_Bottom_Section.Hide()
        Object_Base.Show()
        Panel_Buttons_Top.Show()
        Panel_Buttons_Bottom.Show()
        Button_ChangePos.Enabled = True

        SetButtons()         'Lock unnecessary buttons
        Timer_HideDoor.Start()

    End Sub


    Private Sub MakeObject(ByVal IsLabel As Boolean, ByVal MyName As String, ByVal LeftPos As Integer, Optional ByVal MyText As String = " ", Optional ByVal MyWidth As Integer = 0)
        Dim TopPos As Integer

        If IsLabel = True Then
            TopPos = Object_Base.Top + ScaleUp(3, True)
            Dim myNewLabel As New Label()

            ' The F and R name prefixes match those built by GetNameOnly and stored in ObjectList.
            myNewLabel.Name = "F" & MyName
            myNewLabel.Font = New Font("Arial", 6, FontStyle.Bold)
            myNewLabel.TextAlign = ContentAlignment.TopCenter
            myNewLabel.Width = ScaleUp(9, False)
            myNewLabel.Height = ScaleUp(55, True)
            myNewLabel.FlatStyle = FlatStyle.Flat
            myNewLabel.BorderStyle = BorderStyle.Fixed3D
            myNewLabel.BackColor = ColorToUse.BackColor
            myNewLabel.Location = New System.Drawing.Point(LeftPos, TopPos)
            myNewLabel.Text = MyText
            myNewLabel.Padding = New Padding(ScaleUp(1, False), 0, 0, 0)
            myNewLabel.Cursor = Cursors.Hand
            ' Added to the form, not to Object_Base, and placed from Object_Base.Top, so it does
            ' not move with that panel.
            Me.Controls.Add(myNewLabel)
            AddHandler myNewLabel.MouseDown, AddressOf ObjectResponse
            AddHandler myNewLabel.MouseEnter, AddressOf ObjectMouseEnter
            AddHandler myNewLabel.MouseLeave, AddressOf ObjectMouseLeave
            myNewLabel.BringToFront()
            ' Keeps FrontDoor above every new object.
            FrontDoor.BringToFront()

        Else
            TopPos = Object_Base.Top + ScaleUp(3, True)
            Dim myNewButton As New Button()
            myNewButton.Name = "R" & MyName
            ' Callers pass an already scaled width; labels use a fixed scaled width of 9.
            myNewButton.Width = MyWidth
            myNewButton.Height = ScaleUp(55, True)
            myNewButton.FlatStyle = FlatStyle.Flat
            myNewButton.FlatAppearance.BorderSize = 0
            myNewButton.BackColor = ColorToUse.BackColor
            ' ForeColor and the hover and press colours all equal BackColor, so the button shows
            ' no text and no change on mouse-over or click.
            myNewButton.ForeColor = ColorToUse.BackColor
            myNewButton.FlatAppearance.MouseOverBackColor = ColorToUse.BackColor
            myNewButton.FlatAppearance.MouseDownBackColor = ColorToUse.BackColor
            myNewButton.Location = New System.Drawing.Point(LeftPos, TopPos)
            myNewButton.Cursor = Cursors.Hand
            myNewButton.TabStop = False
            Me.Controls.Add(myNewButton)
            AddHandler myNewButton.MouseDown, AddressOf ObjectResponse
            AddHandler myNewButton.MouseEnter, AddressOf ObjectMouseEnter
            AddHandler myNewButton.MouseLeave, AddressOf ObjectMouseLeave
            myNewButton.BringToFront()
            FrontDoor.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Pairs with EnableButtons, which hides Back3 again and resets the play controls from the
    ''' player state.
    ''' </summary>
    Private Sub DisableButtons()
        Dim Bcount As Integer
        Dim Pcount As Integer

        For Bcount = 0 To Panel_Buttons_Top.Controls.Count - 1
            Panel_Buttons_Top.Controls(Bcount).Enabled = False
        Next

        For Pcount = 0 To Panel_Buttons_Bottom.Controls.Count - 1
            Panel_Buttons_Bottom.Controls(Pcount).Enabled = False
        Next

        Button_Play.Enabled = False
        Button_Pause.Enabled = False
        Button_GoStart.Enabled = False
        Button_GoEnd.Enabled = False
        ShowPleaseWait(GetText(279, 0, False))
        Button_Back3.Show()

    End Sub

    Private Sub EnableButtons()
        Dim Bcount As Integer
        Dim Pcount As Integer

        'Re-enable the disabled button bars
        For Bcount = 0 To Panel_Buttons_Top.Controls.Count - 1
            Panel_Buttons_Top.Controls(Bcount).Enabled = True
        Next

        For Pcount = 0 To Panel_Buttons_Bottom.Controls.Count - 1
            Panel_Buttons_Bottom.Controls(Pcount).Enabled = True
        Next

        'See what the player status is - if playing enable the touchbar
        'This functioun happens only when the loading process has completed
        If MyPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Or MyStatus = "playing" Then
            Button_Play.Enabled = False
            Button_Pause.Enabled = True
            Button_GoStart.Enabled = True
        Else
            Button_Play.Enabled = True
            Button_Pause.Enabled = False
            Button_GoStart.Enabled = False
        End If

        ' GoEnd stays disabled from DisableButtons unless LoadFile found a local media file, the
        ' only case there that sets AllowGoEnd.
        If AllowGoEnd = True Then
            Button_GoEnd.Enabled = True
        End If

        'Re-enable the back button that was used to escape the loading buttons
        Button_Back3.Hide()
        Instructions_Shadow.Hide()
        Instructions.Hide()

    End Sub

    Private Function GetNameOnly(ByVal CompleteTBName As String)
        Dim Splitter() As String
        Dim ReturnName As String

        Try                'Some names include multiple parts with no identifying naming, just catch any error

            ' "field X" gives "FX" and any other first word gives "RX"; a name with no space
            ' returns Nothing through the caught index error.
            Splitter = CompleteTBName.Split(" ")         'Separate the items with a space

            If Splitter(0) = "field" Then                                  'Text fields start with "field"
                ReturnName = "F" & Splitter(1).Trim                             'Just put 1 letter and trim spaces before the name
            Else                                                                      'Any other type will start with "R"
                ReturnName = "R" & Splitter(1).Trim                                                                             'Add an R and trim with no spaces
            End If

        Catch ex As Exception
            ReturnName = Nothing
        End Try

        Return ReturnName

    End Function

    Private Function HLSTOHEX(ByVal Acolor As String)
        Dim ColorCount As Integer
        Dim ThisEx() As String

        For ColorCount = 0 To ColorBox.Items.Count - 1
            ' ColorBox entries read "key;value"; the last matching key wins, and an unmatched
            ' colour is returned unchanged for FromHtml to parse.
            ThisEx = ColorBox.Items(ColorCount).Trim.ToString.Split(";")
            If ThisEx(0).ToString.Trim = Acolor Then
                Acolor = ThisEx(1).ToString.Trim
            End If
        Next

        Return Acolor

    End Function

    Public Sub FitText(ByVal txt As String)

        'Test if text is to be right to left, if so convert
        If R2L > 0 Then
            RichTextBox1.RightToLeft = RightToLeft.Yes
            Label1.RightToLeft = RightToLeft.Yes
        Else
            RichTextBox1.RightToLeft = RightToLeft.No
            Label1.RightToLeft = RightToLeft.No
        End If

        'Justify the text...
        If txt <> Nothing Then
            ' Nothing and "" compare equal in VB, so empty text leaves the display as it was and
            ' only the text direction changes.
            Try
                txt = txt.Trim
                txt = restoreCRLF(txt)
                Label1.Text = txt

                ' Relies on Label1 resizing to its text; past a scaled 360 the text moves to the
                ' scrolling RichTextBox at a fixed height.
                If Label1.Height > ScaleUp(360, True) Then
                    RichTextBox1.Text = txt
                    Label1.Hide()
                    RichTextBox1.Height = ScaleUp(360, True)
                    Mask.Height = ScaleUp(360, True)
                    LeftBorder.Height = ScaleUp(360, True)
                    Button_Base.Height = ScaleUp(405, True)
                    Panel_TextDisplay.Height = ScaleUp(409, True)
                    RichTextBox1.ScrollToCaret()
                    RichTextBox1.Show()
                    Mask.Show()
                    LeftBorder.Show()
                Else
                    'Resize the image box
                    RichTextBox1.Hide()
                    Mask.Hide()
                    LeftBorder.Hide()
                    Button_Base.Height = Label1.Height + ScaleUp(45, True)
                    Panel_TextDisplay.Height = Button_Base.Height + ScaleUp(4, True)
                    Label1.Show()
                End If
            Catch ex As Exception
            End Try
            Panel_TextDisplay.Show()
            If RichTextBox1.Visible = True And Panel_TextDisplay.Height > ScaleUp(405, True) Then
                Panel_TextDisplay.Height = ScaleUp(405, True)
            End If
            Me.Update()
        End If
    End Sub


    Public Function GetTrigger(ByVal TriggerLine As Integer, ByVal TriggerItem As Integer)

        ' Both indexes are 1-based, so GetTrigger(1, 1) reads Triggers(0, 0). A line of 0 or less
        ' returns Nothing; the item index is not checked.
        If TriggerLine > 0 Then                               'Triggers start at 1, arrays start at 0
            TriggerLine = TriggerLine - 1
            TriggerItem = TriggerItem - 1

            Return Triggers(TriggerLine, TriggerItem)
        Else
            Return Nothing
        End If

    End Function

    Public Sub SetTrigger(ByVal TriggerLine As Integer, ByVal TriggerItem As Integer, ByVal NewValue As String)

        ' Same 1-based indexes as GetTrigger, without the zero check.
        TriggerLine = TriggerLine - 1
        TriggerItem = TriggerItem - 1
        Triggers(TriggerLine, TriggerItem) = NewValue

    End Sub

    Private Sub OpenDoors(ByVal txt As String)

        ' Runs only from the fully closed state, so repeated calls do not open the doors twice.
        If LeftDoor.Width = ClosedDoorSize Then
            Ready.Text = txt
            Doors_Panel.Show()

            'Opening Door activity - widen from center
            For doorCounter As Integer = 1 To 23
                ' 23 steps of 5 scaled pixels narrow each door by 115 scaled pixels, taking about
                ' a quarter second plus drawing time.
                LeftDoor.Width = LeftDoor.Width - ScaleUp(5, False)                        'Slow opening
                RightDoor.Width = RightDoor.Width - ScaleUp(5, False)
                ' The right door moves right by what it loses in width, keeping its right edge
                ' fixed.
                RightDoor.Left = RightDoor.Left + ScaleUp(5, False)             'Move away from center
                Me.Update()
                Sleep(10)

            Next

            'The cursor is turned off in the touch bar - turn back on
            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub CloseDoors()

        If LeftDoor.Width <> ClosedDoorSize Then
            'Closing Door activity - narrow to center
            For doorCounter As Integer = 1 To 23
                LeftDoor.Width = LeftDoor.Width + ScaleUp(5, False)                        'Slow closing
                RightDoor.Width = RightDoor.Width + ScaleUp(5, False)
                RightDoor.Left = RightDoor.Left - ScaleUp(5, False)             'Move to center
                Me.Update()
                Sleep(10)
            Next

            ' Snapping to ClosedDoorSize removes any drift left by the step loop.
            LeftDoor.Width = ClosedDoorSize
            RightDoor.Width = ClosedDoorSize
            Doors_Panel.Hide()
            Me.Update()

        End If
    End Sub

    Private Sub StartCountdown(ByVal CountdownTime As Integer, ByVal PlayerPaused As Boolean, Optional ByVal Repetition As Boolean = False)
        Dim WholeMeaning As String = ""
        Dim PointPos As Integer
        Dim Dec As String
        Dim Right As String = ""

        If Repetition = True Then
            ShowLabel_Record(GetText(223, 0, False))
            LightOff.Show()
        Else
            If Recording = True Then
                ShowLabel_Record(GetText(119, 0, False))
                LightOff.Show()
            Else
                ShowLabel_Record(GetText(217, 0, False))          '...Stand by
            End If
        End If


        ' 2500 ms gives "2.500": "2" is shown and "500" is added to the start time. 500 ms gives
        ' ".500", whose empty whole part is shown as 1.
        Dec = (CountdownTime / 1000).ToString(".000;(.000);Zero")


        For PointPos = 0 To Dec.Length - 1
            ' TheSeparator must match the decimal separator that ToString uses for the current
            ' culture, or no part is extracted.
            If Dec(PointPos) = TheSeparator Then                                          'Comma or period
                WholeMeaning = Dec.Substring(0, PointPos)
                Right = Dec.Substring((PointPos + 1), 3)
            End If
        Next

        If WholeMeaning = Nothing Then
            WholeMeaning = 1
        End If

        CountDown.Text = WholeMeaning
        MyCountDown = CountdownTime

        'Set the resume start position
        If PlayerPaused = True Then
            ' Right is converted to a number here, so only the millisecond fraction is added to
            ' the base time.
            StartTime = Environment.TickCount + Right
        Else
            StartTime = MSecs + Right
        End If

        'Show First Countdown
        If Recording = True Then
            OpenDoors(GetText(195, 0, False))      '...Stand by to record "
        Else
            OpenDoors(GetText(107, 0, False))       '...Stand by to repeat "
        End If

    End Sub

    Private Sub ClearAll()

        EndRecord()                                                 'End any current record
        StopActivityTime = Nothing
        LightOn.Hide()
        Button_StopRecord.Hide()
        Button_PauseRecord.Hide()
        CloseDoors()
        Panel_TextDisplay.Hide()
        Label_Record.Hide()
        Label_Record_Shadow.Hide()
        SoundPlayer.Ctlcontrols.stop()                           'Incase a repeated record started
        Pad.Close()
    End Sub

    Private Sub Button_StopRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_StopRecord.Click

        Dim CurrentTick As Long

        LightOn.Hide()
        Button_StopRecord.Hide()
        Button_PauseRecord.Hide()
        Button_PauseRecord.Enabled = False
        Me.Update()

        'Stop any current record
        EndRecord()

        'End the record length
        CurrentTick = Environment.TickCount
        ' RecStart 10000, now 19000 and 2000 ms of pauses give 7000 ms.
        RecordingLength = CurrentTick - RecStart - PauseLength

        ' -1 means unlimited; otherwise each stop uses one try, and at 0 the take is not replayed
        ' and the clip resumes.
        If TimesAllowed <> -1 Then                              'If not recording to infinite repetition....
            TimesAllowed = TimesAllowed - 1                            'Remove an entry
        End If

        'See if recording can start playing - must be between say 3 and 8 seconds
        If TimesAllowed = -1 Or TimesAllowed > 0 Then            'If infinite or there are any more repetitions allowed

            ' The take is replayed unless Test is on and it lasted 8000 ms or more; that case
            ' re-records instead.
            If Test = False Or RecordingLength < 8000 Then                                          'If testing, only test for 8 seconds

                'Delete, if it exists, the previous record from the correct numbered trigger
                Dim TraceName As String

                ' The take for this trigger is r<TriggerNo>.mp3; any earlier one is removed before
                ' the replay task runs.
                TraceName = "r" & TriggerNo
                If System.IO.File.Exists(FilesHome & TraceName & ".mp3") = True Then

                    SoundPlayer.URL = Nothing                                                                   'Release the file held by the player

                    System.IO.File.SetAttributes((FilesHome & TraceName & ".mp3"), System.IO.FileAttributes.Normal)
                    System.IO.File.Delete(FilesHome & TraceName & ".mp3")                                      'Remove the previous record from disk
                End If

                'Repeat the file just saved
                TaskNo = 1                                                      'Play repeated record
                BackgroundWorker_PlayRecord.RunWorkerAsync()
            Else

                'Re-record and save the file
                Label_Record.Hide()
                Label_Record_Shadow.Hide()
                Me.Cursor = Cursors.WaitCursor
                Label_ShowMessage.Text = GetText(355, 0, False)
                Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
                Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
                Label_ShowMessage.Show()
                Label_ShowMessage_Shadow.Show()

                'Delete the file if it exists
                If System.IO.File.Exists(saverep & Temp & ".mp3") = True Then
                    System.IO.File.SetAttributes((saverep & Temp & ".mp3"), System.IO.FileAttributes.Normal)
                    System.IO.File.Delete(saverep & Temp & ".mp3")
                End If

                'Re-record and save the file
                TaskNo = 3                         'Re-record and save
                Button_StopRecord.Cursor = Cursors.Hand                          'Make this button click-able
                Me.Cursor = Cursors.Default
                Application.UseWaitCursor = True
                BackgroundWorker_PlayRecord.RunWorkerAsync()

            End If

            'No more repeats allowed - check presentation
        Else
            FromStart = False
            StartPlayer()
        End If

    End Sub

    Private Sub Button_PauseRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PauseRecord.Click

        'Pause or start the record
        If Button_PauseRecord.Text = GetText(200, 0, False) Then
            Button_PauseRecord.Text = GetText(224, 0, False)
            ' Stop is disabled while paused, so PauseLength is always complete when the length is
            ' worked out on stop.
            Button_StopRecord.Enabled = False
            PauseRecord()
            PauseStart = Environment.TickCount
            ' The light blinks only while paused; resuming stops the timer and leaves the light
            ' on.
            Timer_RedLight.Enabled = True
        Else
            Timer_RedLight.Enabled = False
            LightOn.Show()
            Me.Update()
            Button_PauseRecord.Text = GetText(200, 0, False)
            Button_StopRecord.Enabled = True
            Button_StopRecord.Image = My.Resources.STOPICON
            ' Pauses add up across the whole take.
            PauseLength = PauseLength + (Environment.TickCount - PauseStart)         'Get total pause length
            ResumeRecord()
        End If

    End Sub

    Private Sub Timer_RedLight_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RedLight.Tick

        If LightOn.Visible = True Then
            LightOn.Hide()
        Else
            LightOn.Show()
        End If

        Me.Update()

    End Sub

    Private Sub ShowLabel_Record(ByVal txt As String)

        ' The record label is shown only when Dtype is below 3.
        If Dtype < 3 Then
            Label_Record.Text = txt
            Label_Record_Shadow.Width = Label_Record.Width
            Label_Record_Shadow.Height = Label_Record.Height
            Label_Record.Show()
            Label_Record_Shadow.Show()
            Me.Update()
        End If

    End Sub


    Private Sub StartUnlimitedRecord()

        If IsYT = False Then                           'Clip is played by the media player
            ' The clip is paused in whichever player holds it: the media player for files and web
            ' links, the browser page for YouTube.
            If MyPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                PausePlayer()                                           'Make sure the player is not playing
            End If
        Else            'If a YouTube clip, pause it in the browser
            If MyStatus = "playing" Then

                BrowserExecute("tbfunction_htmlVideoControl('screen', 'pause')")

            End If
        End If

        LightOff.Show()
        Button_StopRecord.Show()
        Button_PauseRecord.Show()
        ShowLabel_Record(GetText(119, 0, False))

        ' Shows the remaining try count when more than one is left; "$" in text 361 is replaced by
        ' the count.
        If TimesAllowed <> -1 And TimesAllowed > 1 Then        'Added ot if the number of repeats allowed is greater than one
            Dim HoldMes As String
            Dim Msg As String
            HoldMes = GetText(195, 0, False) & " " & GetText(70, 0, False)                  'Record once only
            Msg = GetText(361, 0, False)
            Msg = Msg.Replace("$", TimesAllowed)
            If TimesAllowed = 1 Then
                Msg = Msg.Replace("1 times", "once")
                Msg = Msg.Replace("1 volte", "1 volta")
                Msg = Msg.Replace("1 veces", "1 vez")
            ElseIf TimesAllowed = 2 Then
                Msg = Msg.Replace("2 times", "twice")
            End If
            HoldMes = HoldMes & " " & Msg
            ShowRequest(HoldMes, "&OK", "", "", False, 0)
        Else
            ' ActionCode 4 skips the prompt when tries are unlimited or down to one.
            If ActionCode <> 4 Then
                Dim HoldMes As String
                HoldMes = GetText(195, 0, False) & " " & GetText(70, 0, False)
                ShowRequest(HoldMes, "&OK", "", "", False, 0)
            End If
        End If

        ' RecStart is taken after the prompt and the 500 ms delay, so neither counts toward
        ' RecordingLength.
        Sleep(500)
        Button_PauseRecord.Enabled = True
        LightOn.Show()                                               'Show the light turned on
        RecStart = Environment.TickCount : PauseLength = 0   ' Time record started to get length
        StartRecord()
    End Sub

End Class
