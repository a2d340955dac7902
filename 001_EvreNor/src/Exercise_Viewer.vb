' Serves a dialog of the teacher console that is reused for several jobs. It lists a student's
' exercises and, on a click, loads that exercise's recordings and written work into the console's
' lists. It also hosts the subject chooser, the new-exercise type buttons, the imports list and
' the license panel. An exercise click builds the folder path from the shared drive, teacher,
' language, year, class and student. It then reads marks either from sol.hen alone or from sol.hen
' matched against the .rtf and .mp3 files in that folder. Every close passes through FormClosing,
' which decides whether HoldExerciseList survives, and FormClosed, which resets all panels.
Imports System.IO

Public Class Exercise_Viewer
    Dim SmileyNo As Byte
    ''' <summary>
    ''' Set just before the close that follows a successful exercise click, so FormClosing keeps
    ''' HoldExerciseList. FormClosing then clears the flag, so the next close empties the list
    ''' unless the flag is set again.
    ''' </summary>
    Dim KeepList As Boolean

#Region "List of exercises events"

    ''' <summary>
    ''' Runs on a click in the exercise list. The hit-test uses the cursor position rather than the
    ''' selection, so a click on blank space leaves at once. Exercises whose mark column holds a
    ''' re-mark marker are refused with a message. Otherwise the console lists are emptied and
    ''' refilled from the exercise folder. An empty folder without sol.hen instead asks whether to
    ''' reset the exercise in do.hen or delete it.
    ''' </summary>
    Private Sub ListView_Exercises_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Exercises.Click
        Dim P As Point
        Dim Item As ListViewItem
        Dim SelectedIndex As Integer
        Dim Exercise As String
        Dim Result As String
        Dim TheText As String
        Dim TheLength As Byte
        Dim Path As String
        Dim Mark As Byte
        Dim Address As String
        Dim TheFile() As String
        Dim Probe() As String
        Dim Work As String
        Dim Coloured As String
        Dim Sb As Text.StringBuilder
        Dim Counter As Integer
        Dim Counter2 As Integer
        Dim ListViewItemOld As ListViewItem.ListViewSubItem
        Dim HalfWidth As Integer

        P = ListView_Exercises.PointToClient(Cursor.Position)
        If IsNothing(P) = True Then
            Exit Sub
        End If
        Item = ListView_Exercises.GetItemAt(P.X, P.Y)
        If IsNothing(Item) = True Then
            Exit Sub
        End If
        SelectedIndex = Item.Index
        ' Grading controls are unlocked before any check, so they stay enabled even when the click
        ' is refused below.
        UnlockGrading()
        Exercise = Item.Text.Trim
        Coloured = Item.SubItems(1).Text
        ' These four values are exactly the markers that the re-mark step further down writes into
        ' the mark column. An exercise reset that way therefore can't be opened again from here.
        If Coloured = "00" Or Coloured = "(F)" Or Coloured = "(E)" Or Coloured = "(6)" Then
            ShowRequest(GetText(267), "", "", "", False)
            Exit Sub
        End If

        Teacher_Console.ListView_Recordings.Items.Clear()
        Teacher_Console.ListView_WrittenWork.Items.Clear()

        TheText = Item.Text
        ' The item text must be at least 19 characters long and hold two digits starting 19
        ' characters before its end. For example, a 25-character text gives position 6 and reads
        ' characters 6 and 7. A shorter text or non-digit characters make the conversion throw.
        TheLength = TheText.Length - 19
        Mark = CByte(TheText.Substring(TheLength, 2))

        ' The full item text, not the trimmed Exercise, is the last folder name. Creating a
        ' missing folder lets the empty-folder branch below handle an exercise that has no folder
        ' yet.
        Address = Drive_Name & "Branelio\" & Teacher & "\" & Language & "\" & CurrentYear & "\" & Teacher_Console.SelectedClass & "\" & Teacher_Console.Student & "\" & TheText
        If Directory.Exists(Address) = False Then
            Directory.CreateDirectory(Address)
        End If

        'Get the .hen file address
        Path = Address & "\sol.hen"

        ' When sol.hen is the only file, the marks come from sol.hen alone and the display and
        ' listen buttons are disabled. When other files are present, their names are paired with
        ' the sol.hen blocks.
        If File.Exists(Path) Then
            'Sol.hen exists - DON'T allow a teacher to mark it again!
            TheFile = Directory.GetFiles(Address, "*.*")
            If TheFile.Length = 1 Then
                Teacher_Console.Button_DisplayText.Enabled = False
                Teacher_Console.Button_Listen.Enabled = False

                ShowRequest(GetText(263), "", "", "", False)
                GetTasksFromFile(Address)
            Else
                GetTasksFromFolderContents(Address)
            End If
        Else
            'Get the contents of the exercise folder
            TheFile = Directory.GetFiles(Address, "*.*")
            ' An empty folder has nothing to show, so the teacher is offered either a reset of the
            ' exercise or its deletion.
            If TheFile.Length = 0 Then
                Dim O As String
                Dim Temp2 As String
                Dim Temp3 As String

                O = Drive_Name & "Branelio\" & Teacher & "\" & Language & "\" & CurrentYear & "\" & Teacher_Console.SelectedClass & "\" & Teacher_Console.Student & "\do.hen"
                Temp2 = ""
                Temp3 = GetText(22)

                ' Picks the failing marker for the grading system: 2 and 6 give F, 4 gives 6, 7
                ' gives E, and systems 1, 3 and 5 use 00. Every 0 in the prompt text is replaced
                ' by that marker so the prompt shows it.
                If GradeSystem = 2 Or GradeSystem = 4 Or GradeSystem > 5 Then
                    If GradeSystem = 2 Or GradeSystem = 6 Then
                        Temp2 = "F"
                    ElseIf GradeSystem = 4 Then
                        Temp2 = "6"
                    ElseIf GradeSystem = 7 Then
                        Temp2 = "E"
                    End If
                    Temp3 = Temp3.Replace("0", Temp2)
                Else
                    Temp2 = "00"
                    Temp3 = Temp3.Replace("0", Temp2)
                End If

                'Ask for a re-marking
                Result = ShowRequest(Temp3, Temp2, GetText(338), "", False)
                If Result = "Cancel" Then
                    Exit Sub
                End If
                If Result = Temp2 Then
                    'Change the exercise back to "00"
                    Work = ReadThisFile(O, False)
                    ' A missing or empty do.hen is read as its first line alone, the encrypted total 0.
                    If Work = Nothing Then
                        If Teacher_Console.Student.Length > 4 Then
                            ' Uses the same key rule as for sol.hen. A student name of five or
                            ' more characters gives X1 plus its first five characters, so ABCDEFG
                            ' gives X1ABCDE; shorter names use the fixed key.
                            Work = psEncrypt("0", "X1" & Teacher_Console.Student.Substring(0, 5))
                        Else
                            Work = psEncrypt("0", "nunuche")
                        End If
                    End If
                    Teacher_Console.ListBox_Spare.Items.Clear()
                    ' Splitting on CR leaves each following LF at the start of the next piece,
                    ' which Trim removes. Probe(0) is the encrypted total and is kept aside, while
                    ' pieces 1 onward are staged in the hidden spare list box.
                    Probe = Work.Split(CChar(Chr(13)))
                    For Counter = 1 To Probe.Length - 1
                        Teacher_Console.ListBox_Spare.Items.Add(Probe(Counter).Trim)
                    Next
                    ListViewItemOld = Nothing
                    ' The new line for this exercise is appended after the existing ones, and
                    ' earlier lines naming it are kept as they are. Markers other than 00 are
                    ' bracketed, for example (F), matching the values refused at the top of this
                    ' handler.
                    If Temp2 <> "00" Then
                        Teacher_Console.ListBox_Spare.Items.Add(TheText & ",(" & Temp2 & ")")
                        ListViewItemOld = New ListViewItem.ListViewSubItem(Item, "(" & Temp2 & ")")
                    Else
                        Teacher_Console.ListBox_Spare.Items.Add(TheText & ",00")
                        ListViewItemOld = New ListViewItem.ListViewSubItem(Item, "00")
                    End If
                    ' Replacing subitem 1 shows the new marker in the list at once, without a
                    ' reload.
                    Item.SubItems(1) = ListViewItemOld
                    ListView_Exercises.Update()

                    Sb = New Text.StringBuilder
                    ' The first line is written back unchanged, so the stored total is not
                    ' recomputed here.
                    Sb.Append(Probe(0).Trim & vbCrLf)
                    For Counter2 = 0 To Teacher_Console.ListBox_Spare.Items.Count - 1
                        ' Visual Basic treats an empty string as equal to Nothing, so blank pieces
                        ' are dropped. This includes the piece after the final CRLF, which would
                        ' otherwise add a blank line on each rewrite.
                        If Not Teacher_Console.ListBox_Spare.Items(Counter2) = Nothing Then
                            Sb.Append(Teacher_Console.ListBox_Spare.Items(Counter2) & vbCrLf)
                        End If
                    Next
                    WriteThisFile(O, Sb.ToString, False)
                    Teacher_Console.ListBox_Spare.Items.Clear()
                    Exit Sub
                End If
                If Result <> "Cancel" Then
                    ' Every selected row is removed from the list before DeleteExercise removes
                    ' the exercise folder.
                    For Each SelectedItem As ListViewItem In ListView_Exercises.SelectedItems
                        SelectedItem.Remove()
                    Next
                    DeleteExercise(Address)
                End If

                Exit Sub
            Else
                'Simply display the exercise contents
                GetTasksFromFolderContents(Address)
            End If
        End If

        ' From here on, the console is filled for marking the chosen exercise.
        Teacher_Console.Label_Mark.Text = Item.SubItems(1).Text

        Teacher_Console.SelectedExercise = Item.Text

        Teacher_Console.Label_ExerciseName.Text = Teacher_Console.SelectedExercise
        ' Each label is centred on a fixed scaled x position. Its background button is 26 scaled
        ' units wider and starts 13 to its left, which leaves 13 on each side. For example, a
        ' label 100 wide gets Left = ScaleUp(470) - 50.
        HalfWidth = CInt(Teacher_Console.Label_ExerciseName.Width / 2)
        Teacher_Console.Label_ExerciseName.Left = ScaleUp(470) - HalfWidth
        Teacher_Console.Button_ExerciseNameBackground.Width = Teacher_Console.Label_ExerciseName.Width + ScaleUp(26)
        Teacher_Console.Button_ExerciseNameBackground.Left = Teacher_Console.Label_ExerciseName.Left - ScaleUp(13)

        Teacher_Console.Label_Student.Text = Teacher_Console.Student
        HalfWidth = CInt(Teacher_Console.Label_Student.Width / 2)
        Teacher_Console.Label_Student.Left = ScaleUp(470) - HalfWidth
        Teacher_Console.Button_StudentBackground.Width = Teacher_Console.Label_Student.Width + ScaleUp(26)
        Teacher_Console.Button_StudentBackground.Left = Teacher_Console.Label_Student.Left - ScaleUp(13)

        Teacher_Console.ExName.Text = Teacher_Console.SelectedExercise
        HalfWidth = CInt(Teacher_Console.ExName.Width / 2)
        Teacher_Console.ExName.Left = ScaleUp(514) - HalfWidth
        Teacher_Console.ExFrame.Width = Teacher_Console.ExName.Width + ScaleUp(26)
        Teacher_Console.ExFrame.Left = Teacher_Console.ExName.Left - ScaleUp(13)

        ' Must be set before Close, because FormClosing reads it to decide whether
        ' HoldExerciseList is kept.
        KeepList = True

        ' Both branches close the form; the console transition runs only when overlay panel 3 is
        ' hidden.
        If Teacher_Console.Panel_Overlay3.Visible = True Then
            Me.Close()
        Else
            Me.Close()
            Teacher_Console.Transition(5)
        End If

    End Sub
    ''' <summary>
    ''' The same form hosts the menu, the panels and both exercise lists. Closing therefore hides
    ''' and empties them and restores the default size, so the next opening shows only what it turns
    ''' on.
    ''' </summary>
    Private Sub Exercise_Viewer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MenuStrip1.Hide()
        ListView_Exercises.Top = 0
        TextBox_Subject.Text = Nothing

        Panel_ExType.Hide()
        Panel_FTP.Hide()
        Panel_Imports.Hide()
        Panel_Languages.Hide()
        Panel_License.Hide()
        ListView_Exercises.Items.Clear()
        ListView_Exercises2.Items.Clear()
        Panel_Imports.Hide()

        Width = ScaleUp(509)
        Height = ScaleUp(350, True)
    End Sub
    ''' <summary>
    ''' Enabled when the form is shown and disabled on its first tick, so it acts once per showing.
    ''' Text placed in TextBox_Request beforehand is displayed once the form is on screen, using
    ''' only its first line. The box is then cleared so the message doesn't repeat.
    ''' </summary>
    Private Sub Timer_Request_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Request.Tick
        Timer_Request.Enabled = False
        If TextBox_Request.Text <> Nothing Then
            ShowRequest(TextBox_Request.Lines(0), "&OK", "", "", False)
            TextBox_Request.Text = Nothing
        End If
        If TextBox_Subject.Visible = True Then
            TextBox_Subject.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clears the shared HoldExerciseList on every close except the one right after an exercise
    ''' click, which set KeepList. The flag is then reset so it covers a single close.
    ''' </summary>
    Private Sub Exercise_Viewer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If KeepList = False Then
            HoldExerciseList = Nothing
        Else
            KeepList = False
        End If
    End Sub
