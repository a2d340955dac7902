' Exercises exported from the main window into a zip and imported back.
Public Class ImportExportTests

    <Fact>
    Public Sub AnExerciseImportedUnderATakenNameArrivesRenamedAndOpens()
        LoadXML() : DefaultLanguage = "ENGLISH" : ScaleW = 1 : ScaleH = 1
        ' A dialog closed while ScaleW was 0 keeps a text box 0 wide, on which Mono's caret loops.
        Dialogue.TextBox1.Width = ScaleUp(255)
        saverep = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString) & "\"
        language = "LATIN" : teacher = "T"
        Dim Home As String = saverep & "LATIN\T\"
        Directory.CreateDirectory(Home & "Ex")
        ' An audio exercise: its type on line 1, its code on line 16.
        Dim Lines(17) As String
        Lines(0) = "#NewFile Properties ENGLISH_Stretch=0" : Lines(1) = "audio" : Lines(2) = "Ex"
        For I = 3 To 15 : Lines(I) = "0" : Next
        Lines(16) = "x, a§b§c" : Lines(17) = "0"
        File.WriteAllText(Home & "Ex\Ex.jrd", String.Join(vbCrLf, Lines))
        Dim Main As New Start
        Main.ExportExercises({"Ex"}, saverep)
        Assert.True(Pump(Function() Not Main.BackgroundWorker1.IsBusy AndAlso File.Exists(saverep & "LATIN.zip")))

        ' NewName's proposal is taken; the list of imports is read and closed.
        Dim Row As String() = Nothing
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    If Dialogue.Visible Then Dialogue.Button1.PerformClick()
                                    Dim Viewer = Application.OpenForms.OfType(Of Exercise_Viewer).FirstOrDefault
                                    If Viewer Is Nothing OrElse Not Viewer.Visible Then Exit Sub
                                    Row = Viewer.ListView_Exercises2.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text).ToArray
                                    Viewer.Close()
                                End Sub
        Answer.Start()
        Try
            Main.ImportExercises(Main.UnPackZip(saverep & "LATIN.zip"))
            Assert.True(Pump(Function() Row IsNot Nothing))
        Finally
            Answer.Stop()
        End Try
        Assert.Equal({"Ex-1", "LATIN", "No", "T"}, Row)
        Assert.Equal(OpenExercise(Home & "Ex\Ex.jrd"), OpenExercise(FileInDirectory(Home & "Ex-1")))
        Assert.Equal("2", OpenExercise(FileInDirectory(Home & "Ex-1")).Split(",")(0))
    End Sub

    ' Runs the message loop until Done, 10 s at most.
    Private Shared Function Pump(ByVal Done As Func(Of Boolean)) As Boolean
        Dim Until As Integer = Environment.TickCount + 10000
        Do Until Done() OrElse Environment.TickCount > Until
            Application.DoEvents()
        Loop
        Return Done()
    End Function
End Class
