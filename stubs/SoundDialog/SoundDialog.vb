' Stand-in for the Windows sound windows the audio set-up opens: rundll32.exe with
' "shell32.dll,Control_RunDLL mmsys.cpl,,N" (the Sound window on its Playback tab, N = 0, or its
' Recording tab, N = 1) and sndvol.exe (the volume mixer). A plain window of that name, open until the
' user closes it, below and right of the set-up; with no sound card here it lists no device.
Module SoundDialog
    Sub Main(ByVal Args() As String)
        Dim Window As New Form With {.Text = "Volume Mixer", .Width = 420, .Height = 300, .StartPosition = FormStartPosition.Manual, .Left = 820, .Top = 620}
        If String.Join(" ", Args).Contains("mmsys.cpl") Then
            Dim Tabs As New TabControl With {.Dock = DockStyle.Fill}
            Tabs.TabPages.Add("Playback")
            Tabs.TabPages.Add("Recording")
            Tabs.SelectedIndex = Val(Args(Args.Length - 1).Substring(Args(Args.Length - 1).LastIndexOf(",") + 1))
            Window.Controls.Add(Tabs)
            Window.Text = "Sound"
        End If
        Application.Run(Window)
    End Sub
End Module