#End Region

#Region "Select exercise"
    Private Sub Exercise_Viewer_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' While the license panel is visible, the form keeps its position and its texts are not
        ' set here. Otherwise it opens offset from the teacher console with localized texts.
        If Panel_License.Visible = False Then
            Left = Teacher_Console.Left + ScaleUp(400)
            Top = Teacher_Console.Top + ScaleUp(40, True)
            SetText()
        End If
        ' The list of imports is as wide as the start window, over which it opens.
        If Panel_Imports.Visible Then Location = Start.Location
    End Sub
    Private Sub Exercise_Viewer_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Timer_Request.Enabled = True
    End Sub
    Private Sub Button_Language_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Français.Click, Button_Italiano.Click, Button_Español.Click, Button_English.Click, Button_Deutsch.Click
        Dim Temp As String

        ' Drops the first character of the button text, so a text of &Deutsch gives Deutsch. The
        ' rest is passed to the start window's sorter list before the form closes.
        Temp = sender.Text
        Temp = Temp.Substring(1, Temp.Length - 1)
        Start.ListBox_Sorter.Items.Add(Temp)

        Me.Close()
    End Sub
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Dim Result As String
        ' An empty subject closes the form with nothing added. A typed subject is confirmed first;
        ' only the answer equal to GetText(190) adds it and closes. Any other answer keeps the
        ' form open for editing.
        If TextBox_Subject.Text <> Nothing Then
            Result = ShowRequest(TextBox_Subject.Text.ToUpper & " " & GetText(130), GetText(190), GetText(180), "", False)
            If Not Result = GetText(190) Then
                Exit Sub
            Else
                Start.ListBox_Sorter.Items.Add(TextBox_Subject.Text)
            End If
        End If
        Me.Close()
    End Sub
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub
    Private Sub SetText()
        ' Italian uses ecc. instead of etc. after the same localized word.
        If DefaultLanguage = "ITALIANO" Then
            Label_Exercises.Text = "(" & GetText(423) & " ecc.)"
        Else
            Label_Exercises.Text = "(" & GetText(423) & " etc.)"
        End If
        Label_Grading.Text = "(" & GetText(29, 1) & ")"
        Label_Deleting.Text = GetText(6, 1)
        Label_Network.Text = GetText(19, 1)
        Label_Temporary.Text = GetText(21, 1)
        Label_Never.Text = GetText(22, 1)
        Label_Class1.Text = GetText(437)
        Label_Class2.Text = GetText(437)
        Label_Exercise1.Text = GetText(451)
        Label_Exercise2.Text = GetText(451)
        Label_ExerciseC.Text = GetText(451)
        Label_ExerciseT.Text = GetText(451)
        Label_Student1.Text = GetText(440)
        Label_Student2.Text = GetText(440)
        Label_Subject1.Text = GetText(12, 1)
        Label_Subject2.Text = GetText(12, 1)
        Label_SubjectC.Text = GetText(12, 1)
        Label_SubjectT.Text = GetText(12, 1)
        Label_Project.Text = GetText(13, 1)
        Label_Teacher1.Text = GetText(565)
        Label_Teacher2.Text = GetText(565)
        Label_local.Text = GetText(31, 1)
        Label_Imports.Text = GetText(655, 1)
        Button_Close.Text = GetText(148)
        ListView_Exercises2.Columns(0).Text = GetText(451)
        ListView_Exercises2.Columns(1).Text = GetText(12, 1)
        ListView_Exercises2.Columns(2).Text = GetText(666, 1)
        ListView_Exercises2.Columns(3).Text = GetText(667, 1)
        ' The five instructions are separated by § in the order French, English, Italian, Spanish,
        ' German. Any other default language falls back to English at index 1.
        Dim TheLanguages As String = "Cliquez sur un des boutons ci-dessous ou taper le nom de la matière dans le rectangle en bas et ensuite cliquez sur le bouton ‘OK’.§Click on one of the buttons below or type the name of the subject in the rectangle underneath and then click on the ‘OK’ button.§Clicca su uno dei pulsanti qui sotto o digita il nome della materia nel rettangolo e poi clicca sul pulsante ‘OK’.§Haga clic en un botón de abajo o escriba el nombre de la materia en el rectangulo e haga clic en el botón ‘OK’.§Klicken Sie auf einen der Schaltflächen unten oder geben Sie das Schulfach und klicken Sie auf 'OK'"
        Dim ArrayLanguages() As String = TheLanguages.Split(CChar("§"))
        If DefaultLanguage = "FRANÇAIS" Then
            TheLanguages = ArrayLanguages(0)
        ElseIf DefaultLanguage = "ITALIANO" Then
            TheLanguages = ArrayLanguages(2)
        ElseIf DefaultLanguage = "ESPAÑOL" Then
            TheLanguages = ArrayLanguages(3)
        ElseIf DefaultLanguage = "DEUTSCH" Then
            TheLanguages = ArrayLanguages(4)
        Else
            TheLanguages = ArrayLanguages(1)
        End If
        SetWrappedText(Label_Explanation, TheLanguages)
        Button_Cancel.Text = GetText(334)
        Button_Images.Text = GetText(274).ToUpper & " " & GetText(697)
        Label_ExType.Text = GetText(210)
        Button_Audio.Text = "AUDIO"
        Button_Video.Text = GetText(212).ToUpper
        Save_Print.Text = GetText(444, 1)
    End Sub
    ''' <summary>
    ''' The form closes before the console starts the new exercise. The three type buttons pass 1
    ''' for video, 2 for audio and 3 for images.
    ''' </summary>
    Private Sub Button_Video_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Video.Click
        Me.Close()
        Teacher_Console.NewExercise(1)
    End Sub
    Private Sub Button_Audio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Audio.Click
        Me.Close()
        Teacher_Console.NewExercise(2)
    End Sub
    Private Sub Button_Images_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Images.Click
        Me.Close()
        Teacher_Console.NewExercise(3)
    End Sub
