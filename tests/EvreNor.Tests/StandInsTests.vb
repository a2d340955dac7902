' The ini files and the recording that Module1 keeps through the Windows DLLs' stand-ins (stubs/native).
Public Class StandInsTests

    ''' <summary>
    ''' Each call gives a new, unique folder, so the tests share no files.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    <Fact>
    Public Sub IniFileReadsBackAValueAndDefaultsAMissingOrDeletedKey()
        Dim Ini As New IniFile(NewFolder() & "\branelio.ini")
        Assert.Equal("none", Ini.GetString("Settings", "DefaultLanguage", "none"))
        Ini.WriteString("Settings", "DefaultLanguage", "Français")
        Ini.WriteInteger("Volume", "InputVol", 70)
        ' Section and key are read in lower case, so the lookup ignores case.
        Assert.Equal("Français", Ini.GetString("settings", "defaultlanguage", Nothing))
        Assert.Equal(70, Ini.GetInteger("Volume", "InputVol", 0))
        ' Writing Nothing leaves the key reading "" rather than its default, and the Volume
        ' section keeps its value.
        Ini.WriteString("Settings", "DefaultLanguage", Nothing)
        Assert.Equal("", Ini.GetString("Settings", "DefaultLanguage", Nothing))
        Assert.Equal(70, Ini.GetInteger("Volume", "InputVol", 0))
    End Sub

    <Fact>
    Public Sub RecordingLastsItsTimeLessThePause()
        saverep = NewFolder() & "\"
        StartRecord()
        Sleep(600)
        PauseRecord()
        Sleep(500)
        ResumeRecord()
        Sleep(400)
        EndRecord()
        Dim Wav As Byte() = File.ReadAllBytes(saverep & Temp & ".wav")
        ' Standard WAV header offsets: 20 is the format (1 is PCM), 22 the channels, 24 the sample
        ' rate and 34 the bits per sample. At 40 is the data size, the file length less the
        ' 44-byte header.
        Assert.Equal({1, 1, 44100, 16}, {BitConverter.ToInt16(Wav, 20), BitConverter.ToInt16(Wav, 22), BitConverter.ToInt32(Wav, 24), BitConverter.ToInt16(Wav, 34)})
        Assert.Equal(Wav.Length - 44, BitConverter.ToInt32(Wav, 40))
        ' 44100 samples × 2 bytes give 88200 bytes a second. 600 + 400 ms are recorded and the 500
        ' ms pause is left out, so about 1.0 s, with room for timing slack.
        Assert.InRange(BitConverter.ToInt32(Wav, 40) / 88200, 0.95, 1.2)
    End Sub
End Class
