Imports System.Reflection

' Marking a student's work on the portable drive (a folder here) and the results reports.
Public Class MarkingTests
    Implements IDisposable

    ''' <summary>
    ''' Teacher_Console's default instance, got through Instance; the tests drive it and Dispose
    ''' disposes it.
    ''' </summary>
    Private ReadOnly Console As Teacher_Console
    ''' <summary>
    ''' The folder of class 6A on the drive, ending in a backslash. Each test makes its students'
    ''' folders in it.
    ''' </summary>
    Private ReadOnly ClassFolder As String

    ''' <summary>
    ''' Each test gets its own temp folder. saverep and Drive_Name point inside it, so no test sees
    ''' another's files. The globals are set before LoadXML and before the console instance is made,
    ''' so both find them in place.
    ''' </summary>
    Public Sub New()
        Dim Folder As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)
        saverep = Folder & "\perso\"
        Drive_Name = Folder & "\usb\"
        teacher = "Smith John"
        language = "ENGLISH"
        DefaultLanguage = "ENGLISH"
        CurrentYear = "2026"
        ScaleW = 1
        ScaleH = 1
        USB_OK = False
        LoadXML()
        Directory.CreateDirectory(saverep & "ENGLISH\Smith John")
        ' Built from the teacher, language and CurrentYear set above, and the class that
        ' SelectedClass names below.
        ClassFolder = Drive_Name & "Branelio\Smith John\ENGLISH\2026\6A\"
        Console = Instance(Of Teacher_Console)()
        Console.SelectedClass = "6A"
    End Sub

    ''' <summary>
    ''' Disposes the console and the editors' default instances, so nothing they leave running
    ''' carries into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Console.Dispose()
        Instance(Of Audio_Video)().Dispose()
        Instance(Of Images)().Dispose()
    End Sub

    ''' <summary>
    ''' Calls a non-public instance method by name through reflection, passing Args as given. An
    ''' exception thrown inside reaches the caller wrapped in a TargetInvocationException, which is
    ''' the one the reset test catches.
    ''' </summary>
    Private Shared Function Run(ByVal Target As Object, ByVal Name As String, ParamArray Args() As Object) As Object
        Return Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, Args)
    End Function

    ' The recording is clicked in the exercise's page, "b", "g" (no grade) and "+" typed on its grade
    ' row as keys reach the focused button, and Return pressed; the exercise list and the task list
    ' then read both files with no warning.
    <Fact>
    Public Sub GradeTypedForATaskIsSavedAndReadBackWithoutWarning()
        ' With GradeSystem 2 the grades below are letters, such as B+ and (F).
        GradeSystem = 2
        ' The marking scheme gives the task's rows.
        Directory.CreateDirectory(ProgDataFolder & "\branelio")
        ' The scheme's only line, Pronunciation, becomes the task's one row, which is the second
        ' line checked in sol.hen.
        File.WriteAllText(ProgDataFolder & "\branelio\rscheme.hen", "Pronunciation" & vbCrLf)
        Dim Exercise As String = "Ex 1 2026-03-01 10-00-00"
        Dim Work As String = ClassFolder & "Alice Martin\" & Exercise
        Directory.CreateDirectory(Work)
        ' Copied into the student's exercise folder, this mp3 is the take that ListView_Recordings
        ' lists.
        File.Copy(Application.StartupPath & "\defaultA.mp3", Work & "\Take 1.mp3")
        Dim Warnings As New List(Of String)
        ' Records the text of any dialog that appears and closes it through BeginInvoke, so the
        ' test never blocks on it; one warning is enough to fail the last assert.
        Dim Warn As EventHandler = Sub()
                                       If Dialogue.Visible Then Warnings.Add(Dialogue.Label1.Text) : Dialogue.BeginInvoke(New Action(AddressOf Dialogue.Close))
                                   End Sub
        AddHandler Dialogue.VisibleChanged, Warn
        Console.Show()
        Console.ListBox_ClassList.Items.Add("Alice Martin")
        Console.ListBox_ClassList.SelectedIndex = 0
        Dim Viewer As Exercise_Viewer = Instance(Of Exercise_Viewer)()
        WhenShown(Viewer, Sub()
                              ' The cursor is set 5 pixels inside the first row, where a real
                              ' click on that row would leave it.
                              Cursor.Position = Viewer.ListView_Exercises.PointToScreen(Viewer.ListView_Exercises.Items(0).Bounds.Location + New Drawing.Size(5, 5))
                              Run(Viewer, "ListView_Exercises_Click", Nothing, EventArgs.Empty)
                          End Sub)
        Run(Console, "ShowExercises")
        Dim Take As ListView = Console.ListView_Recordings
        Application.DoEvents()
        Cursor.Position = Take.PointToScreen(Take.Items(0).Bounds.Location + New Drawing.Size(5, 5))
        Take.Items(0).Selected = True
        Run(Console, "ListView_Recordings_Click", Take, EventArgs.Empty)
        ' The handler shows Panel1 only after the message loop has run, so the loop is pumped
        ' until it appears.
        While Not Console.Panel1.Visible
            Application.DoEvents()
        End While
        ' As the message loop does: the button may take a key as its accelerator, else it is typed.
        For Each Key As Char In "bg+"
            ' &H102 is WM_CHAR, sent to Button_Update's handle. If PreProcessMessage returns False
            ' the button did not take the key as its own, so WndProc gets it as typed text.
            Dim Msg As Message = Message.Create(Console.Button_Update.Handle, &H102, New IntPtr(AscW(Key)), IntPtr.Zero)
            If Not Console.Button_Update.PreProcessMessage(Msg) Then Run(Console.Button_Update, "WndProc", Msg)
        Next
        ' The Return key coming up ends the grade entry.
        Run(Console, "OnKeyUp", New KeyEventArgs(Keys.Return))

        Assert.Equal({"e,B+", "Pronunciation,B+,"}, File.ReadAllText(Work & "\sol.hen").Split({vbCrLf}, 0).Skip(9).Take(2))
        ' do.hen holds a line of the exercise folder's name and its grade.
        Assert.Contains(vbCrLf & Exercise & ",B+" & vbCrLf, File.ReadAllText(ClassFolder & "Alice Martin\do.hen"))
        Assert.Equal("B+", Console.Label_Mark.Text)
        Dim Listed As String = Nothing
        ' Second pass: the grade the exercise list shows, then the task list rebuilt from the
        ' folder, so both grades are read back from the files.
        WhenShown(Viewer, Sub()
                              Listed = Viewer.ListView_Exercises.Items(0).SubItems(1).Text
                              Take.Items.Clear()
                              Run(Viewer, "GetTasksFromFolderContents", Work)
                              Viewer.Close()
                          End Sub)
        Run(Console, "ShowExercises")
        RemoveHandler Dialogue.VisibleChanged, Warn
        Assert.Equal({"B+", "B+"}, {Listed, Take.Items(0).SubItems(1).Text})
        Assert.Empty(Warnings)
    End Sub

    ' An empty exercise folder of a student with no do.hen yet, reset to the lowest grade: do.hen
    ' is written with it and the list shows it.
    <Fact>
    Public Sub EmptyExerciseResetWritesTheResetGrade()
        ' The folder is left empty and the student gets no do.hen.
        GradeSystem = 2
        Dim Exercise As String = "Ex 2 2026-03-02 10-00-00"
        Directory.CreateDirectory(ClassFolder & "Bob Stone\" & Exercise)
        Console.Show()
        Console.ListBox_ClassList.Items.Add("Bob Stone")
        Console.ListBox_ClassList.SelectedIndex = 0
        Dim Viewer As Exercise_Viewer = Instance(Of Exercise_Viewer)()
        Dim Listed As String = Nothing
        WhenShown(Viewer, Sub()
                              Cursor.Position = Viewer.ListView_Exercises.PointToScreen(Viewer.ListView_Exercises.Items(0).Bounds.Location + New Drawing.Size(5, 5))
                              ' The question the click raises is answered with Button1.
                              WhenShown(Dialogue, AddressOf Dialogue.Button1.PerformClick)
                              ' An exception from the click handler is swallowed so that the
                              ' viewer still closes; the asserts after it decide the result.
                              Try
                                  Run(Viewer, "ListView_Exercises_Click", Nothing, EventArgs.Empty)
                                  Listed = Viewer.ListView_Exercises.Items(0).SubItems(1).Text
                              Catch Ex As TargetInvocationException
                              End Try
                              Viewer.Close()
                          End Sub)
        Run(Console, "ShowExercises")
        Assert.Equal("(F)", Listed)
        ' EndsWith: the exercise's line is the last in the new do.hen.
        Assert.EndsWith(vbCrLf & Exercise & ",(F)" & vbCrLf, File.ReadAllText(ClassFolder & "Bob Stone\do.hen"))
    End Sub

    ' German grades are averaged by their place in the list, numbers or not: "2" and "3" give 2+.
    ' A student with no grade yet is listed by name only.
    <Fact>
    Public Sub ClassReportGivesEachStudentsAverage()
        ' GradeSystem 4 is the German scale.
        GradeSystem = 4
        ' Each entry is a name, then do.hen lines after "|". "Carl" gets no do.hen at all. "Dan|"
        ' splits into {"Dan", ""}, so his do.hen holds only the first line, "x".
        For Each Student In {"Alice Martin|Ex1,2|Ex2,3", "Bob|Ex1,1", "Carl", "Dan|"}
            Dim Parts() As String = Student.Split("|")
            Directory.CreateDirectory(ClassFolder & Parts(0))
            If Parts.Length > 1 Then File.WriteAllText(ClassFolder & Parts(0) & "\do.hen", "x" & vbCrLf & String.Join(vbCrLf, Parts.Skip(1)))
        Next
        Dim Report As Teacher_Viewer = Instance(Of Teacher_Viewer)()
        Dim Lines() As String = Nothing
        WhenShown(Report, Sub()
                              Lines = Report.RichTextBox1.Lines
                              Report.Close()
                          End Sub)
        Console.GetResults(False, True)
        ' Each name is padded with dots to 56 characters, with the average after it; Carl and Dan
        ' have nothing after their dots.
        Assert.Contains("Alice Martin".PadRight(56, "."c) & "2+", Lines)
        Assert.Contains("Bob".PadRight(56, "."c) & "1", Lines)
        Assert.Contains("Carl".PadRight(56, "."c), Lines)
        Assert.Contains("Dan".PadRight(56, "."c), Lines)
        ' The row titled by text 489 is expected to read 2-.
        Assert.Contains(GetText(489).PadRight(56, "."c) & "2-", Lines)
    End Sub

    <Fact>
    Public Sub LetterAndGermanGradesMapBothWaysWorstFirst()
        ' Every index of each converter list maps to a grade and back to the same index.
        For I = 0 To Console.ListBox_ConverterLetters.Items.Count - 1
            Assert.Equal(I, LetterToNumber(NumberToLetter(I)))
        Next
        For I = 0 To Console.ListBox_ConverterGerman.Items.Count - 1
            Assert.Equal(I, GermanToNumber(NumberToGerman(I)))
        Next
        ' Both scales put the worst grade at 0; the top letter grade is 15 and the top German
        ' grade 13.
        Assert.Equal({0, 0, 15, 13}, {LetterToNumber("F-"), GermanToNumber("6-"), LetterToNumber("A+"), GermanToNumber("1+")})
        Assert.True(LetterToNumber("B-") < LetterToNumber("B") And LetterToNumber("B") < LetterToNumber("B+"))
    End Sub
End Class
