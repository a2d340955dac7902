' Fills a window's controls with translated text and keeps them in step with the main Audio_Video
' form. On load, the window is positioned relative to Audio_Video and SetButtons runs. The
' language, task and player-button checkboxes are then set from DefaultLanguage, language,
' UseLanguage and Dtype. On close, three timers stop, Audio_Video's colour may be restored,
' Details is hidden, and the file is saved. The attempts button switches trigger 5 of the selected
' object between a limit of 2 and no limit.
Partial Public Class MoveObjects
    Inherits System.Windows.Forms.Form

    Private Sub SetButtons()
        'buttons are translated here to the default language

        Dim textModel As String
        Dim tt As String
        Dim textEXP As String = ""

        Button_CloseWindow.Text = GetText(148)

        Label_Explanations.Text = GetText(356)
        Label_PreviewsNo.Text = GetText(346)

        Label_AttemptsNo.Text = GetText(347)
        CheckBox_NoPlayerButtons.Text = GetText(357)
        CheckBox_PlayerButtons.Text = GetText(358)
        CheckBox_TasksShown.Text = GetText(359)
        CheckBox_TasksNotShown.Text = GetText(360)
        CheckBox_DefaultLanguage.Text = GetText(168) & " " & DefaultLanguage
        ' When LanguageIsOnList is false, text 196 is used instead, with its "$" replaced by the
        ' language name.
        If LanguageIsOnList() = True Then
            CheckBox_Language.Text = GetText(168) & " " & language
        Else
            textEXP = GetText(196)
            textEXP = textEXP.Replace("$", language)
            CheckBox_Language.Text = textEXP
        End If
        Button_Cancel.Text = GetText(334)
        Button_NewLength.Text = GetText(364)
        Button_DeleteAll.Text = GetText(363)
        Button_DeleteLastAction.Text = GetText(362)

        Button_Earlier10MR.Text = "- - " & GetText(365)
        Button_Earlier1MR.Text = " -  " & GetText(365)
        Button_Later10MR.Text = "+ + " & GetText(366)
        Button_Later1MR.Text = " +  " & GetText(366)
        Label_TitleMR.Text = GetText(367)

        Button_Earlier10ZF.Text = "- - " & GetText(365)
        Button_Earlier1ZF.Text = " -  " & GetText(365)
        Button_Later10ZF.Text = "+ + " & GetText(366)
        Button_Later1ZF.Text = " +  " & GetText(366)
        Button_Earlier10ZB.Text = "- - " & GetText(365)
        Button_Earlier1ZB.Text = " -  " & GetText(365)
        Button_Later10ZB.Text = "+ + " & GetText(366)
        Button_Later1ZB.Text = " +  " & GetText(366)
        Label_TitleZF.Text = GetText(368)
        Label_TitleZB.Text = GetText(369)

        textModel = GetText(237)

        ' The half-step label is built with TheSeparator, so it follows that separator; with a
        ' comma it would read "0,5".
        tt = "0" & TheSeparator & "5"

        Button_More1PA.Text = "+1 " & GetText(237, 1)
        Button_More0_5PA.Text = "+" & tt & " " & GetText(237)
        Button_Less1PA.Text = "-1 " & GetText(237, 1)
        Button_Less0_5PA.Text = "-" & tt & " " & GetText(237)

        Button_Earlier10FO.Text = "- - " & GetText(365)
        Button_Earlier1FO.Text = " -  " & GetText(365)
        Button_Later10FO.Text = "+ + " & GetText(366)
        Button_Later1FO.Text = " +  " & GetText(366)
        Label_TitleFO.Text = GetText(370)

        Label_Attempts.Text = GetText(347)
        Button_NoLimit.Text = GetText(234)
        Button_Limit.Text = GetText(234, 1)
        Label_Title_Duration.Text = GetText(371)

    End Sub

    Private Sub MoveObjects_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The replay button is only touched when Audio_Video.Test is set, and it shows only if
        ' more than one attempt is allowed.
        If Audio_Video.Test Then
            If Attempts > 1 Then
                Audio_Video.Button_Replay.Show()
            Else
                Audio_Video.Button_Replay.Hide()
            End If
        End If
        Timer_Counter.Stop()
        Timer_Counters.Stop()
        Timer_MoveObjects.Stop()

        ' IsDeleting is consumed here and reset to False, so the next ordinary close restores the
        ' colour again. The colour is not restored while Details is visible.
        If IsDeleting = False Then
            If Details.Visible = False Then
                Audio_Video.RestoreColor()
            End If

        Else
            IsDeleting = False
        End If

        ' If Details is still open, it is hidden and the close button it replaced is shown again.
        If Details.Visible = True Then
            Button_CloseWindow.Show()
            Details.Hide()
        End If
        ' The save happens on every close, after the timers have stopped.
        Audio_Video.SaveFile(0)
        Audio_Video.Cursor = Cursors.Default
    End Sub

    Private Sub MoveObjects_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'positions the window nicely
        Me.Left = Audio_Video.Left + ScaleUp(590)
        Me.Top = Audio_Video.Top + ScaleUp(50, Me.Top)

        ' SetButtons must run first, because the ENGLISH_US replacement below edits the text it
        ' writes.
        SetButtons()

        Dim Tx As String
        'creates the title texts with correct language

        If DefaultLanguage = "ENGLISH_US" Then
            Tx = CheckBox_DefaultLanguage.Text
            Tx = Tx.Replace("ENGLISH_US", "ENGLISH")
            CheckBox_DefaultLanguage.Text = Tx
        End If

        ' ENGLISH and ENGLISH_US count as the same language here, so the second checkbox is hidden
        ' and the default one is locked checked.
        If DefaultLanguage = language Or (language = "ENGLISH" And DefaultLanguage = "ENGLISH_US") Then
            CheckBox_DefaultLanguage.Checked = True
            CheckBox_Language.Hide()
            CheckBox_DefaultLanguage.Enabled = False
        Else
            CheckBox_DefaultLanguage.Enabled = True
            CheckBox_Language.Show()
            If UseLanguage = True Then
                CheckBox_Language.Checked = True
            Else
                CheckBox_Language.Checked = False
            End If
        End If
        ' Dtype encodes two choices. Values above 2 mean tasks not shown, and 2 or 4 mean player
        ' buttons. For example, Dtype 4 gives tasks not shown with player buttons, while Dtype 1
        ' gives tasks shown without them.
        If Dtype > 2 Then
            CheckBox_TasksNotShown.Checked = True
            CheckBox_TasksShown.Checked = False
        Else
            CheckBox_TasksNotShown.Checked = False
            CheckBox_TasksShown.Checked = True
        End If

        If Dtype = 2 Or Dtype = 4 Then
            CheckBox_PlayerButtons.Checked = True
            CheckBox_NoPlayerButtons.Checked = False

            ' With player buttons, the preview counter and its up and down buttons are disabled
            ' and switched to their greyed "D" images.
            Dcounter.Enabled = False
            Label_PreviewsNo.Enabled = False
            Button_CounterUp3.Enabled = False
            Button_CounterUp3.BackgroundImage = My.Resources.counterUpD
            Button_CounterDown3.Enabled = False
            Button_CounterDown3.BackgroundImage = My.Resources.counterdownD

        Else
            CheckBox_PlayerButtons.Checked = False
            CheckBox_NoPlayerButtons.Checked = True
            Dcounter.Enabled = True
            Label_PreviewsNo.Enabled = True
            Button_CounterUp3.Enabled = True
            Button_CounterUp3.BackgroundImage = My.Resources.counterUp
            Button_CounterDown3.Enabled = True
            Button_CounterDown3.BackgroundImage = My.Resources.counterdown
        End If

    End Sub

    Private Sub Button_AttemptsLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AttemptsLimit.Click

        'set trigger to this number of attempts
        Dim [oN] As String = Audio_Video.ObjectSelected.Name
        ' The first two characters of the selected object's name are dropped before it is passed
        ' to SetTrigger; a name "abX12" gives "X12".
        Dim ON2 As String = [oN].Substring(2, [oN].Length - 2)
        ' The visibility of Button_CounterDown serves as the toggle state. Hidden means no limit
        ' is set, so the click sets the limit to 2 and shows the counters. Otherwise it clears the
        ' trigger with Nothing and hides them.
        If Button_CounterDown.Visible = False Then
            Attempts_Display.Left = ScaleUp(100)
            Audio_Video.SetTrigger(ON2, 5, 2)
            Button_CounterDown.Show()
            Button_CounterUp.Show()
            Attempts_Display.Text = 2
            Button_AttemptsLimit.Text = GetText(234)
        Else
            Attempts_Display.Left = ScaleUp(23)
            Audio_Video.SetTrigger(ON2, 5, Nothing)
            Button_CounterDown.Hide()
            Button_CounterUp.Hide()
            ' French text puts a non-breaking space (ChrW(160)) before the colon, so the two stay
            ' on one line.
            If DefaultLanguage = "FRANÇAIS" Then
                Attempts_Display.Text = GetText(347) & (ChrW(160) & ": ") & GetText(234)
            Else
                Attempts_Display.Text = GetText(347) & ": " & GetText(234)
            End If
            Button_AttemptsLimit.Text = GetText(234, 1)

        End If
    End Sub
End Class
