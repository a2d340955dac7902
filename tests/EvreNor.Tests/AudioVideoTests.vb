Imports System.Reflection

' The audio and video editor's jobs, driven as the teacher and the student do: its dialogs are
' answered in turn as they open, and the media plays on the player's clock.
Public Class AudioVideoTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)
    Private ReadOnly AV As Audio_Video
    Private ReadOnly Answers As New Queue(Of KeyValuePair(Of Func(Of Form), Action))
    Private WithEvents Answering As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New()
        saverep = Folder & "\"
        language = "ENGLISH"
        DefaultLanguage = "ENGLISH"
        teacher = "T"
        ScaleW = 1
        ScaleH = 1
        AMPlayerRun = False
        LoadXML()
        AV = Instance(Of Audio_Video)()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answering.Dispose()
        AV.Dispose()
        Instance(Of Images)().Dispose()
    End Sub

    ' The dialog awaited next gets its answer once it is open (the timer ticks in its modal loop).
    Private Sub Answering_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answering.Tick
        If Answers.Count > 0 AndAlso Answers.Peek.Key.Invoke().Visible Then Answers.Dequeue.Value.Invoke()
    End Sub

    Private Sub Reply(ByVal Dialog As Func(Of Form), ByVal Action As Action)
        Answers.Enqueue(New KeyValuePair(Of Func(Of Form), Action)(Dialog, Action))
    End Sub

    Private Sub Reply(ParamArray ByVal Buttons As Button())
        For Each Item As Button In Buttons
            Reply(AddressOf Item.FindForm, AddressOf Item.PerformClick)
        Next
    End Sub

    Private Shared Sub WaitFor(ByVal Done As Func(Of Boolean))
        Dim Clock As Stopwatch = Stopwatch.StartNew
        Do Until Done() OrElse Clock.Elapsed.TotalSeconds > 30
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Assert.True(Done())
    End Sub

    Private Sub CtrlKey()
        GetType(Audio_Video).GetMethod("Audio_Video_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(AV, {AV, New KeyEventArgs(Keys.ControlKey)})
    End Sub

    ' A new exercise from a 10 s WAV (the part after the file dialog): copied, measured and saved.
    Private Sub NewExercise()
        FilesHome = saverep & "ENGLISH\T\Lesson\"
        Directory.CreateDirectory(FilesHome)
        NewFileName = Folder & "\Lesson.wav"
        Using Wav As New NAudio.Wave.WaveFileWriter(NewFileName, New NAudio.Wave.WaveFormat(8000, 16, 1))
            Wav.Write(New Byte(159999) {}, 0, 160000)
        End Using
        AV.Show()
        GetType(Audio_Video).GetMethod("PrepNewEx", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(AV, {"Lesson", ".wav"})
        Reply(Dialogue.Button1, Dialogue.Button1)
        AV.BackgroundWorkerCopyFile.RunWorkerAsync()
        WaitFor(Function() File.Exists(FilesHome & "Lesson.jrd") AndAlso AV.Marker.Visible)
    End Sub

    ' Then, while it plays, Ctrl opens a text zone at 2 s and Ctrl closes it at 4 s with a
    ' recording task for the student; the media plays on.
    Private Sub MakeExercise()
        NewExercise()
        AV.Button_Play.PerformClick()
        WaitFor(Function() AV.MSecs > 2000)
        Dim Actions As ShowActions = Instance(Of ShowActions)()
        ' The pad opens and the text is typed; the pad's own request is answered, then it is closed.
        Reply(Actions.Button1)
        Reply(AddressOf Instance(Of Pad), Sub() Instance(Of Pad)().RichTextBox1.Text = "Listen and answer.")
        Reply(Dialogue.Button1)
        Reply(AddressOf Instance(Of Pad), Sub() Instance(Of Pad)().Button_ClosePad.PerformClick())
        Reply(Dialogue.Button1)
        CtrlKey()
        WaitFor(Function() Answers.Count = 0 AndAlso AV.MSecs > 4000)
        Reply(Actions.Button3, Dialogue.Button2, Dialogue.Button2, Dialogue.Button1)
        CtrlKey()
        WaitFor(Function() Answers.Count = 0 AndAlso AV.ObjectList.Items.Count = 2 AndAlso AV.Button_GoStart.Enabled)
    End Sub

    <Fact>
    Public Sub ExerciseSavedAndReopenedKeepsItsTriggersAndObjects()
        MakeExercise()
        AV.Button_GoStart.PerformClick()
        Dim Saved As String() = Snapshot()
        Assert.Equal({"1", "Listen and answer.", "4", "R1$2;;Fr2;", "Fr2;R1$2;;3"}, {AV.GetTrigger(1, 2), AV.GetTrigger(1, 3), AV.GetTrigger(2, 2), AV.ObjectList.Items(0), AV.ObjectList.Items(1)})
        ' As Open does once the exercise's code is accepted (the code made here is not: its keys are
        ' not in the program).
        AV.LoadFile(ReadThisFile(FilesHome & "Lesson.jrd"))
        Assert.Equal(Saved, Snapshot())
    End Sub

    ' The start is cut at 3 s (the marker is put there) and the exercise runs to the media's end.
    <Fact>
    Public Sub CuttingTheStartKeepsTheRestOfTheMedia()
        NewExercise()
        Reply(Dialogue.Button1, Dialogue.Button2)
        AV.SetMediaLength()
        AV.MSecs = 3000
        AV.Button_ConfirmLength.PerformClick()
        Dim Lines As String() = ReadThisFile(FilesHome & "Lesson.jrd").Split({vbCrLf, vbLf}, StringSplitOptions.None)
        Assert.Equal({"7000", "3000", "10000"}, {Lines(14), Lines(21), Lines(22)})
    End Sub

    ' The triggers' rows, the object list and where each object stands.
    Private Function Snapshot() As String()
        Dim Lines As New List(Of String)
        For Row As Integer = 1 To 3
            Lines.Add(String.Join(",", Enumerable.Range(1, 5).Select(Function(Item) CStr(AV.GetTrigger(Row, Item)))))
        Next
        For Each Line As String In AV.ObjectList.Items
            Dim Item As Control = AV.Controls(Line.Split(";"c)(0))
            Lines.Add(Line & " " & Item.Left & " " & Item.Width)
        Next
        Return Lines.ToArray
    End Function

    ' Test is clicked while the media still plays: the run starts from the start all the same.
    <Fact>
    Public Sub TestModeRecordsTheStudentsTake()
        MakeExercise()
        AV.Button_Test.PerformClick()
        Reply(Dialogue.Button1)
        AV.Button_Start2.PerformClick()
        WaitFor(Function() AV.LightOn.Visible AndAlso AV.Button_StopRecord.Visible)
        Dim Clock As Stopwatch = Stopwatch.StartNew
        WaitFor(Function() Clock.ElapsedMilliseconds > 1500)
        Reply(Dialogue.Button1)
        AV.Button_StopRecord.PerformClick()
        WaitFor(Function() Answers.Count = 0 AndAlso AV.MyPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying)
        Dim Take As Byte() = File.ReadAllBytes(saverep & Temp & ".wav")
        Assert.InRange(BitConverter.ToInt32(Take, 40) / 88200, 1.3, 3)
    End Sub
End Class
