' The writing pad's tools: the special-character keyboards and the language-tools page.
Public Class PadToolsTests

    <Fact>
    Public Sub SpecialCharacterLandsInTheOwnersTextAtCharPos()
        ' A new Pad, not the default instance. With CharPos 0 the character goes in front of the
        ' text, and CharPos then moves past it to 1.
        Dim ThePad As New Pad
        ThePad.RichTextBox1.Text = "a va"
        CharPos = 0
        ThePad.KeyboardF.PerformClick()
        ' KeyboardF opens the keyboard as a form owned by the pad, so it is found through
        ' OwnedForms.
        Dim Keys As Keyboards = ThePad.OwnedForms.OfType(Of Keyboards).First
        Keys.Panel_F.Controls.Cast(Of Button).First(Function(Key) Key.Text = "Ç").PerformClick()
        Assert.Equal("Ça va", ThePad.RichTextBox1.Text)
        Assert.Equal(1, CharPos)
        Keys.Close()
    End Sub

    <Fact>
    Public Sub ChangedDefaultPageIsTheOneTheLanguageToolsOpen()
        ' The real ProgDataFolder is kept here and restored in Finally, even when an assert fails.
        Dim Folder As String = ProgDataFolder
        DefaultLanguage = "ENGLISH"
        LoadXML()
        ' A fixed name under the temp folder, so every run uses the same folder; CreateDirectory
        ' does nothing if it is already there.
        ProgDataFolder = Path.Combine(Path.GetTempPath(), "padtools")
        Directory.CreateDirectory(ProgDataFolder & "\branelio")
        ' ShowAsk's dialog is answered with the new page.
        Dim Answer As New Timer With {.Interval = 100}
        ' The timer stops at the first dialog it sees, so it answers only ShowAsk's and no later
        ' one.
        AddHandler Answer.Tick, Sub()
                                    If Not Dialogue.Visible Then Exit Sub
                                    Answer.Stop()
                                    Dialogue.TextBox1.Text = "https://example.org/tools"
                                    Dialogue.Button1.PerformClick()
                                End Sub
        Try
            Answer.Start()
            ChangeDefaultPage()
            ShowLanguageTools()
            Dim Tools As LangTool = Application.OpenForms.OfType(Of LangTool).First
            Assert.Equal("https://example.org/tools", Tools.WebBrowser1.Url.ToString)
            Tools.Close()
        Finally
            ProgDataFolder = Folder
        End Try
    End Sub
End Class
