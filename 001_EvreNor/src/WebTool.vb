Public Class WebTool

    Public AllowClose As Boolean 'True when Images closes the page itself. During an exercise the student cannot close it.
    Public FileToPlay As String 'Prompt to be played once the page is shown (set by Images)
    Public IsLimited As Boolean 'True when the phase of that prompt has a countdown

    ''' <summary>
    ''' Once the page is shown, the teacher gets back Exploitation and Button_DisplayPage, which
    ''' Images disabled while it loaded. In an exercise Images stopped its countdown for the page:
    ''' the prompt now plays as Images plays it for a picture, or else the countdown Images shows
    ''' (TimeLeft) runs.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If Not IsExercise Then
            Exploitation.Enabled = True
            Images.Button_DisplayPage.Enabled = True
        ElseIf FileToPlay <> Nothing Then
            If IsLimited Then
                Images.StartSoundPlayer2(FileToPlay)
            Else
                Images.StartSoundPlayer(FileToPlay)
            End If
            FileToPlay = Nothing
        ElseIf Images.TimeLeft.Visible Then
            Images.Timer_Counter.Enabled = True
        End If
    End Sub

    Private Sub WebTool_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If IsExercise And Not AllowClose Then
            e.Cancel = True
        Else
            IsExercise = False
        End If
    End Sub

End Class
