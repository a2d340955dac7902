Imports System.IO

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acounter cycles 1, 2, 3 over the ticks that show the bubble, picking both the bubble's
    ''' height and which ";" part of the speech line it shows; it starts at 0, so the first bubble
    ''' uses 1.
    ''' </summary>
    Private Acounter As Byte

    ''' <summary>
    ''' Sets the state every other form reads: texts, language, scale, folders, teacher and year.
    ''' </summary>
    Private Sub Start_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' LoadXML runs before any GetText call below, including the teacher prompt and SetText.
        LoadXML()
        Dim Ini As New IniFile(ProgDataFolder & "\branelio\branelio.ini")
        DefaultLanguage = Ini.GetString("Settings", "DefaultLanguage", Nothing)
        ' As the starter does: a British region gives ENGLISH, then the language code, else ENGLISH_US.
        If DefaultLanguage = Nothing Then
            ' Mid is 1-based, so for "en-GB" Mid(Culture, 4, 2) is "GB" and Mid(Culture, 1, 2) is
            ' "en"; "fr-CA" gives FRANÇAIS and "en-US" falls through to ENGLISH_US.
            Dim Culture As String = Globalization.CultureInfo.CurrentCulture.Name
            If Mid(Culture, 4, 2) = "GB" Then
                DefaultLanguage = "ENGLISH"
            ElseIf Mid(Culture, 1, 2) = "fr" Then
                DefaultLanguage = "FRANÇAIS"
            ElseIf Mid(Culture, 1, 2) = "it" Then
                DefaultLanguage = "ITALIANO"
            ElseIf Mid(Culture, 1, 2) = "es" Then
                DefaultLanguage = "ESPAÑOL"
            ElseIf Mid(Culture, 1, 2) = "de" Then
                DefaultLanguage = "DEUTSCH"
            Else
                DefaultLanguage = "ENGLISH_US"
            End If
        End If
        ' Actual size over the design size 1008x730.
        ScaleW = ClientSize.Width / 1008
        ScaleH = ClientSize.Height / 730
        ' Timer_Animation and CheckInput both treat a major version of 5 differently from later
        ' ones.
        WinVerNo = Environment.OSVersion.Version.Major
        OpenPersoFolder = PersoFolder
        ' The trailing backslash lets subject names be appended directly, as in saverep &
        ' language.
        saverep = PersoFolder & "\Branelio\"
        ' The teacher's name ("Last name First name") is asked once and kept in the ini file.
        teacher = Ini.GetString("Settings", "Teacher", Nothing)
        If teacher = Nothing Then
            Directory.CreateDirectory(ProgDataFolder & "\branelio")
            teacher = ShowAsk(GetText(704, 0, False))
            ' A cancelled prompt writes nothing, so the name is asked again on the next load.
            If teacher = "Cancel" Then teacher = Nothing Else Ini.WriteString("Settings", "Teacher", teacher)
        End If
        ' month1 and grade are written once GetUSBFolder has read them from the drive.
        If Ini.GetString("Settings", "month1", Nothing) <> Nothing Then GetCurrentYear(Ini.GetString("Settings", "month1", Nothing))
        If Ini.GetString("Settings", "grade", Nothing) <> Nothing Then GradeSystem = Ini.GetString("Settings", "grade", Nothing)
        ' A missing MWA_Vol.ini makes Start_Shown run Timer_Setup instead of Timer_StartUp.
        FirstUse = Not File.Exists(ProgDataFolder & "\branelio\MWA_Vol.ini")
        ' SubjectTotal counts the subject folders and keeps its old value when saverep does not
        ' exist.
        If Directory.Exists(saverep) Then SubjectTotal = Directory.GetDirectories(saverep).Length
        SetText()
        TextBox_UserName.Text = teacher
        Label_UserName.Text = teacher
        ' Centring example: a client width of 1008 and a panel width of 400 give Left 304.
        Panel_Splash.Left = (ClientSize.Width - Panel_Splash.Width) / 2
        Panel_Splash.Top = (ClientSize.Height - Panel_Splash.Height) / 2
        ' The shadow sits slightly right of and below the panel, by scaled pixels.
        Panel_Splash_Shadow.Left = Panel_Splash.Left + ScaleUp(10)
        Panel_Splash_Shadow.Top = Panel_Splash.Top + ScaleUp(9, True)
    End Sub

    Private Sub SetText()
        Button_Access.Text = GetText(5, 0, False)
        Button_AddSubject.Text = GetText(60, 0, False)
        Button_Help.Text = GetText(10, 0, False)
        Button_Language.Text = GetText(61, 0, False)
        Button_Audio_Setup.Text = GetText(62, 0, False)
        Button_USB.Text = GetText(63, 0, False)
        Button_Quit.Text = GetText(213, 0, False)
        Label_System.Text = GetText(244, 0, False)
    End Sub

    Public Sub KillSetup()
        ' Every running process with this name is killed; when none is found the loop does
        ' nothing.
        For Each p As Process In Process.GetProcessesByName("EvreNor_Setup")
            p.Kill()
        Next
    End Sub

    Public Sub KillStarter()
        For Each p As Process In Process.GetProcessesByName("EvreNor_Starter")
            p.Kill()
        Next
    End Sub

    ''' <summary>
    ''' First use: the start-up work, then the audio set-up.
    ''' </summary>
    Private Sub Timer_Setup_Tick(sender As Object, e As System.EventArgs) Handles Timer_Setup.Tick
        ' The timer is stopped first, so the set-up work runs only once.
        Timer_Setup.Stop()
        KillSetup()
        KillStarter()
        StartUp()
        Volume_Setup.Show()
    End Sub

    ''' <summary>
    ''' Ends the splash and enables the nine buttons, which the designer disables.
    ''' </summary>
    Private Sub Timer_DisposePanel_Tick(sender As Object, e As System.EventArgs) Handles Timer_DisposePanel.Tick
        Timer_DisposePanel.Stop()
        ' The panels are disposed rather than hidden, and the stopped timer keeps this from
        ' running twice.
        Panel_Splash.Dispose()
        Panel_Splash_Shadow.Dispose()
        For Each B As Button In {Button_Access, Button_AddSubject, Button_Help, Button_Language, Button_Branelio, Button_Audio_Setup, Button_Import_Export, Button_USB, Button_Quit}
            B.Enabled = True
        Next
    End Sub

    Private Sub Timer_Animation_Tick(sender As Object, e As System.EventArgs) Handles Timer_Animation.Tick
        Dim Placement As Integer = RandomNumber(2, 0)
        Dim SpeechNo As Integer
        ' When WinVerNo is 5, the speech line is drawn from a smaller range.
        If WinVerNo = 5 Then SpeechNo = RandomNumber(5, 0) Else SpeechNo = RandomNumber(6, 0)
        ' As in Images and Audio_Video: the bubble shows every other tick, at one of three heights.
        If Speech.Visible Then
            Speech.Hide()
        Else
            ' A Placement of 1 puts the bubble at 645 scaled pixels; any other value puts it at
            ' 777.
            If Placement = 1 Then Speech.Left = ScaleUp(645, False) Else Speech.Left = ScaleUp(777, False)
            Acounter += 1
            ' Once Acounter reaches 4 it is reset to 1, so it cycles 1, 2, 3, 1.
            If Acounter = 4 Then Acounter = 1
            If Acounter = 1 Then
                Speech.Top = ScaleUp(345, True)
            ElseIf Acounter = 2 Then
                Speech.Top = ScaleUp(434, True)
            Else
                Speech.Top = ScaleUp(530, True)
            End If
            ' Each SpeechLines item must hold at least three ";" parts, because Acounter - 1
            ' indexes 0 to 2.
            Speech.Text = SpeechLines.Items(SpeechNo).Split(";")(Acounter - 1)
            Speech.Show()
        End If
    End Sub

    Private Sub Start_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The other forms then close without asking.
        ShutDown = True
    End Sub

    Private Sub Button_Quit_Click(sender As Object, e As System.EventArgs) Handles Button_Quit.Click
        ShutDown = True
        Close()
    End Sub

    Private Sub Button_Help_Click(sender As Object, e As System.EventArgs) Handles Button_Help.Click
        Help.Buttons_AV2.Hide()
        Help.Buttons_AV5.Hide()
        ' Sections: French, English (default), Italian, Spanish, German.
        Dim Ar() As String = TextBox_Help.Text.Split("§"c)
        Dim txt As String
        If DefaultLanguage = "FRANÇAIS" Then txt = Ar(0) Else If DefaultLanguage = "ITALIANO" Then txt = Ar(2) Else If DefaultLanguage = "ESPAÑOL" Then txt = Ar(3) Else If DefaultLanguage = "DEUTSCH" Then txt = Ar(4) Else txt = Ar(1)
        ' Replace also matches "mark" inside longer words.
        If DefaultLanguage = "ENGLISH_US" Then txt = txt.Replace("mark", "grade").Replace("Mark", "Grade")
        Help.Label_Txt.Text = txt.Trim
        ' The button and the form are sized from the label's height after its text is set.
        Help.Button_OK.Top = Help.Label_Txt.Height + ScaleUp(30, True)
        Help.Height = Help.Label_Txt.Height + ScaleUp(130, True)
        Help.ShowDialog()
    End Sub

    ''' <summary>
    ''' Picks one of the six interface languages, keeps it in the ini file and shows the new texts.
    ''' </summary>
    Private Sub Button_Language_Click(sender As Object, e As System.EventArgs) Handles Button_Language.Click
        Instructions_Shadow.Hide()
        Instructions.Hide()
        UserSelectList.ListBox_UserSelect.Items.Clear()
        UserSelectList.ListBox_UserSelect.Items.AddRange({"FRANÇAIS", "ENGLISH", "ENGLISH_US", "ITALIANO", "ESPAÑOL", "DEUTSCH"})
        ' The "&" is removed so the title shows no mnemonic sign.
        UserSelectList.Text = GetText(61, 0, False).Replace("&", "")
        ' Label_Test is cleared before the dialog, so a non-empty value afterwards means a
        ' language was picked.
        Label_Test.Text = Nothing
        UserSelectList.ShowDialog()
        If Label_Test.Text <> Nothing Then
            DefaultLanguage = Label_Test.Text
            ' It is cleared again so the next dialog that uses Label_Test starts empty.
            Label_Test.Text = Nothing
            Dim Ini As New IniFile(ProgDataFolder & "\branelio\branelio.ini")
            Ini.WriteString("Settings", "DefaultLanguage", DefaultLanguage)
            ' SetText refreshes only the buttons and label it sets.
            SetText()
        End If
    End Sub

    Private Sub Button_Branelio_Click(sender As Object, e As System.EventArgs) Handles Button_Branelio.Click
        InfoBox.ShowDialog()
    End Sub
End Class
