Imports System.Globalization
Imports System.Threading

' A recorded take played back and turned into an MP3 by the LAME encoder, as the editors do it.
Public Class RecordingTests

    Private Shared Sub NewTake(ByVal Length As Integer)
        saverep = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString) & "\"
        Directory.CreateDirectory(saverep)
        StartRecord()
        Sleep(Length)
        EndRecord()
    End Sub

    <Fact>
    Public Sub ATakeIsConvertedToMP3WithItsProgress()
        NewTake(1000)
        ' lame writes "510.00x", which must read the same where the comma is the separator.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Dim Seen As New List(Of Single)
        Dim Seeing As Conversion.ProgressEventHandler = Sub(p) Seen.Add(p.PlayCPU)
        AddHandler _Conversion.Progress, Seeing
        Try
            ConvertToMP3(saverep & Temp & ".wav", saverep & "r1.mp3")
        Finally
            RemoveHandler _Conversion.Progress, Seeing
            Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        End Try
        Assert.Equal(100, PercentDone)
        Assert.True(New FileInfo(saverep & "r1.mp3").Length > 1000)
        Assert.True(Seen.Count > 0 AndAlso Seen.Max() > 1 AndAlso Seen.Max() < 100000)
    End Sub

    <Fact>
    Public Sub AFailedConversionStillEndsAt100()
        Dim Mp3 As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString & ".mp3")
        ConvertToMP3(Mp3 & ".wav", Mp3)
        Assert.Equal(100, PercentDone)
        Assert.False(File.Exists(Mp3))
    End Sub

    ' Runs the message loop until Done, 10 s at most. A tick of another form's timer that throws is
    ' not this test's.
    Private Shared Function Pump(ByVal Done As Func(Of Boolean)) As Boolean
        Dim Until As Integer = Environment.TickCount + 10000
        Do Until Done() OrElse Environment.TickCount > Until
            Try : Application.DoEvents() : Catch : End Try
        Loop
        Return Done()
    End Function

    ' Images' record button: a short take is played back (returns without a sound card), a long
    ' one is converted and left to Timer_Loading.
    <Fact>
    Public Sub ImagesPlaysAShortTakeBackAndConvertsALongOne()
        LoadXML() : DefaultLanguage = "ENGLISH"
        NewTake(0)
        Dim Forms As Object = GetType(Images).Assembly.GetType("EvreNor.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' An Audio_Video left by GetText in another test goes: its Timer_Animation throws ([audio-video]).
        Forms.Audio_Video = Nothing
        ' The default instance, the one GetText looks at.
        Dim Form As Images = Forms.Images
        Form.Show()
        ' As the recording phase leaves it: the record button shown and enabled.
        Dim c As Control = Form.Button_Record
        Do While c IsNot Nothing : c.Show() : c = c.Parent : Loop
        Form.Button_Record.Enabled = True
        Form.Button_Record.PerformClick()
        Form.Button_Record.PerformClick()
        Assert.True(Pump(Function() Not Application.UseWaitCursor))
        Form.Button_Record.PerformClick()
        RecStart -= 9000
        Form.Button_Record.PerformClick()
        Assert.True(Pump(Function() Form.Timer_Loading.Enabled))
        Assert.Equal(100, PercentDone)
        Assert.True(File.Exists(saverep & Temp & ".mp3"))
        Form.Dispose()
    End Sub
End Class
