' Drives the buttons of the audio/video form: hover handlers work out a screen point from the
' hovered button and its parent panel, and ShowInstructions2 (or ShowInstructions3) shows a
' tooltip label with a drop shadow there. MouseDown and MouseLeave hide that tooltip again.
' SetButtons fills captions from GetText ids, and the click handlers handle navigation, the volume
' window, the help dialogs and the choice between recording and playing in Button_Next_Click.
' ToLeft is shared state that the hover handlers set before each tooltip call, and TaskNo tells
' the background worker which job to run.
Imports WMPLib
Imports NAudio.Wave
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, Button_Back2_Click calls ResetToStart before SaveFile(4).
    ''' </summary>
    Public Test As Boolean
    ''' <summary>
    ''' Read by the background worker: 3 converts the temporary WAV to MP3, and any other value runs
    ''' PlayRecord.
    ''' </summary>
    Dim TaskNo As Byte

    ''' <summary>
    ''' sender is a late-bound Object, so Parent, Top, Left and Name are resolved at run time, which
    ''' needs Option Strict Off. In this file the Boolean passed to ScaleUp is True for vertical
    ''' amounts and False for horizontal ones.
    ''' </summary>
    Private Sub Shared_MouseEnter2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Help.MouseEnter, Button_Open.MouseEnter, Button_New.MouseEnter, Button_Back.MouseEnter, Button_PauseRecord.MouseEnter, Button_Replay.MouseEnter, Button_Volume.MouseEnter, Button_Back2.MouseEnter, Button_Quit.MouseEnter, Button_ChangePos.MouseEnter, Button_New2.MouseEnter, Button_Open2.MouseEnter, Button_Help2.MouseEnter, Button_Reception.MouseEnter, Button_Documents.MouseEnter, Button_Details.MouseEnter, Button_Delete.MouseEnter, Button_Test.MouseEnter

        ' Skipped while a tooltip is already showing.
        If Instructions.Visible = False Then
            Dim Top As Integer
            Dim Left As Integer
            ' Buttons in the top and bottom panels anchor at the panel's left plus the button's
            ' left, with fixed scaled offsets of 247 and 461 for the vertical position instead of
            ' the panel's Top. ToLeft = True makes ShowInstructions2 push the tooltip so it ends
            ' left of that point.
            If sender.Parent.Name = "Panel_Buttons_Top" Then
                ToLeft = True
                Left = sender.left + sender.Parent.Left
                Top = sender.Top + ScaleUp(247, True)
            ElseIf sender.Parent.Name = "Panel_Buttons_Bottom" Then
                ToLeft = True
                Left = sender.left + sender.Parent.Left
                Top = sender.Top + ScaleUp(461, True)
            Else
                ' Any other button places the tooltip 20 scaled units right of its right edge, and
                ' 20 below its own top plus its parent's top.
                ToLeft = False
                Left = sender.left + sender.width + ScaleUp(20, False)
                Top = sender.Top + (sender.Parent.Top + ScaleUp(20, True))
            End If
            ' Button_Replay ignores the point computed above and uses 20 above and 70 right of its
            ' own position, but ToLeft still keeps the value set by the branch above.
            If Not sender.Name = "Button_Replay" Then
                ShowInstructions2(sender.Name, Top, Left)
            Else
                ShowInstructions2(sender.Name, sender.Top - ScaleUp(20, True), sender.Left + ScaleUp(70, False))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each InstructionsList item holds a control name and, after a ';', a numeric text id.
    ''' FindString returns the first item in list order that starts with ObjectName. If nothing
    ''' matches it returns -1, and Items(-1) throws.
    ''' </summary>
    Private Sub ShowInstructions2(ByVal ObjectName As String, ByVal TopPos As Integer, ByVal LeftPos As Integer)
        InstMax(200)

        Dim Instrtxt As String
        Dim Instruction As String
        Dim X As Integer = InstructionsList.FindString(ObjectName)
        Instruction = InstructionsList.Items(X)

        ' The item needs at least one ';', or z(1) throws; the second field must convert with
        ' CInt.
        Dim z() As String = Instruction.Split(";"c)
        Instrtxt = z(1)


        Instrtxt = GetText(CInt(Instrtxt), 1, False)

        SetWrappedText(Instructions, Instrtxt)
        Instructions.Top = TopPos
        If ToLeft = False Then
            Instructions.Left = LeftPos
        Else
            ' Right-aligned case: the tooltip is moved left one pixel at a time until its right
            ' edge sits left of the anchor. For example, with LeftPos 500, width 150 and
            ' ScaleUp(10) giving 10, Left starts at 490 and the loop stops at Left 339, which puts
            ' the right edge at 489.
            Instructions.Left = LeftPos - 10
            If Instructions.Left + Instructions.Width > LeftPos Then
                While Instructions.Left + Instructions.Width >= LeftPos - ScaleUp(10, False)
                    Instructions.Left -= 1
                End While
            End If
        End If

        ' This vertical clamp starts when the bottom passes Height minus 35 but lifts the tooltip
        ' until it is below Height minus 40. For example, with Height 600, unscaled margins, Top
        ' 500 and height 80, the loop ends at Top 479.
        If Instructions.Top + Instructions.Height > Me.Height - ScaleUp(35, True) Then
            While Instructions.Top + Instructions.Height >= Me.Height - ScaleUp(40, True)
                Instructions.Top -= 1
            End While
        End If

        ' The shadow is raised first so the tooltip ends up above it.
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()

        ' The shadow copies the tooltip's final size and position after both clamps, offset 3
        ' right and 4 down.
        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)

        Instructions.Show()
        Instructions_Shadow.Show()
    End Sub
    Private Sub Button_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back.Click
        ' ExName is cleared before Transition(3); Button_Back3 makes the same transition without
        ' clearing it.
        ExName = Nothing
        Transition(3)
    End Sub
    ''' <summary>
    ''' Pressing any listed button removes the tooltip and closes MoveObjects if it is open, so
    ''' neither stays over whatever the click opens.
    ''' </summary>
    Private Sub Shared_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Start1.MouseDown, Button_Start2.MouseDown, Button_Play.MouseDown, Button_Pause.MouseDown, Button_GoStart.MouseDown, Button_GoEnd.MouseDown, Button_Help.MouseDown, Button_Open.MouseDown, Button_New.MouseDown, Button_Back.MouseDown, Button_PauseRecord.MouseDown, Button_Replay.MouseDown, Button_Volume.MouseDown, Button_Back2.MouseDown, Button_Quit.MouseDown, Button_New2.MouseDown, Button_Open2.MouseDown, Button_Help2.MouseDown, Button_Reception.MouseDown, Button_Documents.MouseDown, Button_Test.MouseDown, Button_Details.MouseDown, Button_Delete.MouseDown
        Instructions_Shadow.Hide()
        Instructions.Hide()
        If MoveObjects.Visible = True Then MoveObjects.Close()
    End Sub
    Private Sub Shared_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Start1.MouseLeave, Button_Start2.MouseLeave, Button_GoEnd.MouseLeave, Button_GoStart.MouseLeave, Button_Pause.MouseLeave, Button_Play.MouseLeave, Button_ChangePos.MouseLeave, Button_Help.MouseLeave, Button_Open.MouseLeave, Button_New.MouseLeave, Button_Back.MouseLeave, Button_PauseRecord.MouseLeave, Button_Replay.MouseLeave, Button_Volume.MouseLeave, Button_Back2.MouseLeave, Button_Quit.MouseLeave, Button_New2.MouseLeave, Button_Open2.MouseLeave, Button_Help2.MouseLeave, Button_Reception.MouseLeave, Button_Documents.MouseLeave, Button_Test.MouseLeave, Button_Details.MouseLeave, Button_Delete.MouseLeave
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub
    Sub SetButtons()
        ' The placeholder title is replaced only while it is unchanged, and IsVideo chooses the
        ' text id (144 or 143).
        If Me.Text = "XXXX" Then
            If IsVideo = True Then Me.Text = "Ixnelin - " & GetText(144, 0, False) Else Me.Text = "Ixnelin - " & GetText(143, 0, False)
        End If

        SetWrappedText(Label_Actions, GetText(12, 0, False))
        Label_SetLength.Text = GetText(100, 0, False)
        Label_Seconds.Text = GetText(413, 0, False)
        Label_System.Text = GetText(244, 0, False)
        Button_ConfirmLength.Text = GetText(23, 0, False)
        Button_Last3Seconds.Text = GetText(20, 0, False)
        Button_Help.Text = GetText(10, 0, False)
        Button_Help2.Text = GetText(10, 0, False)
        Button_Reception.Text = GetText(286, 0, False)
        Button_Quit.Text = GetText(213, 0, False)
        Pad.Button_ClosePad.Text = GetText(58, 0, False)
        Button_Documents.Text = GetText(236, 0, False)
        Button_New2.Text = GetText(186, 0, False)
        Button_New.Text = GetText(185, 0, False)
        Button_Open.Text = GetText(193, 0, False)
        Button_Open2.Text = GetText(194, 0, False)
        Button_Back2.Text = GetText(230, 0, False)
        Button_Back3.Text = GetText(230, 0, False)
        ' This second assignment to Button_Reception (id 228) overrides the one made above with id
        ' 286.
        Button_Reception.Text = GetText(228, 0, False)
        Button_PauseRecord.Text = GetText(200, 0, False)
        Button_Delete.Text = GetText(210, 1, False)
        Button_Details.Text = GetText(103, 0, False)
        Button_StopRecord.Text = GetText(19, 0, False)
        Button_Back.Text = GetText(229, 0, False)
        Button_Volume.Text = GetText(286, 0, False)
        Button_Test.Text = GetText(257, 0, False)
        Recording_Instructions.Text = GetText(323, 0, False)

        ' Done after SetWrappedText so the shadow matches the label's size after wrapping.
        Label_ActionsShadow.Left = Label_Actions.Left + ScaleUp(4, False)
        Label_ActionsShadow.Top = Label_Actions.Top + ScaleUp(4, True)
        Label_ActionsShadow.Width = Label_Actions.Width
        Label_ActionsShadow.Height = Label_Actions.Height
    End Sub

    Private Sub Button_Volume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Volume.Click
        ' Toggles the volume window, which takes this form as owner and its background colour from
        ' Button_New. The wait cursor covers only the Show call.
        If Volume_Controls.Visible = False Then
            Button_Volume.Cursor = Cursors.WaitCursor
            Volume_Controls.Owner = Me
            Volume_Controls.BackColor = Button_New.BackColor
            If IsVideo Then
                Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Blue
            Else
                Volume_Controls.VolPic.BackgroundImage = My.Resources.Volume_Yellow
            End If
            Volume_Controls.Show()
            Button_Volume.Cursor = Cursors.Hand
        Else
            Volume_Controls.Close()
        End If
    End Sub
    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        ' Update repaints the hidden player before the modal question appears.
        Button_PlayerShadow.Hide()
        Panel_Player.Hide()
        Me.Update()
        Dim Answer As String
        ' When TimesAllowed is positive, the question adds the number of allowed times. Answer is
        ' the caption of the chosen button, so it is compared with text id 180.
        If TimesAllowed > 0 Then
            Answer = ShowRequest(GetText(132, 0, False) & " " & GetText(156, 0, False) & " " & TimesAllowed & " " & GetText(256, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
        Else
            Answer = ShowRequest(GetText(132, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
        End If
        If Answer = GetText(180, 0, False) Then
            Button_StopRecord.Show()
            Button_PauseRecord.Show()
            Me.Update()
            ' After the confirmation and a 500 ms pause, RecStart and PauseLength are reset
            ' together just before StartRecord.
            ShowRequest(GetText(72, 0, False), "&OK", "", "", False, 0)
            Sleep(500)
            Button_PauseRecord.Enabled = True
            LightOn.Show()
            RecStart = Environment.TickCount : PauseLength = 0
            StartRecord()
        Else
            ' The other answer clears the player URL and sets FromStart to False before
            ' StartPlayer.
            SoundPlayer.URL = Nothing
            FromStart = False
            StartPlayer()
        End If
        ' Both button panels are shown again whichever branch ran.
        Panel_Buttons_Top.Show()
        Panel_Buttons_Bottom.Show()
    End Sub

    Private Sub Button_Back2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back2.Click
        If Test Then ResetToStart()
        SaveFile(4)
    End Sub

    Private Sub Button_Back3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back3.Click
        Transition(3)
    End Sub

    Private Sub Button_Pause_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Play.MouseEnter, Button_Pause.MouseEnter, Button_GoStart.MouseEnter, Button_GoEnd.MouseEnter

        Dim Text As String
        ' Caption chosen by a substring of the control name, tested in the order Pause, Play,
        ' GoStart; every other name, here Button_GoEnd, gets id 149.
        If InStr(sender.name, "Pause") > 0 Then Text = GetText(200, 0, False) Else If InStr(sender.name, "Play") > 0 Then Text = GetText(108, 0, False) Else If InStr(sender.name, "GoStart") > 0 Then Text = GetText(100, 0, False) Else Text = GetText(149, 0, False)

        Dim TopPos As Integer = sender.Top - ScaleUp(40, True)
        Dim LeftPos As Integer = sender.left
        ShowInstructions3(Text, TopPos, LeftPos)

    End Sub
    ''' <summary>
    ''' TextBox_Help holds one text per language separated by '§', in the order French, English,
    ''' Italian, Spanish, German, so it needs five parts for German. Any other language uses the
    ''' English part with "mark" replaced by "grade".
    ''' </summary>
    Private Sub ShowHelp()
        Help.Buttons_AV2.Hide()
        Help.Buttons_AV5.Hide()
        Dim txt As String = TextBox_Help.Text
        Dim Ar() As String = txt.Split("§"c)

        If DefaultLanguage = "FRANÇAIS" Then txt = Ar(0) Else If DefaultLanguage = "ENGLISH" Then txt = Ar(1) Else If DefaultLanguage = "ITALIANO" Then txt = Ar(2) Else If DefaultLanguage = "ESPAÑOL" Then txt = Ar(3) Else If DefaultLanguage = "DEUTSCH" Then txt = Ar(4) Else txt = Ar(1).Replace("mark", "grade")
        If DefaultLanguage <> "DEUTSCH" Then Help.Label_Ctrl.Text = "* Ctrl" Else Help.Label_Ctrl.Text = "* Strg-Taste"
        Help.Label_Txt.Text = txt
        ' The dialog height and the OK button position come from the label's height after its text
        ' is set: 130 and 30 scaled units below it.
        Help.Height = Help.Label_Txt.Height + ScaleUp(130, True)
        Help.Label_Ctrl.Show()
        Help.Button_OK.Top = Help.Label_Txt.Height + ScaleUp(30, True)
        Help.Label_Ctrl.Top = Help.Button_OK.Top
        Help.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same as ShowHelp but shows both button rows, does not touch Label_Ctrl or its text, and uses
    ''' the English part unchanged for other languages.
    ''' </summary>
    Private Sub ShowHelp2()
        Help.Buttons_AV2.Show()
        Help.Buttons_AV5.Show()
        Dim txt As String = TextBox_Help2.Text
        Dim Ar() As String = txt.Split("§"c)
        If DefaultLanguage = "FRANÇAIS" Then txt = Ar(0) Else If DefaultLanguage = "ITALIANO" Then txt = Ar(2) Else If DefaultLanguage = "ESPAÑOL" Then txt = Ar(3) Else If DefaultLanguage = "DEUTSCH" Then txt = Ar(4) Else txt = Ar(1)
        Help.Label_Txt.Text = txt
        Help.Button_OK.Top = Help.Label_Txt.Height + ScaleUp(30, True)
        Help.Height = Help.Label_Txt.Height + ScaleUp(130, True)
        Help.ShowDialog()
    End Sub

    Private Sub Button_Start_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Start1.MouseEnter, Button_Start2.MouseEnter
        Dim ActualLanguage As String
        If UseLanguage Then ActualLanguage = language Else ActualLanguage = DefaultLanguage

        Dim Text As String
        ' A name containing "1" puts Previews into text 51 at "$"; any other name puts Attempts
        ' into text 50.
        If InStr(sender.name, "1") > 0 Then
            Text = GetText(51, 0, False)
            Text = Text.Replace("$", Previews)
        Else
            Text = GetText(50, 0, False)
            Text = Text.Replace("$", Attempts)
        End If
        ' For a count of 1, the plural is replaced per language. For example, English "1 times"
        ' becomes "once", and Italian "volte" becomes "volta".
        If (InStr(sender.name, "1") > 0 And Previews = 1) Or (InStr(sender.name, "1") = 0 And Attempts = 1) Then
            If InStr(ActualLanguage, "ENGLISH") > 0 Then Text = Text.Replace("1 times", "once") Else If ActualLanguage = "ITALIANO" Then Text = Text.Replace("volte", "volta") Else If ActualLanguage = "ESPAÑOL" Then Text = Text.Replace("veces", "vez")
        End If
        ' And binds tighter than Or, so this reads Attempts = 2 Or (Previews = 2 And English). The
        ' replacement only changes text that contains "2 times".
        If Attempts = 2 Or Previews = 2 And InStr(ActualLanguage, "ENGLISH") > 0 Then Text = Text.Replace("2 times", "twice")
        ToLeft = False
        ShowInstructions3(Text, sender.Top - ScaleUp(20, True), sender.Left + ScaleUp(70, False))
    End Sub

    Private Sub Button_Replay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Replay.Click
        ShowRequest(GetText(537, 0, False), "&OK", "", "", False, 0)
        Button_Replay.Hide()
    End Sub

    Private Sub Audio_Video_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Repaints the whole form on every resize.
        Me.Refresh()

    End Sub
    Private Sub BackgroundWorker_PlayRecord_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_PlayRecord.DoWork
        ' Runs on the worker thread. TaskNo 3 converts saverep & Temp from .wav to .mp3, and any
        ' other value runs PlayRecord.
        If TaskNo = 3 Then ConvertToMP3(saverep & Temp & ".wav", saverep & Temp & ".mp3") Else PlayRecord()
    End Sub
End Class