#End Region

#Region "License"
    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Passing focus on to the agree button keeps the license text from holding the focus.
    ''' </summary>
    Private Sub TextBox_License_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_License.GotFocus
        Button_Agree.Focus()
    End Sub
    Private Sub Button_Agree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Agree.Click
        ' Registered=Yes is written to Branelio.ini beside the executable.
        Dim Ini As New IniFile(Application.StartupPath & "\Branelio.ini")
        Ini.WriteString("Settings", "Registered", "Yes")
        Me.Close()
    End Sub
    Private Sub Button_Refuse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Refuse.Click
        ' Refusing closes this form and the start window, then ends the application.
        Me.Close()
        Start.Close()
        Application.Exit()
    End Sub
    Private Sub Button_EN_FR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_EN_FR.Click
        Dim Temp() As String

        ' TextBox_LicenseTexts holds the English text before the § and the French text after it.
        ' The button caption decides which one is shown. While the caption offers English, the
        ' English text appears and the captions switch to French; the next click reverses this.
        Temp = TextBox_LicenseTexts.Text.Split(CChar("§"))
        If Button_EN_FR.Text = "See document in English" Then
            TextBox_License.Text = Temp(0).Trim
            Button_EN_FR.Text = "Voir document en français"
            Button_Agree.Text = "I agree"
            Button_Refuse.Text = "I do not agree."
        Else
            TextBox_License.Text = Temp(1).Trim
            Button_EN_FR.Text = "See document in English"
            Button_Agree.Text = "J'accepte"
            Button_Refuse.Text = "Je n'accepte pas."
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Classifies the work in a marks file by the tenth line of each ten-line block, that is
    ''' indices 9, 19, 29 and so on. A line containing r sets M, and one containing e sets N. The
    ''' result is 1 for M alone, 2 for N alone, and 3 as soon as both are seen. It is 0 when neither
    ''' appears or the file has fewer than ten lines. The function has no declared return type, so
    ''' the Byte is returned as Object.
    ''' </summary>
    Private Function CheckForWorkType(ByVal FileName As String)
        'Make sure you are marking the right sort of work
        Dim AllWork As String
        Dim AllWorkArray() As String
        Dim TheWork As String
        Dim Counter As Integer
        Dim TheMark As Byte
        Dim N As Boolean
        Dim M As Boolean

        AllWork = ReadThisFile(FileName, False)
        AllWorkArray = AllWork.Split(CChar(Chr(13)))

        For Counter = 9 To AllWorkArray.Length - 1 Step 10
            TheWork = AllWorkArray(Counter).Trim
            If InStr(TheWork, "r") > 0 Then
                'It's a recording
                M = True
            End If
            If InStr(TheWork, "e") > 0 Then
                'It is an exercise
                N = True
            End If
            If M = True And N = True Then
                TheMark = 3
                Exit For
            End If
        Next

        If M = True And N = False Then
            'File contains recordings
            TheMark = 1
        ElseIf M = False And N = True Then
            'File contains exercises
            TheMark = 2
        End If
        Return TheMark
    End Function

    Private Sub Save_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Print.Click
        Teacher_Console.GetResults(True, False, True)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Disables all eighteen counter buttons and the mark button and sets the console's Unavailable
    ''' flag. Unlike UnlockGrading, it leaves the display and listen buttons untouched.
    ''' </summary>
    Private Sub LockGrading()
        Teacher_Console.Button_CounterDown1.Enabled = False
        Teacher_Console.Button_CounterDown2.Enabled = False
        Teacher_Console.Button_CounterDown3.Enabled = False
        Teacher_Console.Button_CounterDown4.Enabled = False
        Teacher_Console.Button_CounterDown5.Enabled = False
        Teacher_Console.Button_CounterDown6.Enabled = False
        Teacher_Console.Button_CounterDown7.Enabled = False
        Teacher_Console.Button_CounterDown8.Enabled = False
        Teacher_Console.Button_CounterDown9.Enabled = False

        Teacher_Console.Button_CounterUp1.Enabled = False
        Teacher_Console.Button_CounterUp2.Enabled = False
        Teacher_Console.Button_CounterUp3.Enabled = False
        Teacher_Console.Button_CounterUp4.Enabled = False
        Teacher_Console.Button_CounterUp5.Enabled = False
        Teacher_Console.Button_CounterUp6.Enabled = False
        Teacher_Console.Button_CounterUp7.Enabled = False
        Teacher_Console.Button_CounterUp8.Enabled = False
        Teacher_Console.Button_CounterUp9.Enabled = False
        Teacher_Console.Button_Mark.Enabled = False

        Teacher_Console.Unavailable = True

    End Sub
    ''' <summary>
    ''' Reverses LockGrading and also re-enables the display and listen buttons, which are disabled
    ''' for a sol.hen-only exercise.
    ''' </summary>
    Private Sub UnlockGrading()
        Teacher_Console.Button_DisplayText.Enabled = True
        Teacher_Console.Button_Listen.Enabled = True
        Teacher_Console.Button_CounterDown1.Enabled = True
        Teacher_Console.Button_CounterDown2.Enabled = True
        Teacher_Console.Button_CounterDown3.Enabled = True
        Teacher_Console.Button_CounterDown4.Enabled = True
        Teacher_Console.Button_CounterDown5.Enabled = True
        Teacher_Console.Button_CounterDown6.Enabled = True
        Teacher_Console.Button_CounterDown7.Enabled = True
        Teacher_Console.Button_CounterDown8.Enabled = True
        Teacher_Console.Button_CounterDown9.Enabled = True

        Teacher_Console.Button_CounterUp1.Enabled = True
        Teacher_Console.Button_CounterUp2.Enabled = True
        Teacher_Console.Button_CounterUp3.Enabled = True
        Teacher_Console.Button_CounterUp4.Enabled = True
        Teacher_Console.Button_CounterUp5.Enabled = True
        Teacher_Console.Button_CounterUp6.Enabled = True
        Teacher_Console.Button_CounterUp7.Enabled = True
        Teacher_Console.Button_CounterUp8.Enabled = True
        Teacher_Console.Button_CounterUp9.Enabled = True
        Teacher_Console.Button_Mark.Enabled = True

        Teacher_Console.Unavailable = False

    End Sub
    ''' <summary>
    ''' Fills the console lists from sol.hen alone and needs a selected row in the exercise list.
    ''' The decrypted first line is compared with GetSolHenTotal after both use . as the decimal
    ''' separator; a mismatch only warns. Each mark line has the form type,mark. Lines containing e
    ''' become numbered GetText(119) rows in ListView_Recordings, and lines containing r become
    ''' numbered GetText(217) rows in ListView_WrittenWork. A line with both letters counts as e.
    ''' </summary>
    Private Sub GetTasksFromFile(ByVal TheAddress As String)
        'Get the tasks from the sol.hen file
        Dim Entry(2) As String
        Dim SolHen As String
        Dim LineArray() As String
        Dim LineSplit() As String
        Dim Items As Integer
        Dim Points As Integer
        Dim Work As String
        Dim Grading As String
        Dim Temp As String
        Dim TotalResult As String
        Dim Counter As Integer
        Dim HenFile As String

        Teacher_Console.SelectedExercise = ListView_Exercises.SelectedItems(0).Text
        HenFile = TheAddress & "\sol.hen"
        SolHen = ReadThisFile(HenFile, False)
        LineArray = SolHen.Split(CChar(Chr(13)))
        'under the old system the first mark in sol.hen is no longer the addition
        Grading = LineArray(0).Trim
        If Teacher_Console.Student.Length > 4 Then
            Grading = psDecrypt(Grading, "X1" & Teacher_Console.Student.Substring(0, 5))
        Else
            Grading = psDecrypt(Grading, "nunuche")
        End If
        TotalResult = GetSolHenTotal(LineArray)
        ' Normalizing both sides to . lets totals written under another decimal separator compare
        ' equal, so 12,5 matches 12.5.
        TotalResult = TotalResult.Replace(TheSeparator, ".")
        Grading = Grading.Replace(TheSeparator, ".")
        If Grading <> TotalResult Then
            ShowRequest(GetText(523), "&OK", "", "", False)
        End If
        For Counter = 9 To LineArray.Length - 1 Step 10
            Work = LineArray(Counter).Trim
            If InStr(Work, "e") > 0 Then
                'It is exercises
                Items += 1
                LineSplit = Work.Split(CChar(","))
                Entry(0) = GetText(119) & " " & Items

                ' The second comma field is the mark, shown with the local separator. For example,
                ' e,7.5 shows as 7,5 when TheSeparator is a comma.
                Temp = LineSplit(1).Trim
                Temp = Temp.Replace(".", CStr(TheSeparator))
                Entry(1) = Temp
                Dim Listitem As New ListViewItem(Entry)

                Teacher_Console.ListView_Recordings.Items.Add(Listitem)

            ElseIf InStr(Work, "r") > 0 Then
                'it is recordings
                Points = Points + 1
                LineSplit = Work.Split(CChar(","))
                Entry(0) = GetText(217) & " " & Points
                Temp = LineSplit(1).Trim
                Temp = Temp.Replace(".", CStr(TheSeparator))
                Entry(1) = Temp
                Dim Listitem As New ListViewItem(Entry)

                Teacher_Console.ListView_WrittenWork.Items.Add(Listitem)

            End If
        Next
        ' The sum must stay within 255, the Byte range, or the conversion throws.
        Teacher_Console.ExercisesToMark = CByte(Items + Points)

    End Sub
    ''' <summary>
    ''' Pairs the folder's files with sol.hen blocks. The .rtf files take the first blocks in order,
    ''' and the .mp3 files take the blocks after them. Each mark is read from the third character of
    ''' its line on, and a missing or too-short line leaves the mark empty. Without sol.hen, every
    ''' file is listed with no mark.
    ''' </summary>
    Private Sub GetTasksFromFolderContents(ByVal TheAddress As String)
        Dim MySoundFiles() As String = Directory.GetFiles(TheAddress, "*.mp3")
        Dim EchoFiles() As String = Directory.GetFiles(TheAddress, "*.rtf")
        Dim HenFile As String = TheAddress & "\sol.hen"
        Dim Listitem As ListViewItem
        Dim Exercise As Integer
        Dim TheSoundFile As String
        Dim Seq As Integer
        Dim GradeArray() As String
        Dim LineOne As String
        Dim LineTwo As String
        Dim Temp As String
        Dim TotalResult As String
        Dim TestNumber As Integer
        Dim ArrayEdit(2) As String
        Dim Counter As Integer
        Dim Test As Integer
        Dim LastEcho As Integer
        Dim Total As Integer
        Dim Test2 As Integer
        ' Blocks of sol.hen go with the files in name order, as Windows lists them.
        Array.Sort(MySoundFiles)
        Array.Sort(EchoFiles)

        If File.Exists(HenFile) Then
            ' The count comes from the files, not from sol.hen, so it includes files that have no
            ' block.
            Teacher_Console.ExercisesToMark = CByte(MySoundFiles.Length + EchoFiles.Length)
            TheSoundFile = ReadThisFile(HenFile, False)
            GradeArray = TheSoundFile.Split(CChar(Chr(13)))
            LineTwo = GradeArray(0).Trim
            If Teacher_Console.Student.Length > 4 Then
                LineTwo = psDecrypt(LineTwo, "X1" & Teacher_Console.Student.Substring(0, 5))
            Else
                LineTwo = psDecrypt(LineTwo, "nunuche")
            End If
            TotalResult = GetSolHenTotal(GradeArray)
            TotalResult = TotalResult.Replace(TheSeparator, ".")
            LineTwo = LineTwo.Replace(TheSeparator, ".")
            If LineTwo <> TotalResult Then
                ShowRequest(GetText(523), "&OK", "", "", False)
            End If

            TestNumber = -1
            ' Upper bound times ten plus nine is the mark line of the last .rtf block. Three files
            ' give 29, so the loop reads 9, 19 and 29. No files give -1, so the loop doesn't run.
            LastEcho = (EchoFiles.GetUpperBound(0) * 10) + 9
            Temp = ""
            For Exercise = 9 To LastEcho Step 10
                TestNumber = TestNumber + 1
                TheSoundFile = EchoFiles(TestNumber)
                TheSoundFile = System.IO.Path.GetFileName(TheSoundFile)
                ArrayEdit(0) = TheSoundFile
                Try
                    LineOne = GradeArray(Exercise).Trim
                    ' Skips the type letter and the comma, so r,8.5 gives 8.5.
                    Temp = LineOne.Substring(2, LineOne.Length - 2)
                    Temp = Temp.Replace(".", CStr(TheSeparator))
                    ArrayEdit(1) = Temp
                Catch ex As Exception
                    ArrayEdit(1) = Nothing
                End Try

                Listitem = New ListViewItem(ArrayEdit)
                Teacher_Console.ListView_WrittenWork.Items.Add(Listitem)
            Next

            'Find the number of marks in the file
            If LastEcho <> -1 Then
                ' The .mp3 blocks start right after the last .rtf block. Three .rtf files give 39,
                ' and no .rtf files give 9.
                Seq = ((TestNumber + 1) * 10) + 10 - 1
            Else
                Seq = 9
            End If

            'Add the scores from each mp3 file
            If LastEcho <> -1 Then
                ' Total is the last .mp3 mark line. With three .rtf and two .mp3 files it is 39 +
                ' 19 = 58, so the loop reads 39 and 49. With no .mp3 files the end falls below the
                ' start and the loop is skipped.
                Total = Seq + ((MySoundFiles.GetUpperBound(0) * 10) + 9)
            Else
                Total = (MySoundFiles.GetUpperBound(0) * 10) + 9
            End If

            TestNumber = -1
            'We need to get results
            For Counter = Seq To Total Step 10
                TestNumber = TestNumber + 1
                TheSoundFile = MySoundFiles(TestNumber)
                TheSoundFile = System.IO.Path.GetFileName(TheSoundFile)
                ArrayEdit(0) = TheSoundFile
                Try
                    LineOne = GradeArray(Counter).Trim
                    Temp = LineOne.Substring(2, LineOne.Length - 2)
                    Temp = Temp.Replace(".", CStr(TheSeparator))
                    ArrayEdit(1) = Temp
                Catch ex As Exception
                    ArrayEdit(1) = Nothing
                End Try

                Listitem = New ListViewItem(ArrayEdit)
                Teacher_Console.ListView_Recordings.Items.Add(Listitem)
            Next

        Else
            'marks are missing
            For Test = 0 To MySoundFiles.Length - 1
                TheSoundFile = MySoundFiles(Test)
                TheSoundFile = System.IO.Path.GetFileName(TheSoundFile)
                ArrayEdit(0) = TheSoundFile
                ArrayEdit(1) = Nothing
                Listitem = New ListViewItem(ArrayEdit)
                Teacher_Console.ListView_Recordings.Items.Add(Listitem)
            Next
            For Test2 = 0 To EchoFiles.Length - 1
                TheSoundFile = EchoFiles(Test2)
                TheSoundFile = System.IO.Path.GetFileName(TheSoundFile)
                ArrayEdit(0) = TheSoundFile
                ArrayEdit(1) = Nothing
                Listitem = New ListViewItem(ArrayEdit)
                Teacher_Console.ListView_WrittenWork.Items.Add(Listitem)
            Next
            Teacher_Console.ExercisesToMark = CByte(EchoFiles.Length + MySoundFiles.Length)
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the subject box acts as a click on OK.
    ''' </summary>
    Private Sub TextBox_Subject_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Subject.KeyDown
        If e.KeyCode = Keys.Enter Then
            Button_OK.PerformClick()
        End If

    End Sub

End Class
