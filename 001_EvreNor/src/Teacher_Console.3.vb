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

    Public SelectedExercise As String
    Dim HoldResults As String
    '
    Private Sub Shared_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox_USB.DragEnter, ListBox_Perso.DragEnter, Bin.DragEnter
        ' Whatever item was last shown becomes the drag payload. Every drop target reads FileOut
        ' rather than the drag data.
        FileOut = FileNameToDisplay
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub Shared_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles ListBox_USB.GiveFeedback, ListBox_Perso.GiveFeedback, Bin.GiveFeedback
        ' The custom cursor is used only while a move is allowed; otherwise the default cursors
        ' stay.
        If (e.Effect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.UseDefaultCursors = False
            Cursor.Current = New Cursor(My.Resources.MDC.Handle)
        End If
    End Sub
    Private Sub Button_Back_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Back.Click
        Transition(0, False)
    End Sub
    Private Sub Button_Help_Click(sender As Object, e As EventArgs) Handles Button_Help.Click
        Help.Buttons_AV2.Hide()
        Help.Buttons_AV5.Hide()
        Help.Label_DragAndDrop.Show()
        Dim Helptxt As String = TextBox_Help.Text
        Dim SplitArray() As String
        ' Help text sections are separated by "§" in this order: French, English (default),
        ' Italian, Spanish, German.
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
        ' "marked" must be replaced before "mark". In the other order "marked" would become
        ' "gradeed".
        If DefaultLanguage = "ENGLISH_US" Then
            Helptxt = Helptxt.Replace("marked", "graded")
            Helptxt = Helptxt.Replace("mark", "grade")
        End If
        Help.Label_Txt.Text = Helptxt
        Help.Label_DragAndDrop.Show()
        ' The OK button and the drag-and-drop note sit 30 scaled pixels under the text. The dialog
        ' height follows the text height.
        Help.Button_OK.Top = Help.Label_Txt.Bounds.Bottom + ScaleUp(30, True)
        Help.Label_DragAndDrop.Top = Help.Button_OK.Top
        Help.Height = Help.Label_Txt.Height + ScaleUp(140, True)
        Help.ShowDialog()
    End Sub


    Private Sub Bin_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Bin.DragDrop
        ' Busy is also set during a background copy, so nothing is binned while a copy runs.
        If Not Busy Then
            Dim FNW As String
            Dim result As String
            Dim BinString As String
            Dim i As Integer
            Dim j As Integer
            Dim filepath As String
            ' Provenance 1 is the USB list and 2 is the personal-storage list. Any other value
            ' ignores the drop.
            If Provenance = 1 Then
                FNW = Path.GetFileNameWithoutExtension(FileOut)
                BinString = GetText(463, 0, False)
                BinString = BinString.Replace("$", FNW)
                result = ShowRequest(BinString, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                ' The answer is compared with the text of the confirming button, so this only
                ' matches in the current interface language.
                If result = GetText(190, 0, False) Then
                    Cursor.Current = Cursors.WaitCursor
                    Busy = True
                    i = ListBox_USB.FindString(FileOut)
                    ' The list entry is removed before the folder is deleted, so the list is
                    ' already updated if deletion fails.
                    ListBox_USB.Items.RemoveAt(i)
                    ListBox_USB.Update()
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
                    ' Personal-storage folders are deleted only if they exist.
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
        ' A left click loads the class. Any other button asks whether to delete the class under
        ' the pointer.
        If theKey = "Left" And ListBox_Classes.Items.Count > 0 Then
            SelectedClass = ListBox_Classes.SelectedItem
            getClassList(SelectedClass)
        Else
            Dim ClickIndex As Integer
            Dim ClassText As String
            Dim result As String
            Dim DeleteString As String
            ClickIndex = ListBox_Classes.IndexFromPoint(New Point(e.X, e.Y))
            ' IndexFromPoint returns -1 when the click is below the last item.
            If Not (ListBox_Classes.Items.Count = 0) And Not (ClickIndex = -1) Then
                ListBox_Classes.SelectedItem = ListBox_Classes.Items(ClickIndex)
                ClassText = CStr(ListBox_Classes.SelectedItem)
                DeleteString = GetText(464, 0, False)
                DeleteString = DeleteString.Replace("$", ClassText)
                result = ShowRequest(DeleteString, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                If result = GetText(190, 0, False) Then
                    Dim crs As Cursor
                    Dim filepath As String
                    crs = Cursor.Current
                    Cursor.Current = Cursors.WaitCursor
                    ListBox_Classes.Items.RemoveAt(ClickIndex)
                    ListBox_Classes.Update()
                    filepath = Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & ClassText
                    ' The class folder and all student work in it are deleted permanently,
                    ' bypassing the Recycle Bin.
                    My.Computer.FileSystem.DeleteDirectory(filepath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                    ' Falls back to the first remaining class so SelectedClass does not name the
                    ' deleted one.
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
        ' Copies only while Busy is set; Busy is cleared in RunWorkerCompleted.
        If Busy Then
            Dim bar As String = ""
            bar = System.IO.Path.GetFileName(FileOut)
            Dim src As String
            Dim dest As String
            Dim Choice As FileIO.UIOption
            Choice = FileIO.UIOption.AllDialogs
            ' TaskNo 1 copies from USB to personal storage; TaskNo 2 copies the other way.
            If TaskNo = 1 Then
                src = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & bar
                ' A non-empty Name2 copies under a new folder name. An empty Name2 counts as
                ' Nothing, so the original name is kept.
                If Name2 <> Nothing Then
                    dest = saverep & language & "\" & teacher & "\" & Name2
                Else
                    dest = saverep & language & "\" & teacher & "\" & bar
                End If
                ' AllDialogs lets Windows show progress and overwrite prompts. If the user
                ' cancels, no exception is raised.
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

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it, so the list boxes can be updated
    ''' here.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Dim bar As String = ""
        If FileOut <> Nothing Then
            bar = System.IO.Path.GetFileName(FileOut)
        End If
        Dim file As String
        If TaskNo = 1 Then
            ' After a renamed copy, the .jrd file inside the new folder is rewritten for its
            ' target location: 2 for personal storage, 1 for USB.
            If Name2 <> Nothing Then
                file = saverep & language & "\" & teacher & "\" & Name2 & "\" & FileOut & ".jrd"
                RewriteFile(file, 2)
            Else
                GetPersoFiles()
                PlayOnList()
                ListBox_Perso.Cursor = Cursors.Hand
            End If
        ElseIf TaskNo = 2 Then
            If Name2 <> Nothing Then
                file = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & Name2 & "\" & FileOut & ".jrd"
                RewriteFile(file, 1)
            Else
                PlayOnList()
                GetUSBFiles()
                ListBox_USB.Cursor = Cursors.Hand
            End If
        End If
        ' Busy is cleared only after the lists are refreshed, so no drop can act on a stale list.
        Busy = False
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub Button_NewProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_NewProject.Click
        Exercise_Viewer.Text = Button_NewProject.Text
        Exercise_Viewer.Width = ScaleUp(387, False)
        Exercise_Viewer.Height = ScaleUp(253, True)
        Exercise_Viewer.Panel_ExType.Show()
        Exercise_Viewer.ShowDialog()
    End Sub
    Private Sub Panel_Overlay3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Overlay3.VisibleChanged
        ' Showing the results overlay closes the exercise viewer and clears grade labels left over
        ' from the previous recording.
        If Panel_Overlay3.Visible Then
            Exercise_Viewer.Close()
            HideGradeLabels()
        End If
    End Sub
    Private Sub Button_Back3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back3.Click
        Transition(5, False)
        ListView_Recordings.Items.Clear()
        ListView_WrittenWork.Items.Clear()
        ' Cached results are dropped so the next class or student reloads them.
        HoldResults = Nothing
        HoldExerciseList = Nothing
    End Sub
    Private Sub ListView_Recordings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Recordings.Click
        Dim WS As Point = ListView_Recordings.PointToClient(Cursor.Position) 'returns x and y
        If Not IsNothing(WS) Then
            Dim Elem As ListViewItem = ListView_Recordings.GetItemAt(WS.X, WS.Y)
            Dim index As Integer = ListView_Recordings.SelectedIndices(0) 'index is the actual number of the selection, not the constant
            If Not IsNothing(Elem) Then
                Button_DisplayText.Hide()
                Button_Volume.Show()
                Label_Name.Text = Student
                Dim Half = CInt(Label_Name.Width / 2)
                ' Centers the student name on x = 465 (scaled). Its background button extends 13
                ' scaled pixels past the label on each side.
                Label_Name.Left = ScaleUp(465, False) - Half
                Button_NameBackground.Width = Label_Name.Width + ScaleUp(26, False)
                Button_NameBackground.Left = Label_Name.Left - ScaleUp(13, False)
                Dim ExerciseName As String = ListView_Recordings.Items(index).Text
                ' Only .mp3 names lose their extension; other item texts are shown unchanged.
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
                        ' String.Split has no String overload here, so only the first character
                        ' (carriage return) is used as the separator. Each piece after the first
                        ' keeps its line feed, which is why every line read from split is trimmed.
                        Dim split() As String = Result.Split(CStr(vbCrLf))
                        Dim FivePer As Integer
                        FivePer = ListView_WrittenWork.Items.Count * 10
                        If Not index = 0 Then
                            ' Both branches give 10 * index + 9, so each recording owns a ten-line
                            ' block in sol.hen. Written-work items come first, ten lines each. For
                            ' example, with 3 written-work items, recording 2 starts at 20 + 9 +
                            ' 30 = 59.
                            index = index * 10 - 1 + 10
                        Else
                            index = 9
                        End If
                        index = index + FivePer
                        ' Focus moves to Label_Mark1 before the grade rows are refilled.
                        Label_Mark1.Focus()
                        ' A blank header line means this recording has no grades yet. Comparing
                        ' with Nothing is also true for an empty string.
                        If Not split(index).Trim = Nothing Then
                            Dim splitMark(3) As String
                            Dim extractvar As String = ""
                            Dim CurrentLine As String = split(index).Trim
                            ' Drops the first two characters of the header. The rest becomes the
                            ' default mark for the "new entry" row.
                            extractvar = CurrentLine.Substring(2, CurrentLine.Length - 2)
                            ' Marks are stored with a dot and shown with TheSeparator.
                            extractvar = extractvar.Replace(".", TheSeparator)
                            ' Grade lines are "label,mark,total" and a block ends at a blank line.
                            ' A blank second line means exactly one grade line.
                            If split(index + 2).Trim = Nothing Then 'then only 1 line
                                CurrentLineTotal = 1 'zero breaks everything
                                CurrentLine = split(index + 1).Trim
                                splitMark = CurrentLine.Split(",")
                                Label1.Text = splitMark(0).Trim
                                Label1.Cursor = Cursors.Default
                                Label_Total1.Cursor = Cursors.Default
                                Label_Mark1.Text = splitMark(1).Trim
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
                                ' Each pass fills the next PanelN with one grade line, so ctrlnbr
                                ' ends equal to the number of grade lines read. Controls.Find
                                ' expects Panel1, Panel2, ... with matching LabelN, Label_MarkN
                                ' and Label_TotalN children.
                                While Not (index = 8 Or split(index + 1).Trim = Nothing) 'the longest line possible is 5 * vbCrLf. index starts typically on 9 or 19 or some multiple of 10.
                                    index = index + 1
                                    ctrlnbr = ctrlnbr + 1
                                    CurrentLine = split(index).Trim
                                    splitMark = CurrentLine.Split(",")
                                    CName = "Panel" & ctrlnbr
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
                                ' The panel after the last filled one becomes the editable "new
                                ' entry" row. CurrentLineTotal must match the filled count,
                                ' because Panel(CurrentLineTotal + 1) is looked up again below.
                                CurrentLineTotal = CByte(ctrlnbr)
                                ctrlnbr = ctrlnbr + 1
                                CName = "Panel" & ctrlnbr
                                Dim FoundControl2() = Me.Controls.Find(CName, True)
                                FoundControl2(0).Visible = True
                                ' Base is sized to end 72 scaled pixels above the first unused
                                ' panel, so it grows with the number of grade lines.
                                Base.Height = FoundControl2(0).Top - ScaleUp(72, True)
                                For Each Child As Control In FoundControl2(0).Controls
                                    If Child.Name = "Label" & ctrlnbr Then
                                        Child.Cursor = Cursors.Default
                                        Child.Text = GetText(183, 0, False)   '"Nouvelle entrée"
                                    ElseIf Child.Name = "Label_Mark" & ctrlnbr Then
                                        Child.Text = extractvar
                                        Child.Cursor = Cursors.Default
                                    ElseIf Child.Name = "Label_Total" & ctrlnbr Then
                                        ' Grade systems 1, 3 and 5 are out of 20, 10 and 30. Every
                                        ' other system shows no total.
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

                ' With no grades, CurrentLineTotal is 0 and this resolves to Panel1.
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
End Class
