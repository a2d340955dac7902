Imports System.Globalization

' Module1's own rules that the exercises, the marks and the year folders rest on.
Public Class Module1Tests

    <Fact>
    Public Sub SchoolYearStartsAfterTheStartMonth()
        Dim Year As Integer = Date.Now.Year
        GetCurrentYear(0)
        Assert.Equal(CStr(Year), CurrentYear)
        GetCurrentYear(12)
        Assert.Equal((Year - 1) & "_" & (Year Mod 100).ToString("00"), CurrentYear)
        Assert.Equal((Year - 2) & "_" & ((Year - 1) Mod 100).ToString("00"), GetLastYear())
    End Sub

    ' The editors ask again until a whole number is typed; text is no number.
    <Fact>
    Public Sub OnlyWholeNumbersAreWhole()
        Assert.True(IsWhole("3"))
        Assert.False(IsWhole("2.5"))
        Assert.False(IsWhole("abc"))
    End Sub

    <Fact>
    Public Sub SecondsAreShownAsMinutesAndSeconds()
        Assert.Equal("02:05", SecondsToMinSec(125))
    End Sub

    <Fact>
    Public Sub RecordingNameKeepsPrefixOrDropsAccents()
        Assert.Equal("P-1", RecNameFromImageName("P-1 picture.jpg"))
        Assert.Equal("-cole_1", RecNameFromImageName("école 1.jpg"))
    End Sub

    <Fact>
    Public Sub LineBreaksAndCommasSurviveAFieldRoundTrip()
        Dim Text As String = "one, two" & vbCrLf & "three"
        Assert.DoesNotContain(",", removeCRLF(Text))
        Assert.Equal(Text, restoreCRLF(removeCRLF(Text)))
    End Sub

    ' A setting written True reads back True, and an absent one gives its default.
    <Fact>
    Public Sub BooleanSettingReadsBackAsWritten()
        Dim Ini As New IniFile(Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString & ".ini"))
        Ini.WriteBoolean("Settings", "On", True)
        Assert.True(Ini.GetBoolean("Settings", "On", False))
        Assert.True(Ini.GetBoolean("Settings", "Absent", True))
    End Sub

    <Fact>
    Public Sub EncryptedMarkReadsBackOnlyWithItsKey()
        Dim Code As String = psEncrypt("17")
        Assert.Equal("17", psDecrypt(Code))
        Assert.NotEqual("17", psDecrypt(Code, "another key"))
    End Sub
End Class
