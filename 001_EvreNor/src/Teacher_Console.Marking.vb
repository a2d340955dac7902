' Drives the teacher's window for moving prepared exercises between the portable drive and
' personal storage, for deleting exercises and classes, and for marking students' submitted tasks.
' Dragging from either exercise list records the file in FileOut. A drop on Bin, or a background
' copy (TaskNo 1 or 2, optionally renamed to Name2), then acts on the matching folder, while Busy
' stops work from overlapping. Clicking a task in the written-work or recordings list reads its
' block from the exercise's sol.hen into the numbered grade rows (Panel1 to Panel10), then
' Timer_Play_Display opens the text or plays the recording and lays out the rows. Counters edit
' the marks, and UpdateGradesFile writes them back to sol.hen and writes the exercise mark to the
' student's do.hen; each file starts with an encrypted total.
Imports System.Web
Imports System.IO
Imports System.IO.Path
Imports System.Security.Permissions
Imports AxWMPLib
Imports WMPLib
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Imports NAudio
Imports NAudio.Wave


Imports ManagedWinapi
Imports ManagedWinapi.Windows
Imports ManagedWinapi.Accessibility

Partial Public Class Teacher_Console
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Name of the exercise folder inside the student's folder whose sol.hen is read and written
    ''' while marking.
    ''' </summary>
    Public SelectedExercise As String
    ''' <summary>
    ''' Cleared together with the exercise lists when leaving the exercise page.
    ''' </summary>
    Dim HoldResults As String
    '
    Private Sub Shared_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox_USB.DragEnter, ListBox_Perso.DragEnter, Bin.DragEnter
        ' The dragged file name is captured when the drag enters any of the three targets, so the
        ' drop handler and the background copy read it from FileOut rather than from the drag
        ' data.
        FileOut = FileNameToDisplay
        ' Every drag over these controls is accepted as a move, whatever data it carries.
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub Shared_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles ListBox_USB.GiveFeedback, ListBox_Perso.GiveFeedback, Bin.GiveFeedback
        ' Only a move drag gets the custom cursor built from the MDC resource; other effects keep
        ' the system cursors.
        If (e.Effect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.UseDefaultCursors = False
            Cursor.Current = New Cursor(My.Resources.MDC.Handle)
        End If
    End Sub
    Private Sub Button_Back_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Back.Click
        Transition(0, False)
    End Sub
    Private Sub Button_Help_Click(sender As Object, e As EventArgs) Handles Button_Help.Click
        ' The AV buttons are hidden and the drag-and-drop note shown, so the help form carries
        ' only this page's text and note.
        Help.Buttons_AV2.Hide()
        Help.Buttons_AV5.Hide()
        Help.Label_DragAndDrop.Show()
        Dim Helptxt As String = TextBox_Help.Text
        Dim SplitArray() As String
        ' The help text holds one section per language separated by "§": French first, then
        ' English, Italian, Spanish and German; any other language, including ENGLISH_US, falls to
        ' the English section.
        SplitArray = Helptxt.Split("§")
        If DefaultLanguage = "FRANÇAIS" Then
            Help.Label_DragAndDrop.Text = "* glisser-déplacer"
            Helptxt = SplitArray(0)
        ElseIf DefaultLanguage = "ITALIANO" Then
            Help.Label_DragAndDrop.Text = "* drag and drop."
            Helptxt = SplitArray(2)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            Help.Label_DragAndDrop.Text = "* arrastrar y soltar."
            Helptxt = SplitArray(3)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            Help.Label_DragAndDrop.Text = "* drag and drop."
            Helptxt = SplitArray(4)
        Else
            Help.Label_DragAndDrop.Text = "* drag and drop."
            Helptxt = SplitArray(1)
        End If
        ' US English reuses the English section, with the marking words swapped for grading words.
        If DefaultLanguage = "ENGLISH_US" Then
            Helptxt = Helptxt.Replace("marked", "graded")
            Helptxt = Helptxt.Replace("mark", "grade")
        End If
        Help.Label_Txt.Text = Helptxt
        Help.Label_DragAndDrop.Show()
        ' The OK button sits 30 scaled pixels below the text, with the note level with it, and the
        ' form is 140 scaled pixels taller than the text, so the dialog grows with the chosen
        ' section.
        Help.Button_OK.Top = Help.Label_Txt.Bounds.Bottom + ScaleUp(30, True)
        Help.Label_DragAndDrop.Top = Help.Button_OK.Top
        Help.Height = Help.Label_Txt.Height + ScaleUp(140, True)
        Help.ShowDialog()
    End Sub


    Private Sub Bin_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Bin.DragDrop
        ' Drops are ignored while Busy, so a delete cannot start during a copy or another delete.
        If Not Busy Then
            Dim FNW As String
            Dim result As String
            Dim BinString As String
            Dim i As Integer
            Dim j As Integer
            Dim filepath As String
            ' Provenance 1 acts on ListBox_USB and the preps folder on the drive, 2 on
            ' ListBox_Perso and the personal folder; any other value does nothing.
            If Provenance = 1 Then
                FNW = Path.GetFileNameWithoutExtension(FileOut)
                ' Text 463 is the confirmation question with "$" standing for the exercise name;
                ' the answer counts as yes only when it equals the label of text 190, passed as
                ' the first button.
                BinString = GetText(463, 0, False)
                BinString = BinString.Replace("$", FNW)
                result = ShowRequest(BinString, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                If result = GetText(190, 0, False) Then
                    Cursor.Current = Cursors.WaitCursor
                    Busy = True
                    ' FindString returns the first item that begins with FileOut, and that item is
                    ' removed before its folder is deleted.
                    i = ListBox_USB.FindString(FileOut)
                    ListBox_USB.Items.RemoveAt(i)
                    ListBox_USB.Update()
                    ' The exercise is a folder named after the file without its extension, under
                    ' preps on the drive.
                    filepath = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & FNW
                    DeleteExercise(filepath)
                    PlayBinned()
                    Cursor.Current = Cursors.Default
                    Busy = False
                End If
            ElseIf Provenance = 2 Then
                FNW = Path.GetFileNameWithoutExtension(FileOut)
                BinString = GetText(463, 0, False)
                BinString = BinString.Replace("$", FNW)
                result = ShowRequest(BinString, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                If result = GetText(190, 0, False) Then
                    Cursor.Current = Cursors.WaitCursor
                    Busy = True
                    j = ListBox_Perso.FindString(FileOut)
                    ListBox_Perso.Items.RemoveAt(j)
                    ListBox_Perso.Update()
                    filepath = saverep & language & "\" & teacher & "\" & FNW
                    ' The list entry is removed even when the personal folder no longer exists;
                    ' only the deletion depends on it.
                    If Directory.Exists(filepath) Then
                        DeleteExercise(filepath)
                    End If
                    PlayBinned()
                    Cursor.Current = Cursors.Default
                    Busy = False
                End If
            End If
        End If
    End Sub
    Private Sub ListBox_Classes_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox_Classes.MouseDown
        Dim theKey As String = e.Button.ToString
        ' A left click with classes listed opens the class; any other button, or a left click on
        ' an empty list, reaches the delete branch, which does nothing when the list is empty.
        If theKey = "Left" And ListBox_Classes.Items.Count > 0 Then
            SelectedClass = ListBox_Classes.SelectedItem
            getClassList(SelectedClass)
        Else
            Dim ClickIndex As Integer
            Dim ClassText As String
            Dim result As String
            Dim DeleteString As String
            ' The class under the pointer is taken from the click point, and -1 (no item there)
            ' ends the handler without asking.
            ClickIndex = ListBox_Classes.IndexFromPoint(New Point(e.X, e.Y))
            If Not (ListBox_Classes.Items.Count = 0) And Not (ClickIndex = -1) Then
                ListBox_Classes.SelectedItem = ListBox_Classes.Items(ClickIndex)
                ClassText = CStr(ListBox_Classes.SelectedItem)
                DeleteString = GetText(464, 0, False)
                DeleteString = DeleteString.Replace("$", ClassText)
                ' Text 464 is the question with "$" replaced by the class name, confirmed only by
                ' the button labelled with text 190.
                result = ShowRequest(DeleteString, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                If result = GetText(190, 0, False) Then
                    Dim crs As Cursor
                    Dim filepath As String
                    crs = Cursor.Current
                    Cursor.Current = Cursors.WaitCursor
                    ListBox_Classes.Items.RemoveAt(ClickIndex)
                    ListBox_Classes.Update()
                    ' The whole class folder for the current year is deleted permanently, without
                    ' the recycle bin, and only errors raise a dialog.
                    filepath = Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & ClassText
                    My.Computer.FileSystem.DeleteDirectory(filepath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                    ' After deletion the first remaining class is selected, or none when the list
                    ' is empty, and its student list is reloaded.
                    If ListBox_Classes.Items.Count > 0 Then
                        ListBox_Classes.SelectedIndex = 0
                        SelectedClass = ListBox_Classes.Items(0)
                    Else
                        SelectedClass = Nothing
                    End If
                    getClassList(SelectedClass)
                    PlayBinned()
                    Cursor.Current = Cursors.Default
                End If
            End If
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The copy runs only while Busy is set, so Busy must be set before the worker starts;
        ' RunWorkerCompleted clears it.
        If Busy Then
            Dim bar As String = ""
            bar = System.IO.Path.GetFileName(FileOut)
            Dim src As String
            Dim dest As String
            Dim Choice As FileIO.UIOption
            Choice = FileIO.UIOption.AllDialogs
            ' TaskNo 1 copies an exercise folder from preps on the drive to personal storage, and
            ' TaskNo 2 copies the other way; any other value copies nothing.
            If TaskNo = 1 Then
                src = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & bar
                ' A set Name2 gives the copy a new folder name; otherwise the copy keeps the
                ' source name.
                If Name2 <> Nothing Then
                    dest = saverep & language & "\" & teacher & "\" & Name2
                Else
                    dest = saverep & language & "\" & teacher & "\" & bar
                End If
                ' AllDialogs shows the system's progress and overwrite dialogs, and a cancel in
                ' them is ignored instead of raising an exception.
                My.Computer.FileSystem.CopyDirectory(src, dest, Choice, FileIO.UICancelOption.DoNothing)
            ElseIf TaskNo = 2 Then
                src = saverep & language & "\" & teacher & "\" & bar
                If Name2 <> Nothing Then
                    dest = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & Name2
                Else
                    dest = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & bar
                End If
                My.Computer.FileSystem.CopyDirectory(src, dest, Choice, FileIO.UICancelOption.DoNothing)
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Dim bar As String = ""
        If FileOut <> Nothing Then
            bar = System.IO.Path.GetFileName(FileOut)
        End If
        Dim file As String
        If TaskNo = 1 Then
            ' After a renamed copy, the .jrd file inside the new folder is rewritten for its
            ' target location: 2 for personal storage, 1 for USB. After a failed copy the lists
            ' are only read again.
            If Name2 <> Nothing And e.Error Is Nothing Then
                ' The .jrd name is FileOut plus the extension, looked up inside the renamed
                ' folder.
                file = saverep & language & "\" & teacher & "\" & Name2 & "\" & FileOut & ".jrd"
                RewriteFile(file, 2)
            Else
                GetPersoFiles()
                PlayOnList()
                ListBox_Perso.Cursor = Cursors.Hand
            End If
        ElseIf TaskNo = 2 Then
            If Name2 <> Nothing And e.Error Is Nothing Then
                file = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & Name2 & "\" & FileOut & ".jrd"
                RewriteFile(file, 1)
            Else
                PlayOnList()
                GetUSBFiles()
                ListBox_USB.Cursor = Cursors.Hand
            End If
        End If
        ' Busy is cleared whatever the outcome, letting the next drop or copy start.
        Busy = False
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub Button_NewProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_NewProject.Click
        ' The viewer is sized for its exercise-type panel (387 by 253 before scaling) and shown
        ' modally.
        Exercise_Viewer.Text = Button_NewProject.Text
        Exercise_Viewer.Width = ScaleUp(387, False)
        Exercise_Viewer.Height = ScaleUp(253, True)
        Exercise_Viewer.Panel_ExType.Show()
        Exercise_Viewer.ShowDialog()
    End Sub
    Private Sub Panel_Overlay3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Overlay3.VisibleChanged
        ' Whenever the exercise page appears, the viewer is closed and the grade rows are reset,
        ' so no task's marks stay on screen.
        If Panel_Overlay3.Visible Then
            Exercise_Viewer.Close()
            HideGradeLabels()
        End If
    End Sub
    Private Sub Button_Back3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back3.Click
        Transition(5, False)
        ' Leaving the exercise page clears both task lists and the held results, so the next
        ' exercise loads them afresh.
        ListView_Recordings.Items.Clear()
        ListView_WrittenWork.Items.Clear()
        HoldResults = Nothing
        HoldExerciseList = Nothing
    End Sub
    ''' <summary>
    ''' A written task (ListView_WrittenWork) is marked as a recording is, with the text to show
    ''' instead of the recording and its volume, and its block counted from the start of sol.hen.
    ''' </summary>
    Private Sub ListView_Recordings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Recordings.Click, ListView_WrittenWork.Click
        ' Both lists share this handler, so sender is used late-bound as whichever list was
        ' clicked.
        Dim WS As Point = sender.PointToClient(Cursor.Position) 'returns x and y
        If Not IsNothing(WS) Then
            Dim Elem As ListViewItem = sender.GetItemAt(WS.X, WS.Y)
            Dim index As Integer = sender.SelectedIndices(0) 'index is the actual number of the selection, not the constant
            If Not IsNothing(Elem) Then
                ' TaskList and TaskIndex keep the clicked task for the timer, Button_Mark and
                ' UpdateGradesFile.
                TaskList = sender
                TaskIndex = index
                ' Written work can be displayed; a recording can be played and its volume set.
                Button_DisplayText.Visible = sender Is ListView_WrittenWork
                Button_Listen.Visible = sender Is ListView_Recordings
                Button_Volume.Visible = sender Is ListView_Recordings
                Label_Name.Text = Student
                ' The name label is centred on x = 465 (scaled), and its background is 26 wider,
                ' leaving 13 on each side.
                Dim Half = CInt(Label_Name.Width / 2)
                Label_Name.Left = ScaleUp(465, False) - Half
                Button_NameBackground.Width = Label_Name.Width + ScaleUp(26, False)
                Button_NameBackground.Left = Label_Name.Left - ScaleUp(13, False)
                Dim ExerciseName As String = sender.Items(index).Text
                ' Recordings are listed with their .mp3 extension, which is removed here because
                ' Button_Listen adds it back.
                If InStr(ExerciseName, ".mp3") > 0 Then
                    ExerciseName = System.IO.Path.GetFileNameWithoutExtension(ExerciseName)
                End If
                Label_Task.Text = ExerciseName
                Half = CInt(Label_Task.Width / 2)
                Label_Task.Left = ScaleUp(465, False) - Half
                Button_TaskBackground.Width = Label_Task.Width + ScaleUp(26, False)
                Button_TaskBackground.Left = Label_Task.Left - ScaleUp(13, False)
                Dim filepath As String = Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student & "\" & SelectedExercise & "\sol.hen"
                If IO.File.Exists(filepath) Then
                    Dim Result As String = ReadThisFile(filepath, False)
                    If Result <> Nothing Then
                        Dim split() As String = Result.Split(CStr(vbCrLf))
                        Dim FivePer As Integer
                        ' For a recording, the block is shifted past the ten lines of each written
                        ' task.
                        If sender Is ListView_Recordings Then FivePer = ListView_WrittenWork.Items.Count * 10
                        ' Both branches give index * 10 + 9: task 0 starts at 9 and task 2 at 29;
                        ' a recording at index 2 after 3 written tasks starts at 29 + 30 = 59.
                        If Not index = 0 Then
                            index = index * 10 - 1 + 10
                        Else
                            index = 9
                        End If
                        index = index + FivePer
                        Label_Mark1.Focus()
                        ' The block's first line is the header, a letter and comma followed by the
                        ' task's mark; an empty header means the task was never marked, and no row
                        ' is filled.
                        If Not split(index).Trim = Nothing Then
                            Dim splitMark(3) As String
                            Dim extractvar As String = ""
                            Dim TheLine As String = split(index).Trim
                            ' The two leading characters ("r," or "e,") are dropped to leave the
                            ' task's mark, which is shown with the local decimal separator.
                            extractvar = TheLine.Substring(2, TheLine.Length - 2)
                            extractvar = extractvar.Replace(".", TheSeparator)
                            ' A blank line two below the header means the block holds one grade
                            ' row, which goes into Panel1; the task's mark row is then left to
                            ' Timer_Play_Display.
                            If split(index + 2).Trim = Nothing Then 'then only 1 line
                                CurrentLineTotal = 1 'zero breaks everything
                                TheLine = split(index + 1).Trim
                                splitMark = TheLine.Split(",")
                                Label1.Text = splitMark(0).Trim
                                Label1.Cursor = Cursors.Default
                                Label_Total1.Cursor = Cursors.Default
                                Label_Mark1.Text = splitMark(1).Trim
                                ' Only the numeric systems 1, 3 and 5 show a row total, written as
                                ' "/" followed by the stored total.
                                If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                                    Label_Total1.Text = "/" & splitMark(2).Trim
                                    Label_Total1.Show()
                                Else
                                    Label_Total1.Hide()
                                End If
                                Base.Height = Panel1.Top - ScaleUp(72, True)
                            Else
                                Dim ctrlnbr As Integer = 0
                                Dim CName As String = ""
                                While Not (index = 8 Or split(index + 1).Trim = Nothing) 'the longest line possible is 5 * vbCrLf. index starts typically on 9 or 19 or some multiple of 10.
                                    index = index + 1
                                    ctrlnbr = ctrlnbr + 1
                                    TheLine = split(index).Trim
                                    splitMark = TheLine.Split(",")
                                    CName = "Panel" & ctrlnbr
                                    ' The row's panel and its Label, Label_Mark and Label_Total
                                    ' children are found by the row number in their names.
                                    Dim FoundControl() = Me.Controls.Find(CName, True)
                                    FoundControl(0).Visible = True
                                    For Each Child As Control In FoundControl(0).Controls
                                        If Child.Name = "Label" & ctrlnbr Then
                                            Child.Text = splitMark(0).Trim
                                        ElseIf Child.Name = "Label_Mark" & ctrlnbr Then
                                            Child.Text = splitMark(1).Trim
                                        ElseIf Child.Name = "Label_Total" & ctrlnbr Then
                                            If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                                                Child.Text = "/" & splitMark(2).Trim
                                                Child.Show()
                                            Else
                                                Child.Hide()
                                            End If
                                        End If
                                    Next
                                End While
                                ' The number of grade rows read becomes CurrentLineTotal, and the
                                ' panel after them becomes the summary row.
                                CurrentLineTotal = CByte(ctrlnbr)
                                ctrlnbr = ctrlnbr + 1
                                CName = "Panel" & ctrlnbr
                                Dim FoundControl2() = Me.Controls.Find(CName, True)
                                FoundControl2(0).Visible = True
                                ' Base is shortened to end 72 scaled pixels above the summary row.
                                Base.Height = FoundControl2(0).Top - ScaleUp(72, True)
                                For Each Child As Control In FoundControl2(0).Controls
                                    If Child.Name = "Label" & ctrlnbr Then
                                        Child.Cursor = Cursors.Default
                                        Child.Text = GetText(183, 0, False)   '"Nouvelle entrée"
                                    ElseIf Child.Name = "Label_Mark" & ctrlnbr Then
                                        ' The summary row shows the task's mark from the header
                                        ' against the system's full scale (20, 10 or 30 for
                                        ' systems 1, 3 and 5, no total otherwise), and its
                                        ' counters are hidden because that mark is computed, not
                                        ' typed.
                                        Child.Text = extractvar
                                        Child.Cursor = Cursors.Default
                                    ElseIf Child.Name = "Label_Total" & ctrlnbr Then
                                        If GradeSystem = 1 Then
                                            Child.Text = "/20"
                                            Child.Show()
                                        ElseIf GradeSystem = 3 Then
                                            Child.Text = "/10"
                                            Child.Show()
                                        ElseIf GradeSystem = 5 Then
                                            Child.Text = "/30"
                                            Child.Show()
                                        Else
                                            Child.Hide()
                                        End If
                                    ElseIf InStr(Child.Name, "Button_Counter") > 0 Then
                                        Child.Hide()
                                    End If
                                Next
                            End If
                        Else
                            ' A missing header, file content or file leaves no grade rows, so the
                            ' scheme headings are used when the timer runs.
                            CurrentLineTotal = 0
                            Base.Height = Panel1.Top - ScaleUp(72, True)
                        End If
                    Else
                        CurrentLineTotal = 0
                        Base.Height = Panel1.Top - ScaleUp(72, True)
                    End If
                Else
                    CurrentLineTotal = 0
                    Base.Height = Panel1.Top - ScaleUp(72, True)
                End If

                ' In the row after the last grade row, the total labels get the default cursor.
                Dim CName2 As String = "Panel" & (CurrentLineTotal + 1)
                Dim FoundControl3() = Me.Controls.Find(CName2, True)
                For Each Child As Control In FoundControl3(0).Controls
                    If InStr(Child.Name, "Total") > 0 Then
                        Child.Cursor = Cursors.Default
                    End If
                Next
                Transition(2, False)
            End If
        End If
    End Sub

#Region "Marking"
    ' The task being marked: its list (written work or recordings) and its place in it.
    Dim TaskList As ListView
    Dim TaskIndex As Integer

    ''' <summary>
    ''' The folder of the selected student on the portable drive.
    ''' </summary>
    Private Function StudentFolder() As String
        ' Built from the global drive, teacher, language, year, class and student values, so all
        ' of them must be set before marking.
        Return Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student
    End Function

    ''' <summary>
    ''' The key of the student's encrypted totals in do.hen and sol.hen.
    ''' </summary>
    Private Function MarksKey() As String
        ' Names longer than four characters key on "X1" plus their first five characters, so
        ' "Abcdefg" gives "X1Abcde"; shorter names all share one fixed key.
        If Student.Length > 4 Then
            Return "X1" & Student.Substring(0, 5)
        Else
            Return "nunuche"
        End If
    End Function

    ''' <summary>
    ''' Letter, German and US grades are counted by their place in their converter list (worst
    ''' first), and the place turns back into the grade.
    ''' </summary>
    Private Function GradeToNumber(ByVal Grade As String) As Integer
        ' System 2 uses the letter list, 4 the German list and any other value the US list; in
        ' this file the numeric systems never call these two functions.
        If GradeSystem = 2 Then
            Return LetterToNumber(Grade)
        ElseIf GradeSystem = 4 Then
            Return GermanToNumber(Grade)
        Else
            Return USToNumber(Grade)
        End If
    End Function
    ''' <summary>
    ''' The reverse of GradeToNumber, with the list chosen by GradeSystem in the same way.
    ''' </summary>
    Private Function NumberToGrade(ByVal Number As Integer) As String
        If GradeSystem = 2 Then
            Return NumberToLetter(Number)
        ElseIf GradeSystem = 4 Then
            Return NumberToGerman(Number)
        Else
            Return NumberToUS(Number)
        End If
    End Function

    ''' <summary>
    ''' The texts of the exercise page (Overlay3) and of the marking page (Overlay4).
    ''' </summary>
    Public Sub SetButtons2()
        Label_WrittenWork.Text = GetText(709, 0, False)
        Label_Recordings.Text = GetText(709, 1, False)
        Label_MarkTitle.Text = GetText(708, 0, False)
        ColumnHeader1.Text = GetText(217, 0, False)
        Exercises.Text = GetText(119, 0, False)
        ColumnHeader2.Text = GetText(708, 1, False)
        Marks.Text = GetText(708, 1, False)
        Button_Back3.Text = GetText(698, 0, False)
        Button_Back4.Text = GetText(698, 0, False)
        Button_OpenExercises.Text = GetText(710, 0, False)
        Button_Help3.Text = GetText(10, 0, False)
        Button_Quit3.Text = GetText(213, 0, False)
        Button_Quit4.Text = GetText(213, 0, False)
        Button_Listen.Text = GetText(705, 0, False)
        Button_DisplayText.Text = GetText(706, 0, False)
        Button_Mark.Text = GetText(707, 0, False)
        Button_Volume.Text = GetText(286, 0, False)
    End Sub

    ''' <summary>
    ''' Empties and hides the ten grade rows, so the next task starts with none.
    ''' </summary>
    Public Sub HideGradeLabels()
        ' Rows are found by name, so Panel1 to Panel10 must exist, each with children numbered the
        ' same.
        For I = 1 To 10
            Dim Row As Control = Controls.Find("Panel" & I, True)(0)
            Row.Hide()
            For Each Child As Control In Row.Controls
                If TypeOf Child Is Label Then
                    ' Labels lose their text and get the hand cursor back, and children hidden in
                    ' a summary row, such as counters, are shown again.
                    Child.Text = Nothing
                    Child.Cursor = Cursors.Hand
                End If
                ' Every mark label returns to the blue that ShowCurrentLine uses for rows not
                ' being edited.
                If Child.Name = "Label_Mark" & I Then Child.BackColor = Color.FromArgb(128, 191, 255)
                Child.Show()
            Next
        Next
        ' With CurrentLineTotal at 0, the next tick fills the rows from the marking scheme unless
        ' ListView_Recordings_Click reads rows first.
        CurrentLine = 0
        CurrentLineTotal = 0
    End Sub

    ''' <summary>
    ''' The current grade row is pink and the others blue.
    ''' </summary>
    Private Sub ShowCurrentLine()
        ' Only rows 1 to CurrentLineTotal are coloured, so the summary row keeps its colour, and a
        ' CurrentLine of 0 leaves every row blue.
        For I = 1 To CurrentLineTotal
            If I = CurrentLine Then
                Controls.Find("Label_Mark" & I, True)(0).BackColor = Color.FromArgb(255, 191, 255)
            Else
                Controls.Find("Label_Mark" & I, True)(0).BackColor = Color.FromArgb(128, 191, 255)
            End If
        Next
        ' Focus moves to Button_Update, away from the mark labels.
        Button_Update.Focus()
    End Sub

    ''' <summary>
    ''' Started when the marking page opens (ShowGradeNo 0): the written work opens in Pad, or the
    ''' recording plays. Pad closing after a correction and Button_Mark set ShowGradeNo to the grade
    ''' row to type first and start it again. A task never marked gets the headings of the marking
    ''' scheme (sscheme.hen for written work, rscheme.hen for recordings, one a line) as its rows.
    ''' </summary>
    Private Sub Timer_Play_Display_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Play_Display.Tick
        ' Stopping at once makes each start of the timer give a single tick.
        Timer_Play_Display.Stop()
        If ShowGradeNo = 0 Then
            ' On the first tick, written work only opens Pad and returns; its grades come on a
            ' later tick, started when Pad closes. A recording starts playing and its grades
            ' appear at once, with row 1 current.
            If Button_DisplayText.Visible And Button_DisplayText.Enabled Then
                Button_DisplayText.PerformClick()
                Exit Sub
            End If
            Button_Listen.PerformClick()
            ShowGradeNo = 1
        End If
        If CurrentLineTotal = 0 Then
            ' The scheme file starts with "s" for written work or "r" for recordings; with no
            ' scheme, the task's name becomes the one heading.
            Dim Scheme As String = ReadThisFile(ProgDataFolder & "\branelio\" & If(Button_DisplayText.Visible, "s", "r") & "scheme.hen")
            If Scheme = Nothing Then Scheme = Label_Task.Text
            ' Headings are split at carriage returns and trimmed, blanks are skipped, and at most
            ' eight are kept, so the summary row is at most Panel9.
            For Each Heading As String In Scheme.Split(Chr(13))
                If Heading.Trim <> Nothing And CurrentLineTotal < 8 Then
                    CurrentLineTotal += 1
                    Controls.Find("Label" & CurrentLineTotal, True)(0).Text = Heading.Trim
                End If
            Next
        End If
        ' The row after the grades shows the task's mark; the numeric systems show totals.
        Dim IsNumber As Boolean = GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5
        ' Rows 1 to CurrentLineTotal + 1 are shown: the grade rows, then the summary row last.
        For I = 1 To CurrentLineTotal + 1
            Dim Row As Control = Controls.Find("Panel" & I, True)(0)
            For Each Child As Control In Row.Controls
                If Child.Name = "Label_Total" & I Then
                    Child.Visible = IsNumber
                    ' Choose picks by GradeSystem: 1 gives /20, 3 gives /10 and 5 gives /30; a
                    ' total already read from sol.hen is kept.
                    If IsNumber And Child.Text = Nothing Then Child.Text = "/" & Choose(GradeSystem, 20, 0, 10, 0, 30)
                ElseIf I > CurrentLineTotal Then
                    If Child.Name = "Label" & I Then Child.Text = GetText(183, 0, False)
                    If Child.Name = "Label_Mark" & I Then Child.Text = TaskList.Items(TaskIndex).SubItems(1).Text
                    If TypeOf Child Is Label Then Child.Cursor = Cursors.Default Else Child.Hide()
                End If
            Next
            Row.Show()
        Next
        ' Base ends 72 scaled pixels above the summary row, as in ListView_Recordings_Click.
        Base.Height = Controls.Find("Panel" & (CurrentLineTotal + 1), True)(0).Top - ScaleUp(72, True)
        ' ShowGradeNo picks the current row and is then cleared, so the next start is treated as a
        ' fresh page unless it is set again.
        CurrentLine = ShowGradeNo
        ShowGradeNo = 0
        ShowCurrentLine()
    End Sub

    Private Sub Button_Mark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Mark.Click
        ' With ShowGradeNo set, the tick skips opening or playing the task and only lays out the
        ' rows, with row 1 current.
        ShowGradeNo = 1
        Timer_Play_Display.Start()
    End Sub

    Private Sub Button_Listen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Listen.Click
        ' The recording is the task name plus .mp3, in the selected student's exercise folder.
        SoundPlayer.URL = StudentFolder() & "\" & SelectedExercise & "\" & Label_Task.Text & ".mp3"
        SoundPlayer.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' The student's text opens in Pad to be corrected; closing Pad saves the corrections over it,
    ''' signed, and brings the grades (EnterGrades).
    ''' </summary>
    Private Sub Button_DisplayText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DisplayText.Click
        Pad.Owner = Me
        ' The file is loaded by the task's full name, and FileToSave names the same file, so the
        ' corrections replace it.
        Pad.RichTextBox1.LoadFile(StudentFolder() & "\" & SelectedExercise & "\" & Label_Task.Text)
        Pad.Correction = True
        Pad.EnterGrades = True
        Pad.TaskName = Label_Task.Text
        Pad.FileToSave = StudentFolder() & "\" & SelectedExercise & "\" & Label_Task.Text
        Pad.NoConfirmation = True
        Pad.Button_ClosePad.Show()
        Pad.ShowDialog()
    End Sub

    Private Sub Button_Volume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Volume.Click
        ' The volume window is owned by this form and shown without blocking, so marking can go on
        ' while it is open.
        Volume_Controls.Owner = Me
        Volume_Controls.BackColor = Me.BackColor
        Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Mauve
        Volume_Controls.Show()
    End Sub

    Private Sub Button_Back4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back4.Click
        ' The recording is stopped before leaving the marking page.
        SoundPlayer.Ctlcontrols.stop()
        Transition(2)
    End Sub

    Private Sub Button_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Update.Click
        UpdateGradesFile()
    End Sub

    ''' <summary>
    ''' A close outside a transition also closes Start (FormClosing), which ends the program.
    ''' </summary>
    Private Sub Button_Quit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Quit3.Click, Button_Quit4.Click
        Transitioning = False
        Close()
    End Sub

    ''' <summary>
    ''' Each counter moves its row's mark one step, between 0 and the row's total or along the
    ''' grade list, and makes that row the current one.
    ''' </summary>
    Private Sub Button_Counter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CounterUp1.Click, Button_CounterUp2.Click, Button_CounterUp3.Click, Button_CounterUp4.Click, Button_CounterUp5.Click, Button_CounterUp6.Click, Button_CounterUp7.Click, Button_CounterUp8.Click, Button_CounterUp9.Click, Button_CounterDown1.Click, Button_CounterDown2.Click, Button_CounterDown3.Click, Button_CounterDown4.Click, Button_CounterDown5.Click, Button_CounterDown6.Click, Button_CounterDown7.Click, Button_CounterDown8.Click, Button_CounterDown9.Click
        ' The row number is the last character of the button's name, so counters exist only for
        ' rows 1 to 9.
        Dim No As Byte = Val(sender.Name.Substring(sender.Name.Length - 1))
        Dim Mark As Control = Controls.Find("Label_Mark" & No, True)(0)
        ' An "Up" in the name adds one step; every other counter takes one away.
        Dim StepNo As Integer = If(InStr(sender.Name, "Up") > 0, 1, -1)
        If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
            ' Numeric marks are read with "." as the separator: "14,5" under a comma separator
            ' becomes 14.5, and Up gives 15.5, which is accepted while it stays between 0 and the
            ' row total after its "/". An empty mark counts as 0.
            Dim Value As Double = Val(Mark.Text.Replace(TheSeparator, ".")) + StepNo
            If Value >= 0 And Value <= Val(Controls.Find("Label_Total" & No, True)(0).Text.Substring(1)) Then Mark.Text = Value Else Beep()
        Else
            ' A grade moves one place along its system's converter list and must stay within that
            ' list; outside it, the mark is kept and only a beep is given.
            Dim Value As Integer = GradeToNumber(Mark.Text) + StepNo
            Dim Grades As ListBox = If(GradeSystem = 2, ListBox_ConverterLetters, If(GradeSystem = 4, ListBox_ConverterGerman, ListBox_ConverterUS))
            If Value >= 0 And Value < Grades.Items.Count Then Mark.Text = NumberToGrade(Value) Else Beep()
        End If
        ' The row whose counter was used becomes the current row and is highlighted.
        CurrentLine = No
        ShowCurrentLine()
    End Sub

    ''' <summary>
    ''' Writes the task's grade rows into its block of sol.hen (a "r" header for written work, "e"
    ''' for a recording, then "label,mark,total" rows), with the task's mark: the marks over their
    ''' totals on the system's scale, or the average place of the grades. The exercise's mark, the
    ''' average of its ExercisesToMark tasks, goes into do.hen. Line 0 of each file is its encrypted
    ''' total, as the readers check it.
    ''' </summary>
    Public Sub UpdateGradesFile()
        Dim IsNumber As Boolean = GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5
        Dim Rows As New List(Of String)
        Dim Sum, Totals As Double
        Dim Count As Integer
        ' Each grade row is saved as "label,mark,total", with "." as the decimal separator and the
        ' "/" dropped; empty marks are saved but not counted.
        For I = 1 To CurrentLineTotal
            Dim Mark As String = Controls.Find("Label_Mark" & I, True)(0).Text.Replace(TheSeparator, ".")
            Dim Total As String = Controls.Find("Label_Total" & I, True)(0).Text.Replace("/", "")
            Rows.Add(Controls.Find("Label" & I, True)(0).Text & "," & Mark & "," & Total)
            If Mark <> Nothing Then
                Count += 1
                If IsNumber Then
                    Sum += Val(Mark)
                    Totals += Val(Total)
                Else
                    Sum += GradeToNumber(Mark)
                End If
            End If
        Next
        ' With no mark entered, nothing is written and a beep is the only response.
        If Count = 0 Then
            Beep()
            Exit Sub
        End If
        Dim TaskMark As String
        If IsNumber Then
            ' Numeric systems scale the sum of marks over the sum of totals to 20, 10 or 30 and
            ' round to one decimal: on /20, marks 8/10 and 3/5 give 11 / 15 * 20 = 14.666...,
            ' stored as "14.7".
            TaskMark = CStr(Math.Round(Sum / Totals * Choose(GradeSystem, 20, 0, 10, 0, 30), 1)).Replace(TheSeparator, ".")
        Else
            ' Other systems average the grade places; NumberToGrade's whole-number parameter
            ' rounds the average, so places 2 and 5 give 3.5, which becomes 4.
            TaskMark = NumberToGrade(Sum / Count)
        End If

        Dim SolHen As String = StudentFolder() & "\" & SelectedExercise & "\sol.hen"
        Dim Lines As New List(Of String)
        ' The existing lines are kept, split at carriage returns and trimmed, so the other tasks'
        ' blocks survive the rewrite.
        If File.Exists(SolHen) Then
            For Each Line As String In ReadThisFile(SolHen).Split(Chr(13))
                Lines.Add(Line.Trim)
            Next
        End If
        ' This is the block position ListView_Recordings_Click reads: index * 10 + 9, shifted past
        ' all the written tasks' blocks for a recording.
        Dim TaskLine As Integer = TaskIndex * 10 + 9
        If TaskList Is ListView_Recordings Then TaskLine += ListView_WrittenWork.Items.Count * 10
        ' Blank lines are added until this task's ten lines fit and the file reaches the length of
        ' ExercisesToMark blocks.
        While Lines.Count < TaskLine + 10 Or Lines.Count < ExercisesToMark * 10 + 9
            Lines.Add("")
        End While
        ' The header letter is the one the reader strips: "e," for a recording and "r," for
        ' written work, followed by the task's mark.
        Lines(TaskLine) = If(TaskList Is ListView_Recordings, "e,", "r,") & TaskMark
        ' All nine lines after the header are rewritten, blank after the last row, so the reader's
        ' run of rows ends where the new rows end.
        For I = 1 To 9
            Lines(TaskLine + I) = If(I <= Rows.Count, Rows(I - 1), "")
        Next
        Lines(0) = psEncrypt(CStr(GetSolHenTotal(Lines.ToArray)).Replace(TheSeparator, "."), MarksKey)
        WriteThisFile(SolHen, Join(Lines.ToArray, vbCrLf))

        Dim ExerciseMark As String
        If IsNumber Then
            ' The exercise mark is the sol.hen total divided by ExercisesToMark, rounded to one
            ' decimal, or for grade systems the grade at that average place.
            ExerciseMark = CStr(Math.Round(GetSolHenTotal(Lines.ToArray) / ExercisesToMark, 1)).Replace(TheSeparator, ".")
        Else
            ExerciseMark = NumberToGrade(GetSolHenTotal(Lines.ToArray) / ExercisesToMark)
        End If
        ' The exercise's line in do.hen is replaced, or added after the others.
        Dim DoHen As String = StudentFolder() & "\do.hen"
        Dim Found As Boolean
        ' ListBox_Spare is only a scratch list for the lines; it is emptied before and after use.
        ListBox_Spare.Items.Clear()
        If File.Exists(DoHen) Then
            Dim Work As String = ReadThisFile(DoHen)
            For Each Line As String In Work.Split(Chr(13)).Skip(1)
                If Line.Trim.Split(",")(0) = SelectedExercise Then
                    Line = SelectedExercise & "," & ExerciseMark
                    Found = True
                End If
                If Line.Trim <> Nothing Then ListBox_Spare.Items.Add(Line.Trim)
            Next
        End If
        If Not Found Then ListBox_Spare.Items.Add(SelectedExercise & "," & ExerciseMark)
        Dim DoLines() As String = ListBox_Spare.Items.Cast(Of String).ToArray
        ListBox_Spare.Items.Clear()
        ' do.hen is rewritten whole: a fresh encrypted total over the kept lines, then one
        ' "exercise,mark" line each, ending with CRLF.
        WriteThisFile(DoHen, psEncrypt(CStr(GetDoHenTotal(DoLines)).Replace(TheSeparator, "."), MarksKey) & vbCrLf & Join(DoLines, vbCrLf) & vbCrLf)

        ' The task list, the summary row and the exercise mark label show the new marks with the
        ' local separator.
        TaskList.Items(TaskIndex).SubItems(1).Text = TaskMark.Replace(".", TheSeparator)
        Controls.Find("Label_Mark" & (CurrentLineTotal + 1), True)(0).Text = TaskMark.Replace(".", TheSeparator)
        Label_Mark.Text = ExerciseMark.Replace(".", TheSeparator)
        PlayOnList()
    End Sub
#End Region
End Class
