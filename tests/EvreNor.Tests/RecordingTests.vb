Imports System.Globalization
Imports System.Threading

' A recorded take turned into an MP3 by the LAME encoder, as the editors do it.
Public Class RecordingTests

    <Fact>
    Public Sub ATakeIsConvertedToMP3WithItsProgress()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "rec-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Dir)
        Dim Wav As String = Path.Combine(Dir, "take.wav")
        Using w As New NAudio.Wave.WaveFileWriter(Wav, New NAudio.Wave.WaveFormat(44100, 16, 1))
            w.Write(New Byte(88200 * 3 - 1) {}, 0, 88200 * 3)
        End Using
        ' lame writes "510.00x", which must read the same where the comma is the separator.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Dim Seen As New List(Of Single)
        Dim Seeing As Conversion.ProgressEventHandler = Sub(p) Seen.Add(p.PlayCPU)
        AddHandler _Conversion.Progress, Seeing
        Try
            ConvertToMP3(Wav, Path.Combine(Dir, "take.mp3"))
        Finally
            RemoveHandler _Conversion.Progress, Seeing
            Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        End Try
        Assert.Equal(100, PercentDone)
        Assert.True(New FileInfo(Path.Combine(Dir, "take.mp3")).Length > 1000)
        Assert.True(Seen.Count > 0 AndAlso Seen.Max() > 1 AndAlso Seen.Max() < 100000)
    End Sub

    <Fact>
    Public Sub AFailedConversionStillEndsAt100()
        Dim Mp3 As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".mp3")
        ConvertToMP3(Mp3 & ".wav", Mp3)
        Assert.Equal(100, PercentDone)
        Assert.False(File.Exists(Mp3))
    End Sub
End Class
