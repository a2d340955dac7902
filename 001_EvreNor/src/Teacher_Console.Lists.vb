' Handles the teacher console's personal exercise list, portable-drive list and class list of
' students. A mouse press on the personal or portable list records in Provenance where a drag
' began and starts it. The drop handler reads Provenance: it opens or renames an exercise, or it
' sets TaskNo and Busy and hands a copy to BackgroundWorker1. Hovering over any list shows the
' item's text in a shadowed floating label, which is cleared when the mouse leaves. A left click
' on the class list shows a student's exercises and marks, and any other button offers to delete
' the student.
Partial Public Class Teacher_Console
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text of the item under the mouse, set by each MouseMove handler just before it calls
    ''' DisplayNames.
    ''' </summary>
    Dim FileNameToDisplay As String
    ''' <summary>
    ''' Text the floating label was last given; DisplayNames compares against it, and
    ''' Shared_MouseLeave empties it.
    ''' </summary>
    Dim NameToDisplay As String
    ''' <summary>
    ''' Name of the selected student, used in every student folder path and in the decryption key in
    ''' ShowExercises; emptied after the student is deleted.
    ''' </summary>
    Public Student As String
    ''' <summary>
    ''' Raised just before BackgroundWorker1 starts; both copy branches exit at once while it is
    ''' true, so a second drop cannot start the worker again.
    ''' </summary>
    Public Busy As Boolean
    ''' <summary>
    ''' Source of the current drag, set on mouse down: 2 for the personal list, 1 for the portable
    ''' list. Any other value, such as the initial 0, makes a drop beep.
    ''' </summary>
    Dim Provenance As Byte
    ''' <summary>
    ''' Set before RunWorkerAsync: 1 for a copy from the portable list into the personal list, 2 for
    ''' a copy from the personal list to the portable list.
    ''' </summary>
    Dim TaskNo As Byte
