Imports System.Drawing
Imports System.Reflection

' Picture exercises: the Images editor and runner, as the teacher and the student use them.
Public Class ImagesTests
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents Answerer As New Timer With {.Interval = 100}

    ' Answers the program's requests in turn: a caption clicks that button, "=text" types the text in
    ' the box and clicks OK.
    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        If Answers.Count = 0 Or Not Dialogue.Visible Then Exit Sub
        Dim Answer As String = Answers.Dequeue
        If Answer.StartsWith("=") Then
            Dialogue.TextBox1.Text = Answer.Substring(1)
            Dialogue.Button1.PerformClick()
        Else
            For Each Choice As Button In {Dialogue.Button1, Dialogue.Button2, Dialogue.Button3}
                If Choice.Text = Answer Then Choice.PerformClick()
            Next
        End If
    End Sub

    ' As Images_Load and Images_FormClosed would, for the texts of the tests that follow.
    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        Instance(Of Images).Dispose()
        IsImages = False
        UseLanguage = False
    End Sub

    Public Sub New()
        saverep = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString) & "\"
        language = "ENGLISH" : DefaultLanguage = "ENGLISH" : teacher = "Ann Lee" : ScaleW = 1 : ScaleH = 1
        Directory.CreateDirectory(saverep & language & "\" & teacher)
        LoadXML()
    End Sub

    ' A new exercise of two web pages (the picture dialog is not driven here), each with its own digit.
    <Fact>
    Public Sub TwoItemsSavedAndReopenedGiveBackTheirItemsAndTimings()
        Dim Editor As Images = Instance(Of Images)()
        Answerer.Start()
        For Each Answer As String In {"web page", "=http://example.org/cats", "=Animals", "web page", "=http://example.org/dogs"}
            Answers.Enqueue(Answer)
        Next
        Editor.NewImageOrFolder()
        Editor.NewImageOrFolder(False)
        ' The second page is given no time to look, 45 seconds to speak and no writing, with its text.
        Editor.Pdetails(1, 3) = "xxxx" : Editor.Pdetails(1, 4) = 45 : Editor.Pdetails(1, 5) = Nothing
        Editor.Pdetails(1, 7) = "Say it, then" & vbLf & "say it again."
        Editor.SaveFile(0)
        Instance(Of Exploitation).Hide()
        Instance(Of WebTool).Close()
        Editor.Pdetails(1, 7) = Nothing
        ' Read back as the console opens it (the licence check, which refuses a code made here with no
        ' key, is not passed by).
        Assert.StartsWith("1,", OpenExercise(FileInDirectory(saverep & "ENGLISH\Ann Lee\Animals")))
        Editor.LoadFile(HoldEx)
        Assert.Equal(Of Byte)(2, Editor.Total)
        Assert.Equal({"P-0http://example.org/cats", "web", "30", "30", "30"}, {Editor.Pdetails(0, 0), Editor.Pdetails(0, 1), Editor.Pdetails(0, 3), Editor.Pdetails(0, 4), Editor.Pdetails(0, 5)})
        Assert.Equal({"P-1http://example.org/dogs", "xxxx", "45", ""}, {Editor.Pdetails(1, 0), Editor.Pdetails(1, 3), Editor.Pdetails(1, 4), Editor.Pdetails(1, 5)})
        Assert.Equal("Say it, then" & vbCrLf & "say it again.", Editor.Pdetails(1, 7))
        Assert.Equal({"http://example.org/dogs", "00:45"}, {Editor.nom2.Text, Editor.rec2.Text})
    End Sub

    ' Item 1, a JPEG picture, has a second for each phase: the run shows it on screen, opens the doors
    ' on each phase in turn, records the limited recording phase, and gives the editor back at the end
    ' of the list.
    <Fact>
    Public Sub AnExerciseRunGoesThroughThePhasesOfItsItem()
        Dim Runner As Images = Instance(Of Images)()
        Dim Folder As String = saverep.TrimEnd("\"c) & "/ENGLISH/Ann Lee/Run"
        Directory.CreateDirectory(Folder)
        Using Picture As New Bitmap(40, 30)
            Graphics.FromImage(Picture).Clear(Color.Red)
            Picture.Save(Folder & "/cat.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Runner.LoadFile(String.Join(vbLf, {"#File NewProperties ENGLISH", "images", "1", "Run", "Ann Lee", "1", "2", "1", "#Pdetails,x", "cat.jpg,,,1,1,1,Look.,Speak.,Write."}))
        Runner.Show()
        Runner.Timer_Counter.Interval = 50
        Dim Phases As New List(Of String)
        Dim Shot As New Bitmap(1, 1)
        Runner.Button_Start2.PerformClick()
        Dim Ends As Date = Now.AddSeconds(30)
        Do Until Runner.Buttons1.Visible Or Now > Ends
            Application.DoEvents()
            If Runner.DoorsAndTextDisplay.Visible AndAlso Not Phases.Contains(Runner.PhaseDisplay.Text) Then Phases.Add(Runner.PhaseDisplay.Text)
            ' What the screen shows in the middle of the picture.
            If Runner.PictureBox1.Visible And Phases.Count = 1 Then Runner.Refresh() : Graphics.FromImage(Shot).CopyFromScreen(Runner.PictureBox1.PointToScreen(New Point(Runner.PictureBox1.Width \ 2, Runner.PictureBox1.Height \ 2)), Point.Empty, Shot.Size)
        Loop
        Assert.Equal({"IMAGE 1 - Observation", "IMAGE 1 - Recording", "IMAGE 1 - Writing"}, Phases)
        Assert.InRange(Shot.GetPixel(0, 0).R - Shot.GetPixel(0, 0).G, 200, 255)
        Assert.True(File.Exists(saverep & Temp & ".wav"))
    End Sub
End Class
