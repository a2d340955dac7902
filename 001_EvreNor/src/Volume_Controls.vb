Public Class Volume_Controls

    ''' <summary>
    ''' The mixer channel of the microphone kept in MWA_Vol.ini.
    ''' </summary>
    Private MicChannel As Integer

    ''' <summary>
    ''' The mixer channel of a recording device: channel 0 is the main playback volume, and recording
    ''' device n is channel n + 1.
    ''' </summary>
    Public Shared Function DeviceChannel(ByVal DeviceName As String) As Integer
        For n As Integer = 0 To NAudio.Wave.WaveIn.DeviceCount - 1
            If NAudio.Wave.WaveIn.GetCapabilities(n).ProductName = DeviceName Then Return n + 1
        Next
        Return -1
    End Function

    Private Sub Volume_Controls_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the microphone and the level the audio set-up kept: Start shows this window unseen
        ' for that alone.
        Dim Ini As New IniFile(ProgDataFolder & "\branelio\MWA_Vol.ini")
        MicChannel = DeviceChannel(Ini.GetString("Volume", "DeviceMic", Nothing))
        If Ini.GetString("Volume", "InputVol", Nothing) <> Nothing Then
            dmm_SetSelect(MicChannel, True)
            dmm_SetVolume(MicChannel, Ini.GetString("Volume", "InputVol", Nothing))
        End If
        TrackBar_Output.Value = dmm_GetVolume(0)
        TrackBar_Input.Value = dmm_GetVolume(MicChannel)
        ' At the top right of the window that opened it.
        If Owner IsNot Nothing Then Location = New Point(Owner.Right - Width - ScaleUp(20, False), Owner.Top + ScaleUp(60, True))
    End Sub

    Private Sub TrackBar_Output_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_Output.Scroll
        dmm_SetVolume(0, TrackBar_Output.Value)
    End Sub

    Private Sub TrackBar_Input_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_Input.Scroll
        dmm_SetVolume(MicChannel, TrackBar_Input.Value)
    End Sub

    ''' <summary>
    ''' Opens the Windows recording devices, for the user to make the microphone the default one; this
    ''' window stays unseen and closes with them.
    ''' </summary>
    Public Sub ShowWin7Record()
        Process_Win7Record.Start()
    End Sub

    Private Sub Process_Win7Record_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles Process_Win7Record.Exited
        Close()
    End Sub
End Class
