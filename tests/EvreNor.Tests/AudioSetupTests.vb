Imports System.Reflection

' The audio set-up (Volume_Setup) and the volume window that applies what it keeps.
Public Class AudioSetupTests
    ' The program's default form instances (My.Forms), which its forms use with one another.
    Private ReadOnly Forms As Object = GetType(Start).Assembly.GetType("EvreNor.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)

    <Fact>
    Public Sub FinishedSetupIsAppliedAtTheNextStartWithoutAsking()
        Directory.CreateDirectory(ProgDataFolder & "\branelio")
        File.Delete(ProgDataFolder & "\branelio\MWA_Vol.ini")
        WinVerNo = 6
        DefaultLanguage = "ENGLISH"
        ' Any question (ShowRequest) is answered by closing it, and noted.
        Dim Asked As Boolean
        Dim Guard As New Timer With {.Interval = 3000, .Enabled = True}
        AddHandler Guard.Tick, Sub()
                                   Asked = Asked Or Dialogue.Visible
                                   Dialogue.Close()
                               End Sub
        Dim Wizard As Volume_Setup = Forms.Volume_Setup
        Wizard.Show()
        ' The end of the help shows the choice of a device.
        Forms.RecordingHelp.QuitHelp()
        Wizard.ListBox_Mixers.SelectedIndex = 0
        Wizard.ListBox_DestLines.SelectedIndex = 0
        Dim Mic As String = Wizard.ListBox_DestLines.Text
        Wizard.Button_Select.PerformClick()
        ' The level the user sets in the Windows 'Niveaux' window.
        dmm_SetVolume(Volume_Controls.DeviceChannel(Mic), 70)
        Wizard.Button_Record.PerformClick()
        Wizard.Button_Record.PerformClick()
        Wizard.Button_Play.PerformClick()
        Wizard.Button_Continue.PerformClick()
        Assert.False(Wizard.Visible)
        Dim Ini As New IniFile(ProgDataFolder & "\branelio\MWA_Vol.ini")
        Assert.Equal("70", Ini.GetString("Volume", "InputVol", Nothing))
        Assert.Equal(Mic, Ini.GetString("Volume", "DeviceMic", Nothing))

        ' The next start: the mixer has lost the level, and CheckInput sets it again.
        dmm_SetVolume(Volume_Controls.DeviceChannel(Mic), 0)
        GetType(Start).GetMethod("CheckInput", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Start, Nothing)
        Guard.Dispose()
        Assert.False(Asked)
        Assert.Equal(70, dmm_GetVolume(Volume_Controls.DeviceChannel(Mic)))
    End Sub

    <Fact>
    Public Sub VolTextIsReadFromAudioXmlOnFirstUse()
        DefaultLanguage = "ENGLISH"
        Assert.Equal("Next", New Volume_Setup().GetVolText(32))
    End Sub
End Class
