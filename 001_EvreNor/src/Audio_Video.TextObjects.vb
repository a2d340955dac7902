' Part of the Audio_Video form that sets up the MoveObjects dialog for one trigger's duration and
' attempt count, and opens the text editor for a selected trigger object. ModifyText calls
' ColorChange first, which saves the object's back color in OriginalColor and applies a highlight.
' If editing is refused, RestoreColor puts the saved color back. Otherwise the trigger number and
' item index are worked out from the object's name, and the item's text is loaded into Pad, which
' is shown modally. TriggerNo must already hold the target trigger when Show_DisplayFO runs.
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written only by ColorChange and read by RestoreColor, so it holds the color from before the
    ''' most recent highlight.
    ''' </summary>
    Public OriginalColor As Color


    ''' <summary>
    ''' TimeItem selects which trigger item holds the duration in milliseconds. ShowDuration
    ''' switches between the adjustable-duration layout and the no-limit layout, and ShowTimes adds
    ''' the attempts controls.
    ''' </summary>
    Private Sub Show_DisplayFO(ByVal WindowTitle As String, ByVal ShowDuration As Boolean, ByVal TimeItem As Byte, Optional ByVal ShowTimes As Boolean = False)
        MoveObjects.Text = WindowTitle
        If ShowDuration = True Then
            MoveObjects.Button_Less1PA.Enabled = True
            MoveObjects.Button_Less0_5PA.Enabled = True
            MoveObjects.Button_More1PA.Enabled = True
            MoveObjects.Button_More0_5PA.Enabled = True
            ' Milliseconds are divided by 1000 and formatted with one decimal, so a stored 2500
            ' shows as 2.5 followed by text 237.
            Dim Duration As String = CDbl(GetTrigger(TriggerNo, TimeItem) / 1000).ToString("N1") & " " & GetText(237, 0, False)
            MoveObjects.Duration_Display.Text = Duration

            ' With a duration set, only the button that removes the limit is offered; the else
            ' branch shows the opposite pair.
            MoveObjects.Button_Limit.Hide()
            MoveObjects.Button_NoLimit.Show()
        Else
            MoveObjects.Button_Less1PA.Enabled = False
            MoveObjects.Button_Less0_5PA.Enabled = False
            MoveObjects.Button_More1PA.Enabled = False
            MoveObjects.Button_More0_5PA.Enabled = False
            MoveObjects.Duration_Display.Text = GetText(234, 0, False)
            MoveObjects.Button_Limit.Show()
            MoveObjects.Button_NoLimit.Hide()
        End If
        If ShowTimes = True Then
            MoveObjects.Button_AttemptsLimit.Show()
            ' The time display moves up to 272 to make room for the attempts row, and sits at 315
            ' when that row is hidden.
            MoveObjects.Time_DisplayFO.Top = ScaleUp(272, True)
            MoveObjects.Label_Attempts.Show()
            MoveObjects.Attempts_Display.Show()
            MoveObjects.Button_CounterDown.Show()
            MoveObjects.Button_CounterUp.Show()
            ' Item 5 holds the attempt count. When it is Nothing, the counter buttons are hidden
            ' and the display shifts left to show a label-plus-text message instead of a number.
            If Not GetTrigger(TriggerNo, 5) = Nothing Then
                MoveObjects.Attempts_Display.Left = ScaleUp(100, False)
                MoveObjects.Attempts_Display.Text = CStr(GetTrigger(TriggerNo, 5))
                MoveObjects.Button_AttemptsLimit.Text = GetText(234, 0, False)
                MoveObjects.Button_CounterUp.Show()
                MoveObjects.Button_CounterDown.Show()
            Else
                MoveObjects.Attempts_Display.Left = ScaleUp(23, False)
                ' French puts a non-breaking space (ChrW 160) before the colon.
                If DefaultLanguage = "FRANÇAIS" Then
                    MoveObjects.Attempts_Display.Text = GetText(347, 0, False) & (ChrW(160) & ": ") & GetText(234, 0, False)
                Else
                    MoveObjects.Attempts_Display.Text = GetText(347, 0, False) & ": " & GetText(234, 0, False)
                End If
                MoveObjects.Button_AttemptsLimit.Text = GetText(234, 1, False)
                MoveObjects.Button_CounterUp.Hide()
                MoveObjects.Button_CounterDown.Hide()

            End If
        Else
            MoveObjects.Button_AttemptsLimit.Hide()
            MoveObjects.Time_DisplayFO.Top = ScaleUp(315, True)
            MoveObjects.Label_Attempts.Hide()
            MoveObjects.Attempts_Display.Hide()
            MoveObjects.Button_CounterDown.Hide()
            MoveObjects.Button_CounterUp.Hide()
        End If
        Update_Time_DisplayFO()
        MoveObjects.MoveRecording.Hide()
        MoveObjects.Zones.Hide()
        MoveObjects.Fixed_Size_Objects.Show()
    End Sub

    Public Sub RestoreColor()

        If ObjectSelected Is Nothing Then Exit Sub
        ObjectSelected.Backcolor = OriginalColor
        ' Objects whose name starts with "F" get black text; all others get text in the restored
        ' back color.
        If ObjectSelected.Name.Chars(0) = "F" Then ObjectSelected.Forecolor = Color.Black Else ObjectSelected.Forecolor = OriginalColor

        Button_Play.Focus()
    End Sub

    ''' <summary>
    ''' The name encodes the target. A leading "R" means the digits after it up to any "$"; a "$"
    ''' selects item 3 and no "$" selects item 5. A second character "p" means the digits from index
    ''' 2, item 5. A second character "r" or "e" is refused with message 395.
    ''' </summary>
    Private Sub ModifyText()
        Dim TextInBrackets As String
        Dim ItemToModify As Byte
        Dim Text As String
        ColorChange()
        Text = ObjectSelected.Name
        TextInBrackets = ""
        Dim Elements() As String
        Dim ElementsBis() As String
        If Text.Chars(0) = "R" Then
            If InStr(Text, "$") > 0 Then
                If ObjectSelected.Backcolor = Color.HotPink Then
                    ' Example: "R12$x" splits to "R12", and dropping the first character gives
                    ' trigger "12", item 3. Both branches of the HotPink test do the same thing.
                    Elements = Text.Split(New Char() {"$"})
                    TextInBrackets = Elements(0).Trim
                    TextInBrackets = TextInBrackets.Substring(1, TextInBrackets.Length - 1)
                    ItemToModify = 3S

                Else
                    ElementsBis = Text.Split(New Char() {"$"})
                    TextInBrackets = ElementsBis(0).Trim
                    TextInBrackets = TextInBrackets.Substring(1, TextInBrackets.Length - 1)
                    ItemToModify = 3S
                End If
            Else
                TextInBrackets = Text.Substring(1, Text.Length - 1)
                ItemToModify = 5S
            End If
        ElseIf Text.Chars(1) = "r" Then
            ShowRequest(GetText(395, 0, False), "&OK", "", "", False, 0)
            RestoreColor()
            Exit Sub
        ElseIf Text.Chars(1) = "p" Then
            ' ColorChange has already run, so this tests the highlight color, which is Blue when
            ' the original was the cyan shade.
            If InStr(ObjectSelected.backcolor.ToString, "Blue") > 0 Then
                TextInBrackets = Text.Substring(2, Text.Length - 2)
                ItemToModify = 5S
            Else
                TextInBrackets = Text.Substring(2, Text.Length - 2)
                ' Trigger 1 is always editable. For higher numbers, such as "p4", trigger 3's item
                ' 2 is checked, and the edit is refused when it equals 1.
                If CDbl(TextInBrackets) = 1 Then
                    ItemToModify = 5S

                ElseIf Not GetTrigger(CInt(CDbl(TextInBrackets) - 1), 2) = 1 Then
                    ItemToModify = 5S
                Else
                    ShowRequest(GetText(395, 0, False), "&OK", "", "", False, 0)
                    RestoreColor()
                    Exit Sub
                End If
            End If
        ElseIf Text.Chars(1) = "e" Then
            ShowRequest(GetText(395, 0, False), "&OK", "", "", False, 0)
            RestoreColor()
            Exit Sub
        End If
        TriggerNo = TextInBrackets
        Dim InstructionNo As String = GetTrigger(TriggerNo, ItemToModify)
        If InstructionNo <> Nothing Then
            InstructionNo = restoreCRLF(InstructionNo)
            Pad.RichTextBox1.Text = InstructionNo
        End If
        ' The caret is placed after any loaded text so typing appends to it.
        Pad.RichTextBox1.SelectionStart = Pad.RichTextBox1.TextLength
        ' These are set before ShowDialog, which blocks until Pad closes.
        Pad.ModifyingText = True
        Pad.TextItem = ItemToModify
        Pad.TextBox_Request.Text = GetText(396, 0, False)
        Pad.Top = ScaleUp(250, True)
        Pad.Height = ScaleUp(466, True)
        Pad.Opacity = 1R
        Pad.ShowDialog()

    End Sub

    ''' <summary>
    ''' OriginalColor is overwritten even when the color matches none of the six known shades, in
    ''' which case the object stays unchanged. Yellow and green map to the same highlight.
    ''' </summary>
    Private Sub ColorChange()
        OriginalColor = ObjectSelected.BackColor
        If ObjectSelected.BackColor = Color.FromArgb(240, 240, 240) Then 'Default color > red
            ObjectSelected.BackColor = Color.Red
            ObjectSelected.ForeColor = Color.White
        ElseIf ObjectSelected.BackColor = Color.FromArgb(64, 255, 255) Then 'blue
            ObjectSelected.BackColor = Color.Blue
            ObjectSelected.ForeColor = Color.White
        ElseIf ObjectSelected.BackColor = Color.FromArgb(255, 191, 255) Then 'purple
            ' HLSTOHEX takes a "hue,lightness,saturation" string, and its result is parsed as an
            ' HTML color.
            ObjectSelected.Backcolor = ColorTranslator.FromHtml(HLSTOHEX("320,62.5625,100"))
            ObjectSelected.ForeColor = Color.Black
        ElseIf ObjectSelected.BackColor = Color.FromArgb(255, 255, 64) Then 'yellow
            ObjectSelected.Backcolor = ColorTranslator.FromHtml(HLSTOHEX("30,50,49.8125"))
            ObjectSelected.ForeColor = Color.Black
        ElseIf ObjectSelected.BackColor = Color.FromArgb(64, 255, 64) Then 'green
            ObjectSelected.Backcolor = ColorTranslator.FromHtml(HLSTOHEX("30,50,49.8125"))
            ObjectSelected.ForeColor = Color.Black
        ElseIf ObjectSelected.BackColor = Color.FromArgb(191, 191, 255) Then 'pink
            ObjectSelected.Backcolor = Color.HotPink
            ObjectSelected.ForeColor = Color.Black
        End If
    End Sub

End Class
