' Builds and shows a grade report for one student or for a whole class, in two forms: fixed-width
' text with dot leaders in the viewer's rich text box, and a semicolon-separated copy in its text
' box. Results come from a per-student file in a folder path built from the drive, teacher,
' language, year, class and student fields. In that file, each line after the first holds a label
' and a result separated by a comma. The grade system decides how results are summed and how
' averages are printed: numeric systems add the values and print one decimal, while the others
' convert grades to numbers and back. The results button starts the report, and the viewer's
' previous and next buttons are enabled from the current list position before the viewer is shown.
Imports System.IO

Partial Public Class Teacher_Console
    Inherits System.Windows.Forms.Form

#Region "Get results"

    ''' <summary>
    ''' Chooses student or class mode. NoAsk forces the student report and IsClass forces the class
    ''' report; otherwise the teacher is asked only when IsStudent is False and a student is
    ''' selected. The mode is carried as the localized caption 440 (student) or 486 (class), so the
    ''' asked and the forced routes meet the same comparisons below.
    ''' </summary>
    Public Sub GetResults(IsStudent As Boolean, Optional IsClass As Boolean = False, Optional NoAsk As Boolean = False)

        ' Also exits for an empty class name, because in VB a String compared with Nothing is
        ' equal to the empty string.
        If SelectedClass = Nothing Then Exit Sub

        Dim ClassResults As String = ""

        Dim MyDate As Date = Date.Now
        ' Day, month, hour and minute are padded to two digits for the report header, so 5 March
        ' at 9:07 prints as 05/03/ followed by the year, then 09:07.
        Dim D As String = MyDate.Day
        If D.Length = 1 Then D = "0" & D
        Dim M As String = MyDate.Month
        If M.Length = 1 Then M = "0" & M
        Dim Y As String = MyDate.Year
        Dim H As String = MyDate.Hour
        If H.Length = 1 Then H = "0" & H
        Dim Min As String = MyDate.Minute
        If Min.Length = 1 Then Min = "0" & Min
        H = H & ":" & Min

        If NoAsk = False Then

            If IsClass = False Then

                If IsStudent = False And Not Student = Nothing Then


                    ' Message 485 has placeholders: "$" is replaced by the class and "£" by the
                    ' student. The two buttons offer class results (486) or student results (440).
                    Dim VVV As String = Module1.GetText(485, 0, False)
                    VVV = VVV.Replace("$", SelectedClass)

                    VVV = VVV.Replace("£", Student)

                    ClassResults = Module1.ShowRequest(VVV, Module1.GetText(486, 0, False), Module1.GetText(440, 0, False), "", False, 0)

                Else
                    ClassResults = Module1.GetText(440, 0, False)
                End If
            Else

                ClassResults = Module1.GetText(486, 0, False)
            End If
        Else

            ClassResults = Module1.GetText(440, 0, False)
        End If

        ' The viewer labels are switched before the cancel check, so they change even when the
        ' teacher cancels.
        If IsClass = False Then
            Teacher_Viewer.ClassName.Visible = False
            Teacher_Viewer.StudentName.Visible = True
        Else
            Teacher_Viewer.ClassName.Visible = True
            Teacher_Viewer.StudentName.Visible = False
        End If

        ' ShowRequest's answer is compared with the captions it was given. No answer or "Cancel"
        ' ends the call without showing anything.
        If ClassResults = Nothing Or ClassResults = "Cancel" Then Exit Sub

        If ClassResults = Module1.GetText(440, 0, False) Then


            ' The previous and next student buttons are disabled at the first and last rows of the
            ' class list, so navigation stays within the list.
            If ListBox_ClassList.SelectedIndex = 0 Then
                Teacher_Viewer.PreviousStudent.Enabled = False
            Else
                Teacher_Viewer.PreviousStudent.Enabled = True
            End If

            If ListBox_ClassList.SelectedIndex = ListBox_ClassList.Items.Count - 1 Then
                Teacher_Viewer.NextStudent.Enabled = False
            Else
                Teacher_Viewer.NextStudent.Enabled = True
            End If

            Teacher_Viewer.StudentName.Visible = False
            Teacher_Viewer.StudentName.Visible = True

            ' This is the student's results file. The report is built only if the file exists;
            ' otherwise message 197 is shown.
            Dim Path As String = Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Student & "\do.hen"

            If File.Exists(Path) Then

                Dim Content As String = ReadThisFile(Path, False)
                If Not Content = Nothing Then

                    Content = Content.Trim

                    ' The split is on carriage return only, so a following line feed is left at
                    ' the start of the next piece and is removed by Trim below. Index 0 is the
                    ' header line, which the loop starting at 1 skips.
                    Dim Lines() As String = Content.Split(ChrW(13))

                    Dim SB1 As New System.Text.StringBuilder
                    Dim SB2 As New System.Text.StringBuilder


                    ''''''''''''''''''''' Text stuff

                    'Title

                    Dim PP As Integer
                    Dim AverageText As String = ""
                    Dim Text2 As String = GetText(226, 0, False)
                    Text2 = Text2.ToUpper
                    ' SB1 is the aligned display text. SB2 holds the same data with ";" between
                    ' label and value, with the uppercased text 226 as the second column of its
                    ' header.
                    SB1.AppendLine("Médiacours - " & GetText(487, 0, False) & " " & Student)
                    SB2.AppendLine("Médiacours - " & GetText(487, 0, False) & " ;" & Student)
                    SB1.AppendLine(language & " - " & GetText(488, 0, False) & " " & D & "/" & M & "/" & Y & " " & H)
                    SB2.AppendLine(language & " " & GetText(488, 0, False) & " " & D & "/" & M & "/" & Y & " " & H & ";" & Text2)
                    SB1.AppendLine(" ")

                    Dim Ending As String

                    Dim AA As Integer

                    Dim J As Single

                    For PP = 1 To Lines.Length - 1

                        Dim Zeyn As Boolean = False

                        Dim Line As String = Lines(PP).Trim
                        ' Lines without a comma are skipped. Only the first two comma fields are
                        ' used, so anything after a second comma is ignored.
                        If Line.IndexOf(",") < 0 Then Continue For

                        Dim LL() As String = Line.Split(",")

                        Ending = LL(0).Trim
                        Dim Result As String = LL(1).Trim
                        Dim res As String

                        ' AA counts non-empty results and is the divisor of the average. Zeyn
                        ' marks numeric results below 10 so that the display gets a leading zero,
                        ' e.g. "7.5" shows as "07.5".
                        If Not Result = Nothing Then
                            AA = AA + 1

                            ' Points become the locale's decimal separator before the numeric
                            ' check, so "7.5" is read as 7.5 even where the separator is a comma.
                            res = Result.Replace(".", TheSeparator)

                            If IsNumeric(res) = True AndAlso res < 10 Then

                                Zeyn = True

                            End If


                        End If

                        ' Systems 1, 3 and 5 add the number itself. The other systems first
                        ' convert the grade, with surrounding parentheses stripped, to a number.
                        ' SB2 still receives the raw result.
                        If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                            Result = Result.Replace(".", TheSeparator)
                            If Not Result = Nothing Then J = J + Result

                        ElseIf GradeSystem = 2 Then
                            J = J + LetterToNumber(Result.Trim("(", ")"))
                        ElseIf GradeSystem = 4 Then
                            J = J + GermanToNumber(Result.Trim("(", ")"))
                        Else
                            J = J + USToNumber(Result.Trim("(", ")"))
                        End If

                        SB2.AppendLine(Ending & ";" & Result)

                        ' Labels are fitted to 56 characters: longer ones are cut to 54 and padded
                        ' with two dots, and shorter ones are filled with dots. For example, a
                        ' 30-character label gets 26 dots before its result.
                        If Ending.Length > 56 Then Ending = Ending.Substring(0, 54)
                        While Ending.Length <> 56
                            Ending = Ending + "."
                        End While
                        If Zeyn = True Then Result = "0" & Result
                        SB1.AppendLine(Ending & Result)

                    Next

                    SB1.AppendLine(" ")

                    ' If no result was counted, message 197 is shown and the viewer is not opened.
                    If AA = 0 Then
                        ShowRequest(GetText(197, 0, False), "&OK", "", "", False, 0)


                        Exit Sub
                    End If

                    ' This is the plain mean of the counted results, e.g. 12, 15 and 9 give 12.
                    ' The assignment to Integer uses VB's banker's rounding, so 2.5 becomes 2 and
                    ' 3.5 becomes 4 before being turned back into a grade.
                    Dim moyenne As Double = J / AA

                    Dim LetterMoy As Integer = moyenne

                    Ending = GetText(489, 0, False)


                    If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then

                        ' The average has one decimal and a leading zero below 10, matching the
                        ' zero-padded result lines, e.g. 8.4 prints as "08.4".
                        If moyenne < 10 Then
                            AverageText = "0" & moyenne.ToString("N1")
                        Else
                            AverageText = moyenne.ToString("N1")
                        End If

                        SB2.AppendLine(Ending & ";" & AverageText)

                    ElseIf GradeSystem = 2 Then

                        LetterMoy = moyenne
                        SB2.AppendLine(Ending & ";" & NumberToLetter(LetterMoy))

                    ElseIf GradeSystem = 4 Then
                        LetterMoy = moyenne
                        SB2.AppendLine(Ending & ";" & NumberToGerman(LetterMoy))

                    Else
                        LetterMoy = moyenne
                        SB2.AppendLine(Ending & ";" & NumberToUS(LetterMoy))

                    End If


                    ' The average label is padded with dots to the same 56 columns as the result
                    ' lines.
                    While Ending.Length <> 56
                        Ending = Ending + "."
                    End While

                    If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then

                        If moyenne < 10 Then
                            SB1.AppendLine(Ending & "0" & moyenne.ToString("N1"))
                        Else
                            SB1.AppendLine(Ending & moyenne.ToString("N1"))
                        End If

                    ElseIf GradeSystem = 2 Then
                        SB1.AppendLine(Ending & NumberToLetter(LetterMoy))


                    ElseIf GradeSystem = 4 Then

                        SB1.AppendLine(Ending & NumberToGerman(LetterMoy))
                    Else

                        SB1.AppendLine(Ending & NumberToUS(LetterMoy))
                    End If

                    ' The semicolon copy goes to the text box and the aligned text goes to the
                    ' rich text box.
                    Teacher_Viewer.TextBox1.Text = SB2.ToString


                    Teacher_Viewer.Text = "Médiacours - " & GetText(226, 0, False)
                    Teacher_Viewer.RichTextBox1.Text = SB1.ToString

                    ' Create the title with underline

                    Teacher_Viewer.RichTextBox1.SelectionStart = 0
                    ' Underlines the first line, which is the report title.
                    Teacher_Viewer.RichTextBox1.SelectionLength = Teacher_Viewer.RichTextBox1.Lines(0).Length
                    Teacher_Viewer.RichTextBox1.SelectionFont = New Font(Teacher_Viewer.RichTextBox1.SelectionFont, FontStyle.Underline)

                    ' Recreate the rest unformated.

                    If Teacher_Viewer.RichTextBox1.Lines.Length > 1 Then
                        ' Selects from just after the first line's newline to the end and sets
                        ' that text to regular, so only the title stays underlined.
                        Dim L As Integer = Teacher_Viewer.RichTextBox1.Text.Length - Teacher_Viewer.RichTextBox1.Lines(0).Length
                        Teacher_Viewer.RichTextBox1.SelectionStart = Teacher_Viewer.RichTextBox1.Lines(0).Length + 1
                        Teacher_Viewer.RichTextBox1.SelectionLength = L
                        Teacher_Viewer.RichTextBox1.SelectionFont = New Font(Teacher_Viewer.RichTextBox1.SelectionFont, FontStyle.Regular)
                    End If

                    ' Collapses the selection so the report is not shown highlighted.
                    Teacher_Viewer.RichTextBox1.SelectionLength = 0

                    ' The viewer's size and its offset from this form pass through ScaleUp, with a
                    ' different flag for horizontal and vertical values.
                    Teacher_Viewer.Width = ScaleUp(660, False)
                    Teacher_Viewer.Height = ScaleUp(668, True)

                    Teacher_Viewer.Left = Me.Left + ScaleUp(400, False)
                    Teacher_Viewer.Top = Me.Top + ScaleUp(40, True)

                    ' If the viewer is already open, only its content is replaced. Otherwise it is
                    ' shown modally, and this call returns only after the viewer closes.
                    If Teacher_Viewer.Visible = False Then
                        Teacher_Viewer.ShowDialog()
                    End If

                End If

            Else
                ' A missing file gives the same message 197 as a file with no results.
                ShowRequest(GetText(197, 0, False), "&OK", "", "", False, 0)
            End If

        ElseIf ClassResults = GetText(486, 0, False) Then

            ''' Class by class method:

            If ListBox_Classes.SelectedIndex = 0 Then
                ' The previous and next class buttons follow the position in the class list, in
                ' the same way as the student buttons.
                Teacher_Viewer.PreviousClass.Enabled = False
            Else
                Teacher_Viewer.PreviousClass.Enabled = True
            End If

            If ListBox_Classes.SelectedIndex = ListBox_Classes.Items.Count - 1 Then
                Teacher_Viewer.NextClass.Enabled = False
            Else
                Teacher_Viewer.NextClass.Enabled = True
            End If


            Teacher_Viewer.ClassName.Visible = True
            Teacher_Viewer.StudentName.Visible = False

            ' Each subfolder of the class folder is one student, and sorting fixes the row order.
            ' A class with no subfolders exits silently.
            Dim MyStudents() As String = Directory.GetDirectories(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass)
            Array.Sort(MyStudents)

            If MyStudents.Length = 0 Then Exit Sub

            ''''''''''''''''''''' Text stuff

            Dim Text2 As String = GetText(226, 0, False)
            Text2 = Text2.ToUpper

            Dim SB1 As New System.Text.StringBuilder
            Dim SB2 As New System.Text.StringBuilder

            Dim MoyText As String = ""

            SB1.AppendLine("Médiacours - " & GetText(490, 0, False) & " " & SelectedClass)

            SB2.AppendLine("Médiacours " & GetText(490, 0, False) & ";" & SelectedClass)
            SB1.AppendLine(language & " - " & GetText(488, 0, False) & " " & D & "/" & M & "/" & Y & " " & H)
            SB2.AppendLine(language & " " & GetText(488, 0, False) & " " & D & "/" & M & "/" & Y & " " & H & ";" & Text2)
            SB1.AppendLine(" ")


            ' MoyennesTotal counts students who have an average and MoyenneTotale sums those
            ' averages. The class average is therefore the mean of student averages, so each
            ' student has the same weight whatever their number of results.
            Dim MoyennesTotal As Integer
            Dim Moyenne As Double
            Dim MoyenneTotale As Double

            Dim FinDeLigne As String = ""

            Dim NumberOfStudents As Integer = MyStudents.Length - 1 + 1

            Dim LetterMoy As Integer

            Dim SVA As String = ""

            ' The text box is cleared first, so it stays empty if no student has an average.
            Teacher_Viewer.TextBox1.Text = Nothing

            For WWW = 0 To MyStudents.Length - 1

                FinDeLigne = MyStudents(WWW).Trim
                FinDeLigne = Path.GetFileName(FinDeLigne)

                ' The shortened name is only shown. The file path below uses the full folder name.
                If FinDeLigne.Length > 56 Then FinDeLigne = FinDeLigne.Substring(0, 54)

                Dim zeyn As Boolean = False

                ' The file path uses the folder name from disk, not the shortened display name.
                Dim Tx As String = ReadThisFile(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear & "\" & SelectedClass & "\" & Path.GetFileName(MyStudents(WWW).Trim) & "\do.hen", False)

                Dim LL() As String

                If Not Tx = Nothing Then

                    LL = Tx.Split(ChrW(13))

                    Dim J As Double = 0
                    Dim AA As Integer = 0

                    ' Blank or comma-less lines are skipped and not counted. A result is added as it
                    ' is in the numeric systems, and as its grade's place in the others; a reset mark
                    ' "(F)" counts as its grade.
                    For c = 1 To LL.Length - 1

                        SVA = LL(c).Trim

                        If InStr(SVA, ",") > 0 Then

                            Dim CCC() As String = SVA.Split(",")
                            ' Unlike the student report, parentheses are stripped here before
                            ' numeric systems add the value too.
                            Dim TT As String = CCC(1).Trim("(", ")")
                            TT = TT.Replace(".", TheSeparator)

                            AA = AA + 1
                            If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then

                                J = J + TT
                            Else

                                If GradeSystem = 2 Then

                                    J = J + LetterToNumber(TT)
                                ElseIf GradeSystem = 4 Then

                                    J = J + GermanToNumber(TT)
                                Else
                                    J = J + USToNumber(TT)
                                End If


                            End If

                        End If

                    Next

                    ' When AA is 0, this Double division gives NaN instead of an error. The value
                    ' is not used, because zeyn is set next.
                    Moyenne = J / AA

                    ' Here zeyn means the student has no average, either because the file could
                    ' not be read or because no result was counted. It is not the leading-zero
                    ' flag of the student report. Such a student is listed by name only.
                    If AA = 0 Then
                        zeyn = True
                    ElseIf GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                        If Moyenne < 10 Then

                            MoyText = "0" & Moyenne.ToString("N1")
                        Else

                            MoyText = Moyenne.ToString("N1")
                        End If

                    ElseIf GradeSystem = 2 Then
                        ' Rounded to a whole grade index, as in the student report.
                        LetterMoy = Moyenne
                        MoyText = NumberToLetter(LetterMoy)
                    ElseIf GradeSystem = 4 Then

                        LetterMoy = Moyenne
                        MoyText = NumberToGerman(LetterMoy)

                    Else
                        LetterMoy = Moyenne

                        MoyText = NumberToUS(LetterMoy)
                    End If
                Else

                    zeyn = True

                End If


                If zeyn = False Then
                    MoyennesTotal = MoyennesTotal + 1

                    SB2.AppendLine(FinDeLigne & ";" & MoyText)

                Else
                    SB2.AppendLine(FinDeLigne)
                End If

                While FinDeLigne.Length <> 56
                    FinDeLigne = FinDeLigne + "."

                End While

                If zeyn = False Then
                    ' Only students with an average add to the class sum. For example, averages of
                    ' 12 and 8 from two students give a class average of 10, whether those
                    ' students had 2 or 5 results.
                    MoyenneTotale = MoyenneTotale + Moyenne


                    If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then

                        If Moyenne < 10 Then

                            SB1.AppendLine(FinDeLigne & "0" & Moyenne.ToString("N1"))
                        Else

                            SB1.AppendLine(FinDeLigne & Moyenne.ToString("N1"))
                        End If

                    ElseIf GradeSystem = 2 Then

                        LetterMoy = Moyenne

                        SB1.AppendLine(FinDeLigne & NumberToLetter(LetterMoy))
                    ElseIf GradeSystem = 4 Then

                        LetterMoy = Moyenne

                        SB1.AppendLine(FinDeLigne & NumberToGerman(LetterMoy))
                    Else

                        LetterMoy = Moyenne

                        SB1.AppendLine(FinDeLigne & NumberToUS(LetterMoy))
                    End If

                Else
                    SB1.AppendLine(FinDeLigne)
                End If

            Next

            SB1.AppendLine(" ")

            ' If no student has an average, message 197 is shown and the viewer is not opened.
            If MoyennesTotal = 0 Then
                ShowRequest(GetText(197, 0, False), "&OK", "", "", False, 0)

                Exit Sub
            End If


            FinDeLigne = GetText(489, 0, False)

            Moyenne = MoyenneTotale / MoyennesTotal

            If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then

                If Moyenne < 10 Then
                    MoyText = "0" & Moyenne.ToString("N1")
                Else
                    MoyText = Moyenne.ToString("N1")
                End If

                SB2.AppendLine(FinDeLigne + ";" + MoyText)

            ElseIf GradeSystem = 2 Then
                ' For grade-converting systems, the class average is rounded once, after averaging
                ' the unrounded student means.
                LetterMoy = Moyenne
                SB2.AppendLine(FinDeLigne & ";" & NumberToLetter(LetterMoy))

            ElseIf GradeSystem = 4 Then

                LetterMoy = Moyenne
                SB2.AppendLine(FinDeLigne & ";" & NumberToGerman(LetterMoy))

            Else

                LetterMoy = Moyenne
                SB2.AppendLine(FinDeLigne & ";" & NumberToUS(LetterMoy))

            End If


            While FinDeLigne.Length <> 56
                FinDeLigne = FinDeLigne + "."
            End While

            ' SB2 already holds its own average line, so it is placed in the text box before SB1
            ' receives its average line.
            Teacher_Viewer.TextBox1.Text = SB2.ToString

            If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                If Moyenne < 10 Then

                    SB1.AppendLine(FinDeLigne & "0" & Moyenne.ToString("N1"))
                Else

                    SB1.AppendLine(FinDeLigne & Moyenne.ToString("N1"))
                End If

            ElseIf GradeSystem = 2 Then
                SB1.AppendLine(FinDeLigne & NumberToLetter(LetterMoy))
            ElseIf GradeSystem = 4 Then

                SB1.AppendLine(FinDeLigne & NumberToGerman(LetterMoy))

            Else

                SB1.AppendLine(FinDeLigne & NumberToUS(LetterMoy))

            End If

            ' Title formatting, size and placement follow the student report.
            Teacher_Viewer.Text = "Médiacours - " & GetText(226, 0, False)
            Teacher_Viewer.RichTextBox1.Text = SB1.ToString

            ' Create the title with underline

            Teacher_Viewer.RichTextBox1.SelectionStart = 0
            Teacher_Viewer.RichTextBox1.SelectionLength = Teacher_Viewer.RichTextBox1.Lines(0).Length
            Teacher_Viewer.RichTextBox1.SelectionFont = New Font(Teacher_Viewer.RichTextBox1.SelectionFont, FontStyle.Underline)

            ' Recreate the rest unformated.

            If Teacher_Viewer.RichTextBox1.Lines.Length > 1 Then
                Dim L As Integer = Teacher_Viewer.RichTextBox1.Text.Length - Teacher_Viewer.RichTextBox1.Lines(0).Length
                Teacher_Viewer.RichTextBox1.SelectionStart = Teacher_Viewer.RichTextBox1.Lines(0).Length + 1
                Teacher_Viewer.RichTextBox1.SelectionLength = L
                Teacher_Viewer.RichTextBox1.SelectionFont = New Font(Teacher_Viewer.RichTextBox1.SelectionFont, FontStyle.Regular)
            End If

            Teacher_Viewer.RichTextBox1.SelectionLength = 0

            Teacher_Viewer.Width = ScaleUp(660, False)
            Teacher_Viewer.Height = ScaleUp(668, True)

            Teacher_Viewer.Left = Me.Left + ScaleUp(400, False)
            Teacher_Viewer.Top = Me.Top + ScaleUp(40, True)

            If Teacher_Viewer.Visible = False Then
                Teacher_Viewer.ShowDialog()

            End If
        End If

    End Sub

    ''' <summary>
    ''' With no student chosen in the class list, the class's results are shown; otherwise the
    ''' teacher chooses.
    ''' </summary>
    Private Sub Button_Results_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Results.Click
        ' Student = Nothing is also True for an empty name, so the class report then opens
        ' directly. With a student selected, IsStudent False lets GetResults ask the teacher.
        GetResults(False, Student = Nothing)
    End Sub

#End Region

End Class
