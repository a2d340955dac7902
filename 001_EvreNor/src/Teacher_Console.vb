' Runs the teacher's console window. It fills lists of prep folders, personal folders, classes and
' students, lets the teacher type marks on a marking page, and hands control to the Start,
' Audio_Video and Images forms. Transition is the one switch point: it stores the window position
' and state in shared fields and covers the window with FrontDoor. It then either swaps this
' form's overlay panels or shows another form and closes this one. The shared Transitioning flag
' must be True during such a close, because FormClosing closes Start otherwise, and Shown clears
' it afterwards. On the marking page, KeyDown, KeyUp and KeyPress share CurrentLine and
' CurrentLineTotal, and they find each row's mark label by the names Panel<n> and Label_Mark<n>.
Partial Public Class Teacher_Console
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox_UserName2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Backdrop As System.Windows.Forms.Panel
    Friend WithEvents Process_Updater As System.Diagnostics.Process
    Friend WithEvents Button_Update As System.Windows.Forms.Button
    Friend WithEvents Timer_Play_Display As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel_Video As System.Windows.Forms.LinkLabel
    Friend WithEvents ListBox_ConverterUS As System.Windows.Forms.ListBox
    Friend WithEvents Timer_Transition As System.Windows.Forms.Timer

    ''' <summary>
    ''' The chosen class name. GetClasses keeps it only if it is still one of the class folders, and
    ''' Load passes it to getClassList.
    ''' </summary>
    Public SelectedClass As String
    ''' <summary>
    ''' While True, the marking keys in KeyDown, KeyUp and KeyPress do nothing, even with the
    ''' marking page visible.
    ''' </summary>
    Public Unavailable As Boolean

    Private NameChange As Boolean

    ''' <summary>
    ''' The 1-based index of the highlighted mark row. KeyUp keeps it between 1 and
    ''' CurrentLineTotal.
    ''' </summary>
    Private CurrentLine As Byte
    ''' <summary>
    ''' The number of mark rows. With zero rows KeyUp ignores the arrows and KeyPress shows a
    ''' message instead of taking a mark. As a Byte it cannot exceed 255.
    ''' </summary>
    Private CurrentLineTotal As Byte

    ''' <summary>
    ''' DestinationCode 0 goes to Start, 3 to the Audio_Video editor and 4 to Images. Codes 2 and 5
    ''' swap overlay panels inside this form. LoadEx True makes the editor load the exercise held in
    ''' HoldEx.
    ''' </summary>
    Public Sub Transition(ByVal DestinationCode As Byte, Optional ByVal LoadEx As Boolean = False)
        Dim WindowLocation As Point

        ' This is set before any Close below so that FormClosing leaves Start open. Cases 2 and 5
        ' reset it themselves, since no form closes there.
        Transitioning = True

        ' The position goes into shared fields so the next form, and this form's own Load, can
        ' open at the same place.
        TheLeft = Left
        TheTop = Top


        ' Stored as 1 for maximized and 0 for anything else. The target form and Load read it to
        ' restore the same state.
        If Me.WindowState = FormWindowState.Maximized Then
            LastWindowState = 1
        Else
            LastWindowState = 0
        End If

        ' FrontDoor is sized to this window and shown on top as a cover during the switch. Update
        ' repaints at once, before the slower work below runs.
        FrontDoor.BringToFront()
        FrontDoor.Width = Width
        FrontDoor.Height = Height
        FrontDoor.Show()
        Update()

        ' Any code other than 0, 2, 3, 4 or 5 only stores the position and shows the cover.
        If DestinationCode = 0 Then 'Start
            LinkLabel_Video.Hide()
            WindowLocation = New Point(TheLeft, TheTop) 'Set new window to previous location
            Start.Location = WindowLocation
            Start.ShowInTaskbar = True
            Start.Opacity = 1
            Start.Timer_Animation.Start()
            Start.Show()
            Start.Update()
            If LastWindowState = 1 Then
                Start.WindowState = FormWindowState.Maximized
            Else
                Start.WindowState = FormWindowState.Normal
            End If
            ' Close runs after Start is shown. Because Transitioning is True, FormClosing does not
            ' close Start.
            Close()
            ' Setting TopMost and then clearing it brings the new form in front of other windows
            ' without leaving it always on top. The same pair follows the other form switches.
            Start.TopMost = True
            Start.TopMost = False
        ElseIf DestinationCode = 2 Then 'Audio_Video
            Transitioning = False
            ' Overlay3 is the page with the video link. From it the switch goes to the marking
            ' page, Overlay4, and starts Timer_Play_Display. From any other page it returns to
            ' Overlay3.
            If Panel_Overlay3.Visible = True Then 'You are loading Preps
                LinkLabel_Video.Hide()
                Panel_Overlay3.Hide()
                Panel_Overlay4.Show()
                Timer_Play_Display.Start()
            Else 'You are loading Audio_Video
                LinkLabel_Video.Show()
                Panel_Overlay4.Hide()
                Panel_Overlay3.Show()
            End If
            ' The 300 ms pause keeps the cover visible briefly before it is hidden.
            Sleep(300)
            FrontDoor.Hide()
        ElseIf DestinationCode = 3 Then
            Cursor = Cursors.WaitCursor
            ' The player areas are hidden before the editor appears. With LoadEx the exercise in
            ' HoldEx is loaded; otherwise the editor is reset to an empty audio or video exercise.
            Audio_Video.VideoBase.Hide()
            Audio_Video.MyPlayer.Hide()
            If LoadEx = True Then
                Audio_Video.LoadFile(HoldEx)
            Else
                Audio_Video.SetToAudioOrVideo()
                Audio_Video.Panel_RoundShape.Show()
                Audio_Video.VideoBase.Hide()
                Audio_Video.MyPlayer.Hide()
                Audio_Video.Button_Shadow.Hide()
            End If
            Audio_Video.Show()
            Audio_Video.Update()
            Close()
            Audio_Video.TopMost = True
            Audio_Video.TopMost = False
        ElseIf DestinationCode = 4 Then 'Image
            Cursor = Cursors.WaitCursor
            ' Without LoadEx, Images is shown as it stands.
            If LoadEx = True Then
                Images.LoadFile(HoldEx)
            End If
            Images.Show()
            Images.Update()
            Close()
            Images.TopMost = True
            Images.TopMost = False
        ElseIf DestinationCode = 5 Then   'Exercise
            Transitioning = False
            ' Overlay2 is the lists' page. From it the switch runs SetButtons2 and goes to
            ' Overlay3 with the video link. From any other page it returns to the lists' page and
            ' hides the link.
            If Panel_Overlay2.Visible = True Then 'You are loading Exercise_Results
                SetButtons2()
                Panel_Overlay2.Hide()
                Panel_Overlay3.Show()
                LinkLabel_Video.Show()
            Else   'You are loading Exercise_Console_Console
                Panel_Overlay3.Hide()
                Panel_Overlay2.Show()
                LinkLabel_Video.Hide()
            End If
            Sleep(300)
            FrontDoor.Hide()
        End If
    End Sub

    Private Sub Teacher_Console_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' LangTool is closed together with this form.
        If LangTool.Visible = True Then
            LangTool.Close()
        End If
        ' When no switch is under way, closing Start is how quitting from this window reaches the
        ' rest of the program.
        If Transitioning = False Then
            Start.Close()
        End If
    End Sub

    Private Sub Teacher_Console_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim MyControls() As Control
        ' Any key press hides the hover instruction first.
        Instructions.Hide()
        Instructions_Shadow.Hide()
        ' On the marking page, Back or Delete empties the current row's mark and keeps its
        ' highlight colour. On other pages F1 opens the video, but only from Overlay3.
        If Panel_Overlay4.Visible = True And Unavailable = False Then
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                ' Controls.Find also searches nested controls. Index 0 requires a panel named for
                ' CurrentLine to exist.
                MyControls = Controls.Find("Panel" & CurrentLine, True)
                For Each Control1 As Control In MyControls(0).Controls
                    If Control1.Name = "Label_Mark" & CurrentLine Then
                        Control1.Text = Nothing
                        Control1.BackColor = Color.FromArgb(255, 191, 255)
                    End If
                Next
            End If
        Else
            If e.KeyCode = Keys.F1 Then
                If Panel_Overlay3.Visible = True Then
                    ShowVideo()
                End If
            End If
        End If
    End Sub

    Private Sub Teacher_Console_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Dim MyControls() As Control

        If NameChange = True Then
            NameChange = False
        End If

        ' Return saves the marks through UpdateGradesFile. Up and Down move the highlight, but
        ' only when rows exist.
        If Panel_Overlay4.Visible = True And Unavailable = False Then
            If e.KeyCode = Keys.Return Then
                UpdateGradesFile()
            ElseIf CurrentLineTotal > 0 Then
                If e.KeyCode = Keys.Up Then
                    ' On the first row, Up beeps instead. Example: at row 3 of 5, Up makes row 2
                    ' pink (255,191,255) and rows 1, 3, 4 and 5 blue (128,191,255).
                    If CurrentLine > 1 Then
                        CurrentLine -= 1
                        ' Every row is repainted, not only the two that changed, so exactly the
                        ' current row stays pink.
                        For I = 1 To CurrentLineTotal
                            MyControls = Controls.Find("Panel" & I, True)
                            For Each Control1 As Control In MyControls(0).Controls
                                If Control1.Name = "Label_Mark" & I Then
                                    If I = CurrentLine Then
                                        Control1.Focus()
                                        Control1.BackColor = Color.FromArgb(255, 191, 255)
                                    Else
                                        Control1.BackColor = Color.FromArgb(128, 191, 255)
                                    End If
                                End If
                            Next
                        Next
                    Else
                        Beep()
                    End If
                    ' Focus ends on Button_Update in every case, including after a beep.
                    Button_Update.Focus()
                ElseIf e.KeyCode = Keys.Down Then
                    ' On the last row, Down beeps. Otherwise it repaints every row the same way Up
                    ' does.
                    If CurrentLine < CurrentLineTotal Then
                        CurrentLine += 1
                        For I = 1 To CurrentLineTotal
                            MyControls = Controls.Find("Panel" & I, True)
                            For Each Control1 As Control In MyControls(0).Controls
                                If Control1.Name = "Label_Mark" & I Then
                                    If I = CurrentLine Then
                                        Control1.BackColor = Color.FromArgb(255, 191, 255)
                                        Control1.Focus()
                                    Else
                                        Control1.BackColor = Color.FromArgb(128, 191, 255)
                                    End If
                                End If
                            Next
                        Next
                    Else
                        Beep()
                    End If
                    Button_Update.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' On the marking page a plain letter is a grade for KeyPress, not a button's accelerator.
    ''' </summary>
    Protected Overrides Function ProcessMnemonic(ByVal charCode As Char) As Boolean
        ' With Ctrl or Alt held, the normal accelerator handling still runs.
        If Panel_Overlay4.Visible And ModifierKeys = Keys.None Then Return False
        Return MyBase.ProcessMnemonic(charCode)
    End Function

    Private Sub Teacher_Console_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim Label_Mark As Label
        Dim RawInfos As String
        Dim TotalMark As Integer
        Dim Valid As Boolean
        Dim MyControls() As Object
        Dim FinalCharacter As Char
        Dim FinalNumber As Integer
        Dim FinalActivity As String
        Dim TestMe As String
        If Panel_Overlay4.Visible = True And Unavailable = False Then
            ' With no rows, any key shows text 272 instead of a mark.
            If CurrentLineTotal > 0 Then
                ' Each GradeSystem has its own accepted keys. Systems 2, 6 and 7 take letters with
                ' + and -, system 4 takes digits 1 to 6 with + and -, and all others take any
                ' digit. Backspace passes but leaves Valid False, so nothing below changes. Any
                ' other key beeps and stops.
                If GradeSystem = 2 Then
                    TestMe = "+-AaBbCcDdEeFf"
                    If InStr(TestMe, (e.KeyChar)) > 0 Then
                        Valid = True
                    ElseIf e.KeyChar = vbBack Then
                    Else
                        Beep()
                        Exit Sub
                    End If
                ElseIf GradeSystem = 4 Then
                    TestMe = "123456+-"
                    If InStr(TestMe, (e.KeyChar)) > 0 Then
                        Valid = True
                    ElseIf e.KeyChar = vbBack Then
                    Else
                        Beep()
                        Exit Sub
                    End If
                ElseIf GradeSystem = 6 Then
                    TestMe = "+-AaBbCcDdFf"
                    If InStr(TestMe, (e.KeyChar)) > 0 Then
                        Valid = True
                    ElseIf e.KeyChar = vbBack Then
                    Else
                        Beep()
                        Exit Sub
                    End If
                ElseIf GradeSystem = 7 Then
                    TestMe = "+-AaBbCcDdEe"
                    If InStr(TestMe, (e.KeyChar)) > 0 Then
                        Valid = True
                    ElseIf e.KeyChar = vbBack Then
                    Else
                        Beep()
                        Exit Sub
                    End If
                Else
                    ' IsNumeric is True here for a single digit character.
                    If IsNumeric(e.KeyChar) = True Then
                        Valid = True
                    ElseIf e.KeyChar = vbBack Then
                    Else
                        Beep()
                        Exit Sub
                    End If
                End If
                If Valid = True Then
                    ' The form's own Label_Mark is the fallback until the loop finds the current
                    ' row's label. For systems 1, 3 and 5 the loop also reads the total from the
                    ' row's Label_Total.
                    Label_Mark = Me.Label_Mark
                    RawInfos = ""
                    For I = 1 To CurrentLineTotal
                        MyControls = Controls.Find("Panel" & I, True)
                        For Each Control1 As Control In MyControls(0).Controls
                            If Control1.Name = "Label_Mark" & CurrentLine Then
                                If I = CurrentLine Then
                                    Label_Mark = Control1
                                    ' With a single row the colour is left unchanged.
                                    If CurrentLineTotal > 1 Then Control1.BackColor = Color.FromArgb(255, 191, 255)
                                    TestMe = Control1.Text
                                Else
                                    Control1.BackColor = Color.FromArgb(128, 191, 255)
                                End If
                            ElseIf Control1.Name = "Label_Total" & CurrentLine AndAlso (GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5) Then
                                RawInfos = Control1.Text
                                ' The first character of the total label is skipped. A
                                ' two-character text yields one digit, and a longer one yields
                                ' all the remaining characters, so "x20" gives 20.
                                If RawInfos.Length = 2 Then      'Get Total mark for within the block...
                                    TotalMark = RawInfos.Substring(1, 1)
                                Else
                                    TotalMark = RawInfos.Substring(1)
                                End If
                            End If
                        Next
                    Next
                    ' Numeric systems append the digit, except that a lone 0 is replaced. Example:
                    ' text 1 and key 5 give 15, which stays when the total is 20. Text 2 and key 5
                    ' give 25, which turns red, beeps, waits 500 ms and is cleared.
                    If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                        If Label_Mark.Text <> "0" Then
                            Label_Mark.Text = Label_Mark.Text & e.KeyChar 'There is something already in the grade
                        Else
                            Label_Mark.Text = e.KeyChar 'This is the first character for this grade
                        End If
                        ' If no total label was found, TotalMark stays 0, so any mark above 0 is
                        ' refused.
                        If CDbl(Label_Mark.Text) > TotalMark Then
                            Label_Mark.ForeColor = Color.Red
                            Label_Mark.Update()
                            Beep()
                            Sleep(500)
                            Label_Mark.Text = Nothing
                            Label_Mark.ForeColor = Color.Black
                            Exit Sub
                        End If
                    ElseIf GradeSystem = 4 Then
                        ' For system 4, a digit goes to FinalNumber and a sign goes to
                        ' FinalCharacter.
                        FinalCharacter = Nothing
                        If IsNumeric(e.KeyChar) = False Then
                            FinalCharacter = e.KeyChar
                        Else
                            FinalNumber = CInt(e.KeyChar.ToString)
                        End If
                        ' An empty mark accepts only a digit. One character: a digit replaces it,
                        ' and a sign is appended unless the result would be 6+ or 1-. Two
                        ' characters: a sign replaces the sign and a digit replaces the digit, so
                        ' from 4+ the key - gives 4- and the key 2 gives 2+.
                        If Label_Mark.Text = Nothing Then
                            If FinalCharacter <> Nothing Then
                                Beep()
                                Exit Sub
                            Else
                                Label_Mark.Text = Label_Mark.Text & e.KeyChar
                            End If
                        ElseIf Label_Mark.Text.Length = 1 Then
                            If FinalCharacter = Nothing Then
                                Label_Mark.Text = FinalNumber
                            Else
                                If FinalCharacter = "+" And Label_Mark.Text = "6" Then
                                    Beep()
                                    Exit Sub
                                ElseIf FinalCharacter = "-" And Label_Mark.Text = "1" Then
                                    Beep()
                                    Exit Sub
                                End If
                                Label_Mark.Text = Label_Mark.Text & FinalCharacter
                            End If
                        ElseIf Label_Mark.Text.Length = 2 Then
                            Dim NewMark As String
                            If FinalCharacter <> Nothing Then
                                NewMark = Label_Mark.Text(0) & FinalCharacter
                            Else
                                NewMark = e.KeyChar & Label_Mark.Text(1)
                            End If
                            ' As above, "6+" and "1-" are refused.
                            If NewMark = "6+" Or NewMark = "1-" Then
                                Beep()
                                Exit Sub
                            End If
                            Label_Mark.Text = NewMark
                        End If
                    Else
                        ' For the letter systems, an empty mark refuses a sign and takes the
                        ' letter in upper case. With one character, a sign is appended and a
                        ' letter replaces the mark. With two characters, a sign replaces the sign
                        ' and a letter replaces the whole mark, so from B+ the key - gives B- and
                        ' the key c gives C.
                        FinalActivity = e.KeyChar
                        If Label_Mark.Text = Nothing Then
                            If FinalActivity = "+" Or e.KeyChar = "-" Then
                                Beep()
                                Exit Sub
                            Else
                                Label_Mark.Text = FinalActivity.ToUpper
                            End If
                        ElseIf Label_Mark.Text.Length = 1 Then
                            If FinalActivity = "-" Or FinalActivity = "+" Then
                                Label_Mark.Text = Label_Mark.Text & FinalActivity
                            Else
                                Label_Mark.Text = FinalActivity.ToUpper
                            End If
                        ElseIf Label_Mark.Text.Length = 2 Then
                            If FinalActivity = "-" Or FinalActivity = "+" Then
                                Label_Mark.Text = Label_Mark.Text(0) & e.KeyChar
                            ElseIf e.KeyChar <> vbBack Then
                                Label_Mark.Text = FinalActivity.ToUpper
                            End If
                        End If
                    End If
                End If
            Else
                ShowRequest(GetText(272, 0, False), "&OK", "", "", False, 0)
            End If
        End If
    End Sub

    Private Sub Teacher_Console_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WindowLocation As Point

        ' TheLeft and TheTop were stored by the previous form's switch, so the window opens where
        ' that form stood.
        WindowLocation = New Point(TheLeft, TheTop) 'Set new window to previous location
        Location = WindowLocation

        ' List heights scale by ScaleH. With ScaleH 1.5, 356 becomes 534 and 228 becomes 342.
        ListBox_USB.Height = CInt(356 * ScaleH)
        ListBox_Perso.Height = CInt(356 * ScaleH)
        ListBox_ClassList.Height = CInt(356 * ScaleH)
        ListBox_Classes.Height = CInt(228 * ScaleH)

        ' On a primary screen shorter than 770 pixels, the form height is set to 735.
        If Screen.PrimaryScreen.Bounds.Height < 770 Then
            Height = 735
        End If

        ' Put the object as per the form's dimensions
        SoundPlayer.Left = ScaleUp(742, False)
        ' ScaleUp is passed True for vertical values and False for horizontal ones.
        SoundPlayer.Top = ScaleUp(35, True)
        SoundPlayer.Width = ScaleUp(229, False)
        SoundPlayer.Height = ScaleUp(45, True)

        ' Restores the window state stored by Transition.
        If LastWindowState = 1 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        ' Set the buttons 
        TextBox_UserName2.Text = teacher

        SetButtons1()

        ' Class lists, results and the USB list need the USB drive. Without it they stay disabled,
        ' and the USB list is not filled.
        If USB_OK = True Then
            ' GetClasses runs before getClassList because it may replace SelectedClass with the
            ' first class found.
            GetUSBFiles()
            GetClasses()
            getClassList(SelectedClass)
            Label_Classes.Enabled = True
            Label_ClassList.Enabled = True
            Label_USB.Enabled = True
            ListBox_USB.Enabled = True
            ListBox_Classes.Enabled = True
            ListBox_ClassList.Enabled = True
            Button_Results.Enabled = True
        Else
            Label_Classes.Enabled = False
            Label_ClassList.Enabled = False
            Label_USB.Enabled = False
            ListBox_USB.Enabled = False
            ListBox_Classes.Enabled = False
            ListBox_ClassList.Enabled = False
            Button_Results.Enabled = False
        End If

        ' The personal folders are listed whether or not the drive is present.
        GetPersoFiles()

    End Sub

    ''' <summary>
    ''' The switch that showed this form ends once the form that showed it has closed, so a later
    ''' close also closes Start. Mono raises Shown inside Show(), before that close.
    ''' </summary>
    Private Sub Teacher_Console_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' BeginInvoke queues the reset to run on the UI thread after the current message. This
        ' lets the previous form's Close finish while Transitioning is still True.
        BeginInvoke(New MethodInvoker(Sub() Transitioning = False))
    End Sub

    Private Sub GetUSBFiles()
        ' Any error, such as a missing folder when the drive is absent, leaves the list empty and
        ' shows no message.
        Try
            ListBox_USB.Items.Clear()
            ' The folders come from <drive>Branelio\<teacher>\<language>\preps. Only folder
            ' names are listed, not files.
            Dim MyFolders = IO.Directory.GetDirectories(Drive_Name & "Branelio\" & teacher & "\" & language & "\preps")
            Dim dirName As String
            If MyFolders.Length <> 0 Then 'there are some files in the directory
                For I = 0 To MyFolders.Length - 1
                    dirName = System.IO.Path.GetFileName(MyFolders(I))
                    ListBox_USB.Items.Add(dirName)
                Next I
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GetPersoFiles()
        Dim dirName As String
        ListBox_Perso.Items.Clear()
        ' saverep is joined directly to the language, so it must end with a separator. With no Try
        ' here, a missing folder throws out to the caller.
        Dim MyFolders = IO.Directory.GetDirectories(saverep & language & "\" & teacher)
        If MyFolders.Length <> 0 Then 'there are some files in the directory
            For I = 0 To MyFolders.Length - 1
                dirName = System.IO.Path.GetFileName(MyFolders(I))
                ListBox_Perso.Items.Add(dirName)
            Next I
        End If
    End Sub

    ''' <summary>
    ''' The classes are the folders of the school year on the portable drive; with no school
    ''' year known there are none. The class chosen before stays chosen, otherwise the first one is.
    ''' </summary>
    Public Sub GetClasses()
        ListBox_Classes.Items.Clear()
        ' In Visual Basic an empty string also equals Nothing, so an empty year exits here too.
        If CurrentYear = Nothing Then Exit Sub
        Try
            ' An unreadable or missing year folder leaves the list empty.
            For Each Folder As String In IO.Directory.GetDirectories(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear)
                ListBox_Classes.Items.Add(System.IO.Path.GetFileName(Folder))
            Next
        Catch ex As Exception
        End Try
        If ListBox_Classes.Items.Count > 0 Then
            ' FindStringExact ignores case. Example: with folders 5A and 5B and SelectedClass 6C,
            ' SelectedClass becomes 5A and is selected.
            If ListBox_Classes.FindStringExact(SelectedClass) < 0 Then SelectedClass = ListBox_Classes.Items(0)
            ListBox_Classes.SelectedItem = SelectedClass
        End If
    End Sub

    ''' <summary>
    ''' The students of a class are its folders. No class, or a class folder gone, leaves the list
    ''' empty.
    ''' </summary>
    Public Sub getClassList(ByVal ClassName As String)
        ListBox_ClassList.Items.Clear()
        ' An empty class name equals Nothing here as well and leaves the list empty.
        If ClassName = Nothing Then Exit Sub
        Try
            For Each Folder As String In IO.Directory.GetDirectories(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & ClassName)
                ListBox_ClassList.Items.Add(System.IO.Path.GetFileName(Folder))
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The texts of the lists' page (Overlay2) in the interface language.
    ''' </summary>
    Public Sub SetButtons1()
        ' The window title is Start's Label_Branelio text, then " - ", then the language. The
        ' GetText ids pick the interface strings.
        Text = Start.Label_Branelio.Text & " - " & language
        Label_Classes.Text = GetText(437, 0, False)
        Label_ClassList.Text = GetText(440, 0, False)
        Label_USB.Text = GetText(699, 0, False)
        Label_Perso.Text = GetText(700, 0, False)
        Button_Back.Text = GetText(698, 0, False)
        Button_Help.Text = GetText(10, 0, False)
        Button_NewProject.Text = GetText(701, 0, False)
        Button_Results.Text = GetText(702, 0, False)
        Button_Quit2.Text = GetText(213, 0, False)
        Bin.Text = GetText(703, 0, False)
    End Sub

    ''' <summary>
    ''' Exercise_Viewer's type picker calls this with 1 for video, 2 for audio and 3 for images. The
    ''' editor then opens on an empty exercise.
    ''' </summary>
    Public Sub NewExercise(ByVal MediaType As Byte)
        ' Module1 is named in full because this class's own NewExercise method hides the module
        ' member of the same name.
        Module1.NewExercise = True
        Module1.ExName = ""
        ' HoldEx is cleared and Transition is called without LoadEx, so the editor does not load
        ' an exercise.
        HoldEx = Nothing
        If MediaType = 3 Then
            Transition(4)
        Else
            ' IsVideo is True only for type 1. Audio, type 2, also goes through code 3 with
            ' IsVideo False.
            IsVideo = (MediaType = 1)
            Transition(3)
        End If
    End Sub

    ''' <summary>
    ''' A close outside a transition also closes Start (FormClosing), which ends the program.
    ''' </summary>
    Private Sub Button_Quit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Quit2.Click
        ' Because Transitioning is False, FormClosing also closes Start.
        Transitioning = False
        Close()
    End Sub
    Private Sub Button_OpenExercises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OpenExercises.Click
        ShowExercises()
    End Sub
    Private Sub LinkLabel_Video_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Video.LinkClicked
        ShowVideo()
    End Sub

    ''' <summary>
    ''' The pointer on a button of the lists' page shows its instruction under it. InstructionsList1
    ''' holds one "ControlName;text id, item" entry for each of these buttons.
    ''' </summary>
    Private Sub Shared_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Back.MouseEnter, Button_Help.MouseEnter, Button_NewProject.MouseEnter, Button_Results.MouseEnter, Button_Quit2.MouseEnter, Bin.MouseEnter
        ' FindString matches by prefix, so an entry must exist for each hooked button, or index -1
        ' fails. An entry of the form Name;12,3 gives GetText(12, 3), and with no comma the item
        ' is 0.
        Dim Entry() As String = InstructionsList1.Items(InstructionsList1.FindString(sender.Name & ";")).Split(";")
        Dim Id() As String = Entry(1).Split(",")
        Instructions.Text = GetText(Id(0), If(Id.Length = 2, Id(1), 0), False)
        Instructions.Left = sender.Left
        ' The instruction sits 8 scaled pixels below the button. Its shadow is offset 3 to the
        ' right and 4 down.
        Instructions.Top = sender.Bottom + ScaleUp(8, True)
        Instructions_Shadow.Size = Instructions.Size
        Instructions_Shadow.Location = New Point(Instructions.Left + ScaleUp(3), Instructions.Top + ScaleUp(4, True))
        Instructions_Shadow.Show()
        Instructions.Show()
    End Sub
    Private Sub Shared_MouseLeave2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Back.MouseLeave, Button_Help.MouseLeave, Button_NewProject.MouseLeave, Button_Results.MouseLeave, Button_Quit2.MouseLeave, Bin.MouseLeave,
        Button_Back.MouseDown, Button_Help.MouseDown, Button_NewProject.MouseDown, Button_Results.MouseDown, Button_Quit2.MouseDown
        ' Pressing any hooked button except Bin hides the instruction as well, since Bin's
        ' MouseDown is not handled here.
        Instructions.Hide()
        Instructions_Shadow.Hide()
    End Sub

End Class