#Region "Class List and portable"

    ''' <summary>
    ''' Drop onto the personal list. A drag that started there opens the exercise, or renames it
    ''' after a right-button press. A drag from the portable list copies that exercise in, after
    ''' checking its file count and resolving a name clash.
    ''' </summary>
    Private Sub ListBox_Perso_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox_Perso.DragDrop
        Dim dest As String
        Dim preparation As String
        If Provenance = 2 Then
            ' FileInDirectory gives the exercise file inside the dragged folder; both the rename
            ' and the open work from that file.
            dest = FileInDirectory(saverep & language & "\" & teacher & "\" & FileOut)
            ' Cleared before renaming, so the next drop from this list opens normally unless the
            ' right button is pressed again.
            If NameChange Then
                NameChange = False
                ChangeExerciseName(dest)
                Exit Sub
            End If
            NewFileName = saverep & language & "\" & teacher & "\" & FileOut
            Dim test As String = OpenExercise(dest)
            ' OpenExercise returns comma-separated fields. The second is a count: 0 and anything
            ' above 1 each show their own message and stop, so only 1 goes on.
            Dim array As String() = test.Split(",")
            If array(1) = 0 Then
                ShowRequest(GetText(535, 0, False), "&OK", "", "", False, 0)
                Exit Sub
            ElseIf array(1) > 1 Then
                ShowRequest(GetText(236, 1, False), "&OK", "", "", False, 0)
                Exit Sub
            End If

            ' The first field picks the view. For example, "2,1" calls Transition(3) with IsVideo
            ' False, "1,1" calls Transition(4), and any other first value calls Transition(3) with
            ' IsVideo True.
            If array(0) = 1 Then
                Transition(4, True)
            ElseIf array(0) = 2 Then
                IsVideo = False
                Transition(3, True)
            Else
                IsVideo = True
                Transition(3, True)
            End If

        ElseIf Provenance = 1 Then 'From Portable
            If Busy = True Then
                Exit Sub
            End If
            Dim tmp As String
            Dim tmp2 As String
            Dim tmp3 As String
            Dim tmp4 As Byte
            Dim ChoiceW As String
            ' tmp is the dragged name without extension; tmp2 is its folder in the portable
            ' drive's preps area.
            tmp = System.IO.Path.GetFileNameWithoutExtension(FileOut)
            tmp2 = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & tmp
            dest = FileInDirectory(tmp2)
            ' CheckFile2 uses the same rule and messages as the count check above: 0 or more than
            ' 1 stops the copy.
            tmp4 = CheckFile2("", tmp, dest)
            If tmp4 > 1 Then
                ShowRequest(GetText(236, 1, False), "&OK", "", "", False, 0)
                Exit Sub
            ElseIf tmp4 = 0 Then
                ShowRequest(GetText(535, 0, False), "&OK", "", "", False, 0)
                Exit Sub
            End If
            tmp3 = saverep & language & "\" & teacher & "\" & tmp
            ' A personal folder of the same name offers overwrite, rename or cancel. Overwrite
            ' removes the exercise file and then the folder. Rename keeps the new name in Name2,
            ' and Name2 stays empty when there is no clash.
            If System.IO.Directory.Exists(tmp3) Then
                preparation = GetText(163, 0, False)
                preparation = preparation.Replace("$", tmp)
                ChoiceW = ShowRequest(preparation, GetText(220, 0, False), GetText(221, 0, False), GetText(334, 0, False), False, 0)

                ' A closed dialog (Nothing), the cancel label or a literal "Cancel" all abort
                ' before anything is deleted.
                If ChoiceW = Nothing Or ChoiceW = GetText(334, 0, False) Or ChoiceW = "Cancel" Then
                    Exit Sub
                ElseIf ChoiceW = GetText(220, 0, False) Then
                    dest = saverep & language & "\" & teacher & "\" & tmp & "\" & tmp & ".jrd"
                    If System.IO.File.Exists(dest) Then
                        ' Attributes are reset first because File.Delete refuses a read-only file,
                        ' and RewriteFile leaves exercise files read-only.
                        System.IO.File.SetAttributes(dest, System.IO.FileAttributes.Normal)
                        System.IO.File.Delete(dest)
                    End If
                    DeleteExercise(saverep & language & "\" & teacher & "\" & tmp)
                ElseIf ChoiceW = GetText(221, 0, False) Then
                    Name2 = NewName(saverep & language & "\" & teacher, tmp, False)
                    If Name2 = "Cancel" Or Name2 = vbNullString Then
                        Exit Sub
                    End If
                End If
            Else
                Name2 = vbNullString
            End If

            'Now erase the thumb file before copying
            If System.IO.File.Exists(tmp2 & "\Thumbs.db") Then
                ' Reset to Normal first so the delete is not refused for a read-only file.
                System.IO.File.SetAttributes(tmp2 & "\Thumbs.db", System.IO.FileAttributes.Normal)
                System.IO.File.Delete(tmp2 & "\Thumbs.db")
            End If

            ' Busy and the wait cursors are set before the worker starts. Drops then stop at the
            ' Busy check until Busy is lowered again.
            Busy = True
            Me.Cursor = Cursors.WaitCursor
            ListBox_Perso.Cursor = Cursors.WaitCursor
            TaskNo = 1
            BackgroundWorker1.RunWorkerAsync()
        Else
            ' No valid source, for example a drop before any press on either list.
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' IndexFromPoint returns -1 over empty space below the items, so no label is shown there.
    ''' </summary>
    Private Sub ListBox_Perso_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_Perso.MouseMove
        'show the name of the item
        Dim index As String = ListBox_Perso.IndexFromPoint(New Point(e.X, e.Y))
        If index >= 0 Then
            If Not ListBox_Perso.Items(index) = Nothing Then
                FileNameToDisplay = ListBox_Perso.Items(index).ToString()
                ' The label is placed from the mouse's Y position, so it follows the pointer down
                ' the list.
                DisplayNames(ListBox_Perso, e.Y)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drop onto the portable list. Only a drag from the personal list copies, into the portable
    ''' preps folder; any other source beeps.
    ''' </summary>
    Private Sub ListBox_USB_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox_USB.DragDrop
        If Busy = True Then
            Exit Sub
        End If
        'Drag and drop means copy
        If Provenance = 2 Then 'From Perso in this application
            'Check if student already has the same exercise and ask if overwrite, cancel or rename
            Dim dest, tmp2 As String
            Dim preparation As String
            Dim ChoiceW As String
            ' dest is the dragged exercise's personal folder, the source of the copy.
            dest = saverep & language & "\" & teacher & "\" & FileOut
            'Now erase the thumb file before copying
            If System.IO.File.Exists(dest & "\Thumbs.db") Then
                System.IO.File.SetAttributes(dest & "\Thumbs.db", System.IO.FileAttributes.Normal)
                System.IO.File.Delete(dest & "\Thumbs.db")
            End If
            ' tmp2 is where the exercise would land on the portable drive; an existing folder
            ' there is a name clash.
            tmp2 = Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\" & CStr(FileOut)

            If System.IO.Directory.Exists(tmp2) Then
                preparation = GetText(163, 0, False)
                preparation = preparation.Replace("$", FileOut)
                ChoiceW = ShowRequest(preparation, GetText(220, 0, False), GetText(221, 0, False), GetText(334, 0, False), False, 0)
                If ChoiceW = vbNullString Or ChoiceW = GetText(334, 0, False) Or ChoiceW = "Cancel" Then
                    Exit Sub
                ElseIf ChoiceW = GetText(220, 0, False) Then 'Overwrite (first delete the existing one)
                    ' Overwrite here deletes only the portable folder, not a separate exercise
                    ' file first.
                    DeleteExercise(tmp2)
                ElseIf ChoiceW = GetText(221, 0, False) Then 'Rename
                    ' A renamed copy takes a name free in the portable preps folder; an empty
                    ' Name2 means no rename.
                    Name2 = NewName(Drive_Name & "Branelio\" & teacher & "\" & language & "\preps\", CStr(FileOut), False)
                    If Name2 = "Cancel" Or Name2 = vbNullString Then
                        Exit Sub
                    End If
                End If
            Else
                Name2 = vbNullString
            End If
            Busy = True
            ' TaskNo 2 marks this copy direction for the worker.
            TaskNo = 2
            Me.Cursor = Cursors.WaitCursor
            ListBox_USB.Cursor = Cursors.WaitCursor
            BackgroundWorker1.RunWorkerAsync()
        Else
            Beep()
        End If
    End Sub
    Private Sub ListBox_USB_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_USB.MouseMove
        'show the name of the item
        Dim index As String = ListBox_USB.IndexFromPoint(New Point(e.X, e.Y))
        If index >= 0 Then
            If Not ListBox_USB.Items(index) = Nothing Then
                FileNameToDisplay = ListBox_USB.Items(index).ToString()
                DisplayNames(ListBox_USB, e.Y)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A left click only shows exercises. Any other button selects the item under the pointer and
    ''' asks twice before deleting that student's folder and removing the item from the list.
    ''' </summary>
    Private Sub ListBox_ClassList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_ClassList.MouseDown
        'Determine the ListBox item at the mouse
        If e.Button.ToString = "Left" Then
            ShowExercises()
            Exit Sub
        End If
        Dim index As Integer
        index = ListBox_ClassList.IndexFromPoint(New Point(e.X, e.Y))

        'You'll wan to verify that the index is not bogus. ListBox
        'returns - 1 if you click in empty space below the items.
        If index <> -1 Then
            Dim response As String
            Dim tmp As String
            ListBox_ClassList.SelectedItem = ListBox_ClassList.Items(index)
            Student = ListBox_ClassList.SelectedItem
            tmp = GetText(289, 1, False)
            tmp = tmp.Replace("#", vbCrLf)
            response = ShowRequest(tmp, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
            If response = vbNullString Or response = "Cancel" Then
                Exit Sub
            ElseIf response = GetText(190, 0, False) Then 'Do you really want ?
                ' The second question names the student by putting Student in place of "$".
                tmp = GetText(260, 0, False)
                tmp = tmp.Replace("$", Student)
                response = ShowRequest(tmp, GetText(90, 0, False), GetText(334, 0, False), "", False, 0)
                If response = GetText(90, 0, False) Then
                    ListBox_ClassList.Cursor = Cursors.WaitCursor
                    Me.Cursor = Cursors.WaitCursor
                    'delete the exercises before deleting the folder (because the exercise file delete may not have been executed, particularly if in progress)
                    Dim Strfolders() As String
                    Dim Strfolder As String
                    Dim i As Integer
                    ' A student's folder sits under teacher, language, CurrentYear and
                    ' SelectedClass on the portable drive; each exercise is a subfolder of it.
                    Strfolder = Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student
                    Strfolders = System.IO.Directory.GetDirectories(Strfolder)
                    If Strfolders.Length <> 0 Then
                        For i = 0 To Strfolders.Length - 1
                            DeleteExercise(Strfolders(i).Trim)
                        Next
                    End If
                    DeleteExercise(Strfolder)
                    ListBox_ClassList.SuspendLayout()
                    ' The item is removed at the clicked index instead of reloading the list, so
                    ' the list stays in step with the deleted folder.
                    ListBox_ClassList.Items.RemoveAt(index)
                    ListBox_ClassList.ResumeLayout()
                    ListBox_ClassList.Update()
                    PlayBinned()
                    Student = vbNullString
                    ListBox_ClassList.Cursor = Cursors.Hand
                    Me.Cursor = Cursors.Default
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills Exercise_Viewer with one row per exercise folder of the selected student, with its
    ''' mark when do.hen has one. It then compares GetDoHenTotal's total with the encrypted total on
    ''' do.hen's first line and warns when they differ, before showing the viewer modally. It stops
    ''' with no viewer when no student is selected or no folders exist.
    ''' </summary>
    Private Sub ShowExercises()
        Dim response As String
        Dim tmp3() As String
        Dim Strfolders() As String
        Dim test2 As String
        Dim items(2) As String
        Dim LinesList() As String
        Dim TestNote As String = ""
        Dim R As String = ""
        Dim TheFolder As String = Nothing
        Dim i, j As Integer
        Dim lvt As ListViewItem
        Dim IsNote As Boolean
        Student = ListBox_ClassList.SelectedItem
        If Student = vbNullString Then
            Exit Sub
        End If
        Exercise_Viewer.ListView_Exercises.Items.Clear()
        If System.IO.File.Exists(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student & "\" & "do.hen") Then
            TestNote = ReadThisFile(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student & "\" & "do.hen", False)
        End If
        'Necessary to loop twice because of a wierd behaviour of the GetDirectories that stops returning anything after a while without any apparent reason???
        Strfolders = System.IO.Directory.GetDirectories(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student)

        If Strfolders.Length = 0 Then
            ShowRequest(GetText(36, 0, False), "&OK", "", "", False, 0)
            Exit Sub
        End If

        For i = 0 To Strfolders.Length - 1
            ' Only the last path segment is kept, so rows show and match bare folder names.
            Strfolders(i) = System.IO.Path.GetFileName(Strfolders(i))
        Next
        If System.IO.File.Exists(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student & "\" & "do.hen") Then
            TestNote = ReadThisFile(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student & "\" & "do.hen", False)
        End If
        'Necessary to loop twice because of a wierd behaviour of the GetDirectories that stops returning anything after a while without any apparent reason???
        Strfolders = System.IO.Directory.GetDirectories(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student)

        If Strfolders.Length = 0 Then
            ShowRequest(GetText(36, 0, False), "&OK", "", "", False, 0)
            Exit Sub
        End If
        For j = 0 To Strfolders.Length - 1
            Strfolders(j) = System.IO.Path.GetFileName(Strfolders(j))
        Next

        If TestNote <> vbNullString Then
            ' Splitting on CR alone leaves an LF at the start of each later line; Trim removes it
            ' before matching.
            LinesList = TestNote.Split(Chr(13))
        Else
            LinesList = Nothing
        End If
        For i = 0 To Strfolders.Length - 1
            R = Nothing
            TheFolder = Strfolders(i).Trim
            If TestNote <> vbNullString Then
                LinesList = TestNote.Split(Chr(13))
                For j = 0 To LinesList.Length - 1
                    ' The mark is the second field of the first line starting with "folder,". For
                    ' example, "Ex1, 12.5" gives R = "12.5".
                    If LinesList(j).Trim.StartsWith(TheFolder & ",", StringComparison.Ordinal) Then
                        tmp3 = LinesList(j).Trim.Split(",")
                        R = tmp3(1).Trim
                        ' IsNote becomes true once any folder has a real mark, meaning not "0.0"
                        ' or "00" and without "(". It is never reset inside the loop.
                        If R <> "0.0" And R <> "00" And InStr(R, "(") <= 0 Then
                            IsNote = True
                        End If
                        Exit For
                    End If
                Next
            End If
            If R <> vbNullString Then
                items(0) = TheFolder
                ' Marks are stored with a point and shown with TheSeparator: when it is ",",
                ' "12.5" shows as "12,5".
                items(1) = R.Replace(".", TheSeparator)
            Else
                items(0) = TheFolder
                ' A folder with no line in do.hen gets an empty mark cell.
                items(1) = Nothing
            End If
            lvt = New ListViewItem(items)
            Exercise_Viewer.ListView_Exercises.Items.Add(lvt)
        Next

        If TestNote <> vbNullString Then
            ' The computed total is brought back to point form. When TheSeparator is ",", "25,5"
            ' becomes "25.5", and a total without a separator, such as "25", becomes "25.0".
            test2 = GetDoHenTotal(LinesList)
            If InStr(test2, TheSeparator) > 0 Then
                test2 = test2.Replace(TheSeparator, ".")
            Else
                test2 = test2 & ".0"
            End If
            ' The first line holds the stored total, encrypted. The key is "X1" plus the first
            ' five characters of the student's name when it is longer than four, otherwise a fixed
            ' key.
            response = LinesList(0).Trim
            If response <> vbNullString Then

                If Student.Length > 4 Then
                    response = psDecrypt(response, "X1" & Student.Substring(0, 5))
                Else
                    response = psDecrypt(response, "nunuche")
                End If
                ' A whole decrypted total such as "25" becomes "25.0" to match test2; "00" and
                ' bracketed values are left as they are.
                If response <> "00" And InStr(response, ".") <= 0 And InStr(response, "(") <= 0 Then
                    response = response & ".0"
                End If
                ' A stored 0.0 while some folder has a real mark is a warning. Otherwise "00",
                ' "(F)", "(E)" and "(6)" count as 0.0, and any remaining difference from the
                ' computed total warns with the do.hen path.
                If response = "0.0" And IsNote Then
                    ShowRequest(GetText(538, 0, False), "&OK", "", "", False, 0)
                ElseIf response <> vbNullString Then
                    If response = "00" Or response = "(F)" Or response = "(E)" Or response = "(6)" Then
                        response = "0.0"
                    End If
                    If test2 <> response Then
                        ShowRequest(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student & "\do.hen" & vbCrLf & GetText(538, 0, False), "", "", "", False, 0)
                    End If
                End If
            Else
                ' An empty first line in a non-empty do.hen also warns.
                ShowRequest(GetText(538, 0, False), "&OK", "", "", False, 0)
            End If
        End If

        Exercise_Viewer.Text = Student & " - " & GetText(425, 0, False)
        ' Position and size go through ScaleUp. The list sits at 21 under the menu strip, and
        ' ShowDialog blocks until the viewer closes.
        Exercise_Viewer.Top = ScaleUp(40, True)
        Exercise_Viewer.Left = ScaleUp(400, False)
        Exercise_Viewer.Width = ScaleUp(510, False)
        Exercise_Viewer.Height = ScaleUp(630, True)
        Exercise_Viewer.ListView_Exercises.Height = ScaleUp(628, True)
        Exercise_Viewer.MenuStrip1.Show()
        Exercise_Viewer.ListView_Exercises.Top = 21
        Exercise_Viewer.ShowDialog()
    End Sub
    Private Sub ListBox_ClassList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_ClassList.MouseMove
        'show the name of the item
        Dim index As String = ListBox_ClassList.IndexFromPoint(New Point(e.X, e.Y))
        If index >= 0 Then
            If Not ListBox_ClassList.Items(index) = Nothing Then
                FileNameToDisplay = ListBox_ClassList.Items(index).ToString()
                DisplayNames(ListBox_ClassList, e.Y)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Redraws only when the text changes, so repeated moves over one item do nothing. The label
    ''' sits at the list's right edge plus one scaled pixel, ScaleUp(235) below the mouse Y. The
    ''' shadow copies its size, offset 4 right and 5 down, and both are hidden while they move.
    ''' </summary>
    Private Sub DisplayNames(ByVal TheListBox As System.Windows.Forms.ListBox, ByVal TopPos As Integer)
        NameToDisplay = FileNameToDisplay
        If DisplayName.Text <> NameToDisplay Then
            DisplayName_Shadow.Hide()
            DisplayName.Hide()
            DisplayName.Text = NameToDisplay
            DisplayName.Top = TopPos + ScaleUp(235, True)
            DisplayName.Left = CInt(TheListBox.Left + TheListBox.Width) + ScaleUp(1, False)
            DisplayName_Shadow.Width = DisplayName.Width
            DisplayName_Shadow.Height = DisplayName.Height
            DisplayName_Shadow.Left = DisplayName.Left + ScaleUp(4, False)
            DisplayName_Shadow.Top = DisplayName.Top + ScaleUp(5, True)
            DisplayName.Show()
            DisplayName_Shadow.Show()
            Me.Update()
        End If
    End Sub

    'I don't know which one clicked, hide both
    Private Sub Shared_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_USB.MouseLeave, ListBox_Perso.MouseLeave, ListBox_ClassList.MouseLeave
        ' Emptying the text makes the next hover redraw, even over the same item, because
        ' DisplayNames compares against it.
        DisplayName_Shadow.Hide()
        DisplayName.Hide()
        DisplayName.Text = vbNullString
        NameToDisplay = vbNullString
    End Sub
    ''' <summary>
    ''' Shared by the personal and portable lists: records the source in Provenance and starts a
    ''' drag. DoDragDrop returns only when the drag ends, so the drop handler runs first. The
    ''' handlers read Provenance and FileOut, not the drag data.
    ''' </summary>
    Private Sub Shared_MouseDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_USB.MouseDown, ListBox_Perso.MouseDown
        Dim nomSender As Object = sender
        NameChange = False
        Select Case sender.name
            Case "ListBox_Perso"
                If e.Button = System.Windows.Forms.MouseButtons.Right Then
                    ' A right-button drag on the personal list renames instead of opening when
                    ' dropped on the same list.
                    NameChange = True
                End If
                Provenance = 2
            Case "ListBox_USB"
                Provenance = 1
        End Select
        'Process the control for the Drag operation
        nomSender.DoDragDrop(nomSender, DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Renames a personal exercise: its folder takes the name asked for, then RewriteFile makes the
    ''' exercise file match it.
    ''' </summary>
    Public Sub ChangeExerciseName(ByVal JrdFile As String)
        ' With JrdFile "C:\A\T\Ex1\Ex1.jrd", InStrRev gives the 1-based position of the last
        ' backslash, 11. Home is then "C:\A\T\Ex1", Parent "C:\A\T" and OldName "Ex1".
        Dim Home As String = JrdFile.Substring(0, InStrRev(JrdFile, "\") - 1)
        Dim Parent As String = Home.Substring(0, InStrRev(Home, "\") - 1)
        Dim OldName As String = Home.Substring(Parent.Length + 1)
        Dim TheName As String = NewName(Parent, OldName, True)
        ' Nothing is moved on cancel or an empty name.
        If TheName = "Cancel" Or TheName = Nothing Then Exit Sub
        IO.Directory.Move(Home, Parent & "\" & TheName)
        ' After the move, the file still has its old name inside the renamed folder, which is the
        ' state RewriteFile expects. Place 2 refreshes the personal list.
        RewriteFile(Parent & "\" & TheName & "\" & OldName & ".jrd", 2)
    End Sub

    ''' <summary>
    ''' JrdFile is the exercise file still bearing its old name in a folder with a new name (a
    ''' renamed copy or a renamed exercise). The file takes the folder's name, and its lines naming
    ''' the exercise and its distribution code are written for that name, so that it opens again.
    ''' Place 2 then refreshes the personal list and 1 the portable one.
    ''' </summary>
    Public Sub RewriteFile(ByVal JrdFile As String, ByVal Place As Byte)
        ' Example: for "C:\A\T\Ex2\Ex1.jrd", Home is "C:\A\T\Ex2" and OldName "Ex1". TheName is
        ' read from the file path that FileInDirectory returns for Home.
        Dim Home As String = JrdFile.Substring(0, InStrRev(JrdFile, "\") - 1)
        Dim NewJrd As String = FileInDirectory(Home)
        Dim OldName As String = IO.Path.GetFileNameWithoutExtension(JrdFile.Substring(Home.Length + 1))
        Dim TheName As String = IO.Path.GetFileNameWithoutExtension(NewJrd.Substring(Home.Length + 1))
        ' CRLF is made LF before splitting, so the line indexes are the same with either ending.
        ' Images need at least 9 lines and audio or video at least 17, or the index fails.
        Dim Lines() As String = Split(ReadThisFile(JrdFile).Replace(vbCrLf, vbLf), vbLf)
        ' Images keep the name on line 3 and the code on line 8; audio and video keep the name on
        ' line 2, the media and the folder under "<author>\<name>\" on lines 7 and 8, and the code on
        ' line 16.
        If InStr(Lines(1), "images") > 0 Then
            Lines(3) = TheName
            Lines(8) = "#Pdetails," & CreateDistributionCode(TheName)
        Else
            Lines(2) = TheName
            Lines(7) = Lines(7).Replace("\" & OldName & "\", "\" & TheName & "\")
            Lines(8) = Lines(8).Replace("\" & OldName & "\", "\" & TheName & "\")
            Lines(16) = CreateDistributionCode(TheName)
        End If
        ' The old file is made writable and deleted before the new one is written. The new file is
        ' then set read-only, which is why later deletes reset attributes first.
        IO.File.SetAttributes(JrdFile, IO.FileAttributes.Normal)
        IO.File.Delete(JrdFile)
        ' The readers split the file on CR, so the lines end with CRLF.
        WriteThisFile(NewJrd, Join(Lines, vbCrLf))
        IO.File.SetAttributes(NewJrd, IO.FileAttributes.ReadOnly)
        ' An exercise's .mdc names its file and folder too.
        If IO.File.Exists(Home & "\" & OldName & ".mdc") Then
            IO.File.Delete(Home & "\" & OldName & ".mdc")
            ' The new .mdc has two lines: the teacher-relative path of the renamed file, then its
            ' folder.
            WriteThisFile(Home & "\" & TheName & ".mdc", teacher & "\" & TheName & "\" & TheName & ".jrd" & vbCrLf & teacher & "\" & TheName & "\")
        End If
        ' The list on the side given by Place is reloaded so it shows the new name, and its cursor
        ' returns to the hand.
        PlayOnList()
        If Place = 2 Then
            GetPersoFiles()
            ListBox_Perso.Cursor = Cursors.Hand
        Else
            GetUSBFiles()
            ListBox_USB.Cursor = Cursors.Hand
        End If
    End Sub
#End Region

End Class
