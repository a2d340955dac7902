' Edits one item of Images (row Images.Nombre - 1 of Images.Pdetails) through its three phases,
' whose captions are GetText(188), GetText(119) and GetText(106). Each phase has a counter kept in
' columns 3 to 5, and its box text is kept in columns 6 to 8. Column 2 lists the digits of the
' phases that have a recorded prompt. Counter changes are written to Pdetails, to the counter
' label and to the matching Images field ("obs", "rec", "wri"). The arrow handlers hand the held
' label, its direction and its starting text to Timer_Counters and EndChangeCounter through three
' shared fields. SaveText must run before the item or the phase changes, because it writes into
' the row and column that are current when it is called.
Partial Public Class Exploitation
    Inherits System.Windows.Forms.Form

    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents LeftRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Counter_1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Limited_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Unlimited_1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Unlimited_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Limited_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Counter_2 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterDown_2 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterUp_2 As System.Windows.Forms.Button
    Friend WithEvents Label_Record As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Unlimited_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Limited_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Counter_3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Ticks while a left button is held on a counter arrow, and each tick steps the held counter
    ''' by 5 seconds.
    ''' </summary>
    Friend WithEvents Timer_Counters As System.Windows.Forms.Timer
    Friend WithEvents CurrentPhase As System.Windows.Forms.Label
    Friend WithEvents PhaseDown As System.Windows.Forms.Button
    Friend WithEvents PhaseUp As System.Windows.Forms.Button
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Shadow As System.Windows.Forms.Button
    Friend WithEvents Timer_SetText As System.Windows.Forms.Timer
    Friend WithEvents Timer_SetFocus As System.Windows.Forms.Timer
    ''' <summary>
    ''' Plays a finished take off the UI thread, then asks whether to keep it.
    ''' </summary>
    Friend WithEvents BackgroundWorker_PlayRecord As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Deletes a prompt file off the UI thread; it receives the path as its argument.
    ''' </summary>
    Friend WithEvents BackgroundWorker_DeleteFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents LightOn As System.Windows.Forms.Button
    Friend WithEvents LightOff As System.Windows.Forms.Button

    ''' <summary>
    ''' State of the arrow press in progress: the label being changed, the direction, and the label
    ''' text at MouseDown. ChangeCounter reads them, and so does EndChangeCounter, which compares
    ''' the current text with CounterValue.
    ''' </summary>
    Dim ThisLabel As Label
    Dim Increment As Boolean
    Dim CounterValue As String

    ''' <summary>
    ''' Set while Ctrl is down, with the box font captured at that moment, so that a following V can
    ''' restore the font after pasting.
    ''' </summary>
    Dim ControlDown As Boolean
    Dim MyFont As Font

#Region "Buttons"

    ''' <summary>
    ''' A left press starts the repeating 5-second step. Any other button makes one 60-second step
    ''' through DisplayNewTime, which reads the phase from the last character of the sender's name
    ''' ("Button_CounterUp_1" gives 1).
    ''' </summary>
    Private Sub Button_CounterUp_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp_1.MouseDown
        ' Compares the MouseButtons enum name, so only MouseButtons.Left starts the timer.
        If e.Button.ToString = "Left" Then
            CounterValue = Counter_1.Text
            ThisLabel = Counter_1
            Increment = True
            Timer_Counters.Enabled = True
        Else
            DisplayNewTime(sender.Name)
        End If
    End Sub
    ''' <summary>
    ''' Stopping the timer here, rather than on a tick, is what ends the auto-repeat when the button
    ''' is released.
    ''' </summary>
    Private Sub Button_CounterUp_1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp_1.MouseUp
        EndChangeCounter()
    End Sub
    Private Sub Button_CounterUp_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp_2.MouseDown
        If e.Button.ToString = "Left" Then
            CounterValue = Counter_2.Text
            ThisLabel = Counter_2
            Increment = True
            Timer_Counters.Enabled = True
        Else
            DisplayNewTime(sender.Name)
        End If
    End Sub
    Private Sub Button_CounterUp_2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp_2.MouseUp
        EndChangeCounter()
    End Sub
    Private Sub Button_CounterUp_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp_3.MouseDown
        If e.Button.ToString = "Left" Then
            CounterValue = Counter_3.Text
            ThisLabel = Counter_3
            Increment = True
            Timer_Counters.Enabled = True
        Else
            DisplayNewTime(sender.Name)
        End If
    End Sub
    Private Sub Button_CounterUp_3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp_3.MouseUp
        EndChangeCounter()
    End Sub
    ''' <summary>
    ''' Same as the Up handlers except that Increment is False, so ChangeCounter negates the step.
    ''' </summary>
    Private Sub Button_CounterDown_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown_1.MouseDown
        If e.Button.ToString = "Left" Then
            CounterValue = Counter_1.Text
            ThisLabel = Counter_1
            Increment = False
            Timer_Counters.Enabled = True
        Else
            DisplayNewTime(sender.Name)
        End If
    End Sub
    Private Sub Button_CounterDown_1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown_1.MouseUp
        EndChangeCounter()
    End Sub
    Private Sub Button_CounterDown_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown_2.MouseDown
        If e.Button.ToString = "Left" Then
            CounterValue = Counter_2.Text
            ThisLabel = Counter_2
            Increment = False
            Timer_Counters.Enabled = True
        Else
            DisplayNewTime(sender.Name)
        End If
    End Sub
    Private Sub Button_CounterDown_2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown_2.MouseUp
        EndChangeCounter()
    End Sub
    Private Sub Button_CounterDown_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown_3.MouseDown
        If e.Button.ToString = "Left" Then
            CounterValue = Counter_3.Text
            ThisLabel = Counter_3
            Increment = False
            Timer_Counters.Enabled = True
        Else
            DisplayNewTime(sender.Name)
        End If
    End Sub
    Private Sub Button_CounterDown_3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown_3.MouseUp
        EndChangeCounter()
    End Sub

#End Region

#Region "MenuTools"

    'Copier ------------------------------------------------------------------------------------------------------------
    Private Sub Copier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copier.Click
        ' SelectedRtf keeps the formatting of the selection, so the clipboard receives rich text
        ' rather than plain text.
        Dim rdf_data As Object = RichTextBox1.SelectedRtf

        Clipboard.SetDataObject(New DataObject(DataFormats.Rtf, rdf_data))
    End Sub
    'Couper ------------------------------------------------------------------------------------------------------------
    Private Sub Cutter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cutter.Click
        Dim rdf_data As Object = RichTextBox1.SelectedRtf

        Clipboard.SetDataObject(New DataObject(DataFormats.Rtf, rdf_data))
        ' Emptying the selection after the copy is what makes this a cut instead of a copy.
        RichTextBox1.SelectedText = ""
    End Sub
    'Supprimer ---------------------------------------------------------------------------------------------------------
    Private Sub Deleter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deleter.Click
        RichTextBox1.SelectedText = ""
    End Sub
    'Coller ------------------------------------------------------------------------------------------------------------
    Private Sub Paster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paster.Click
        ' The box takes focus first so that Paste inserts at its caret even when the menu held
        ' focus.
        RichTextBox1.Focus()
        RichTextBox1.Paste()
    End Sub
    'Tout Sélectionner -------------------------------------------------------------------------------------------------
    Private Sub SelectAllText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllText.Click
        RichTextBox1.SelectAll()
    End Sub
    'Choose complete text language--------------------------------------------------------------------------------------
    Private Sub CompleteText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompleteText.Click
        ' If the dialog is cancelled, the current font is left unchanged.
        If FontDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            RichTextBox1.Font = FontDialog1.Font
        End If ' Test if We have a font
    End Sub
    'Choose only selection text language--------------------------------------------------------------------------------
    Private Sub SelectionOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectionOnly.Click
        If FontDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionFont = FontDialog1.Font
        End If ' Test if We have a font
    End Sub

    ''' <summary>
    ''' While the teacher console is hidden and right-to-left is already on (R2L &gt; 0), two
    ''' questions decide the new R2L. The first offers GetText(9) or GetText(59); only GetText(59)
    ''' leads to the second, whose answers 190, 180 or anything else give R2L 2, 1 or 0. If R2L is
    ''' already 0, no question is asked and it stays 0. While the console is visible, R2L is forced
    ''' to 1.
    ''' </summary>
    Private Sub LeftRight_Click(sender As System.Object, e As System.EventArgs) Handles LeftRight.Click
        If Teacher_Console.Visible = False Then
            If R2L > 0 Then
                Dim RepStr As String
                ' The Spanish wording opens with "¿" and puts the two choices in the other order;
                ' the answers are compared in the same way.
                If DefaultLanguage = "ESPAÑOL" Then
                    RepStr = ShowRequest("¿" & GetText(9) & " " & GetText(593) & " " & GetText(59) & GetText(492), GetText(9), GetText(59), "")
                Else
                    RepStr = ShowRequest(GetText(59) & " " & GetText(593) & " " & GetText(9) & GetText(492), GetText(9), GetText(59), "")
                End If
                If RepStr = GetText(59) Then
                    RepStr = ShowRequest(GetText(492, 1), GetText(190), GetText(180), GetText(334))
                    If RepStr = GetText(190) Then
                        R2L = 2
                    ElseIf RepStr = GetText(180) Then
                        R2L = 1
                    Else
                        R2L = 0
                    End If
                Else
                    R2L = 0
                End If
            End If
        Else
            R2L = 1
        End If
        ' Applies R2L to the box and keeps exactly one of the two orientation menu items checked.
        If R2L > 0 Then
            RichTextBox1.RightToLeft = RightToLeft.Yes
            LeftRight.Checked = False
            RightLeft.Checked = True
        Else
            RichTextBox1.RightToLeft = RightToLeft.No
            LeftRight.Checked = True
            RightLeft.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Asks the three-way question directly. A third answer gives R2L = 0, which the block below
    ''' turns back into left-to-right even though this was the right-to-left item.
    ''' </summary>
    Private Sub RightLeft_Click(sender As System.Object, e As System.EventArgs) Handles RightLeft.Click
        If Teacher_Console.Visible = False Then
            Dim RepStr As String
            RepStr = ShowRequest(GetText(492, 1), GetText(190), GetText(180), GetText(334))
            If RepStr = GetText(190) Then
                R2L = 2
            ElseIf RepStr = GetText(180) Then
                R2L = 1
            Else
                R2L = 0
            End If
            If R2L > 0 Then
                RichTextBox1.RightToLeft = RightToLeft.Yes
                RightLeft.Checked = True
                LeftRight.Checked = False
            End If
        Else
            'need to be forced from LeftRight, not possible here
            R2L = 1
        End If
        ' Final state from R2L: the box direction and the menu checks always end up consistent
        ' with each other.
        If R2L > 0 Then
            RichTextBox1.RightToLeft = RightToLeft.Yes
            RightLeft.Checked = True
            LeftRight.Checked = False
        Else
            RichTextBox1.RightToLeft = RightToLeft.No
            RightLeft.Checked = False
            LeftRight.Checked = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The box text is stored before the language tools open, so nothing typed is lost.
    ''' </summary>
    Private Sub OpenDefaultPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDefaultPage.Click
        SaveText()
        ShowLanguageTools()
    End Sub
    Private Sub Exploitation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clearing the player's URL stops playback and lets go of any prompt file it had open.
        Images.SoundPlayer.URL = Nothing
        If WebTool.Visible Then WebTool.Close()
        Images.Button_DisplayPage.Hide()
        If Keyboards.Visible Then
            Keyboards.Close()
        End If
        ' A visible LightOn means a recording is running. It is ended with a beep, and the text
        ' saving and the restoring of the Images controls in the other branch are not done on this
        ' path.
        If Me.LightOn.Visible Then
            EndRecord()
            Beep()
        Else
            ' Closes any resizing in progress before the item's text is saved and Images gets back
            ' its normal buttons and cursor.
            If Images.Button_Bigger.Visible Then Images.Close_Resize()
            SaveText()
            Images.PictureBox1.Visible = False
            Images.Shadow.Visible = False
            Images.Buttons1.Show()
            Images.Panel_OnWebPage.Hide()
            Images.Buttons2.Show()
            Images.Update()
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Images.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    Private Sub Exploitation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Captures the box font while Ctrl is down, so that Timer_SetText can restore it after a
        ' paste brings in other formatting.
        If e.KeyCode = Keys.ControlKey Then
            MyFont = RichTextBox1.Font
            ControlDown = True
        End If
        ' The timer is used instead of acting here so that the font is reset on a later tick, once
        ' the paste has put its text in the box.
        If e.KeyCode = Keys.V And ControlDown Then
            ControlDown = False
            Timer_SetText.Enabled = True
        End If
    End Sub

    Private Sub Exploitation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Any key release clears the flag, so Ctrl must still be held when V is pressed.
        ControlDown = False
    End Sub

    Private Sub Exploitation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes the two recording lights square, sized from their heights.
        LightOn.Width = LightOn.Height
        LightOff.Width = LightOff.Height
        ' With only one item left, deleting is disabled so the last one cannot be removed.
        If Images.Total = 1 Then
            Button_Delete.Enabled = False
        Else
            Button_Delete.Enabled = True
        End If

        ' Places the form at a scaled offset from the Images window.
        Me.Left = Images.Left + ScaleUp(500, False)
        Me.Top = Images.Top + ScaleUp(34, True)

        SetButtons()

        ' Applies the current reading direction before the user types.
        If R2L > 0 Then
            RichTextBox1.RightToLeft = RightToLeft.Yes
        Else
            RichTextBox1.RightToLeft = RightToLeft.No
        End If
        ' Puts the caret at the end of the loaded text and records that position in CharPos.
        RichTextBox1.SelectionStart = RichTextBox1.TextLength
        CharPos = RichTextBox1.SelectionStart
    End Sub

#Region "RecordControled"

    ''' <summary>
    ''' Turning the limit on always starts the counter at 30 seconds. Pdetails receives the number
    ''' 30 while the field and the label receive the text "00:30".
    ''' </summary>
    Private Sub CheckBox_Limited_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Limited_1.Click
        ShowEnabled(1)
        CheckBox_Limited_1.Checked = True
        CheckBox_Unlimited_1.Checked = False
        Counter_1.Text = "00:30"
        ' Column 3 belongs to phase 1. ChangeCounter uses 2 + Phase, so phases 1, 2 and 3 map to
        ' columns 3, 4 and 5.
        Images.Pdetails(Images.Nombre - 1, 3) = 30
        Images.Change_Field_Text(Images.Nombre, "obs", "00:30")
    End Sub
    ''' <summary>
    ''' "xxxx" marks an unlimited counter. ChangeCounter leaves non-numeric values alone, so the
    ''' arrows have no effect here as well as being greyed.
    ''' </summary>
    Private Sub CheckBox_Unlimited_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Unlimited_1.Click
        ShowDisabled(1)
        CheckBox_Unlimited_1.Checked = True
        CheckBox_Limited_1.Checked = False
        Counter_1.Text = "xxxx"
        Images.Pdetails(Images.Nombre - 1, 3) = "xxxx"
        Images.Change_Field_Text(Images.Nombre, "obs", "xxxx")
    End Sub
    ''' <summary>
    ''' Same as phase 1, but for column 4 and the "rec" field.
    ''' </summary>
    Private Sub CheckBox_Limited_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Limited_2.Click
        ShowEnabled(2)
        CheckBox_Limited_2.Checked = True
        CheckBox_Unlimited_2.Checked = False
        Counter_2.Text = "00:30"
        Images.Pdetails(Images.Nombre - 1, 4) = 30
        Images.Change_Field_Text(Images.Nombre, "rec", "00:30")
    End Sub
    Private Sub CheckBox_Unlimited_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Unlimited_2.Click
        ShowDisabled(2)
        CheckBox_Unlimited_2.Checked = True
        CheckBox_Limited_2.Checked = False
        Counter_2.Text = "xxxx"
        Images.Pdetails(Images.Nombre - 1, 4) = "xxxx"
        Images.Change_Field_Text(Images.Nombre, "rec", "xxxx")
    End Sub
    ''' <summary>
    ''' Same as phase 1, but for column 5 and the "wri" field.
    ''' </summary>
    Private Sub CheckBox_Limited_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Limited_3.Click
        ShowEnabled(3)
        CheckBox_Limited_3.Checked = True
        CheckBox_Unlimited_3.Checked = False
        Counter_3.Text = "00:30"
        Images.Pdetails(Images.Nombre - 1, 5) = 30
        Images.Change_Field_Text(Images.Nombre, "wri", "00:30")
    End Sub
    Private Sub CheckBox_Unlimited_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Unlimited_3.Click
        ShowDisabled(3)
        CheckBox_Unlimited_3.Checked = True
        CheckBox_Limited_3.Checked = False
        Counter_3.Text = "xxxx"
        Images.Pdetails(Images.Nombre - 1, 5) = "xxxx"
        Images.Change_Field_Text(Images.Nombre, "wri", "xxxx")
    End Sub

#End Region

    Private Sub Label_Record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_Record.Click
        ' An empty writing counter means the writing phase is off. The user may switch it on
        ' first, and declining cancels the whole action.
        If Counter_3.Text = Nothing Then
            Dim RepStr As String = ShowRequest(GetText(167), GetText(190), GetText(180), "")
            If RepStr = GetText(190) Then
                WritingActivation()
            Else
                Exit Sub
            End If
        End If
        ' Shows phase 1: the down arrow is greyed and disabled and the up arrow is enabled,
        ' matching the DisplayText(1) call below.
        PhaseDown.BackgroundImage = My.Resources.PictureDown2
        PhaseUp.BackgroundImage = My.Resources.PictureUp1
        PhaseUp.Enabled = True
        PhaseDown.Enabled = False
        ' The box text is stored for its phase before DisplayText(1) runs.
        SaveText()
        Images.DisplayText(1)
        ' The phase caption must equal GetText(188) exactly, because SaveText, PromptFile and
        ' PhaseUpDown_Click find the phase by comparing against this text.
        CurrentPhase.Text = GetText(188)
        RecordingActivation()
    End Sub
    ''' <summary>
    ''' Toggles the recording phase. When the label shows the "on" caption, column 4 is cleared to
    ''' Nothing (off); otherwise it becomes "xxxx" (on, unlimited).
    ''' </summary>
    Private Sub RecordingActivation()
        If Label_Record.Text = GetText(101, 0, True) Then
            Images.Pdetails(Images.Nombre - 1, 4) = Nothing
            DisableRecord()
        Else
            ' Because column 4 is set to "xxxx" just before, EnableRecord takes its non-numeric
            ' branch here: the counter shows "xxxx" and CheckBox_Unlimited_2 is checked.
            Images.Pdetails(Images.Nombre - 1, 4) = "xxxx"
            EnableRecord()
        End If
    End Sub

    ''' <summary>
    ''' Column 4 has already been cleared by the caller. This greys every phase-2 control and
    ''' empties its counter and field.
    ''' </summary>
    Sub DisableRecord()
        ShowDisabled(2)
        Label_Record.Text = GetText(6, 0, True)
        CheckBox_Limited_2.Enabled = False
        CheckBox_Unlimited_2.Enabled = False
        Button_CounterUp_2.Enabled = False
        Button_CounterDown_2.Enabled = False
        CheckBox_Limited_2.Cursor = Cursors.Default
        CheckBox_Unlimited_2.Cursor = Cursors.Default
        Button_CounterUp_2.Cursor = Cursors.Default
        Button_CounterDown_2.Cursor = Cursors.Default
        Counter_2.Enabled = False
        ' An empty counter is the "off" state that other code tests for.
        Counter_2.Text = Nothing
        Images.Change_Field_Text(Images.Nombre, "rec", Nothing)
    End Sub
    Sub EnableRecord()
        Label_Record.Text = GetText(101, 0, True)
        CheckBox_Limited_2.Enabled = True
        CheckBox_Unlimited_2.Enabled = True
        ' These checks are the default for a numeric column 4. The non-numeric branch below
        ' reverses them.
        CheckBox_Limited_2.Checked = True
        CheckBox_Unlimited_2.Checked = False
        Button_CounterUp_2.Enabled = True
        Button_CounterDown_2.Enabled = True
        CheckBox_Limited_2.Cursor = Cursors.Hand
        CheckBox_Unlimited_2.Cursor = Cursors.Hand
        Button_CounterUp_2.Cursor = Cursors.Hand
        Button_CounterDown_2.Cursor = Cursors.Hand
        Counter_2.Enabled = True
        ' A number in column 4 means a limited time. The counter and the field both show it
        ' through SecondsToMinSec, and the arrows are enabled.
        If IsNumeric(Images.Pdetails(Images.Nombre - 1, 4)) Then
            Counter_2.Text = SecondsToMinSec(Images.Pdetails(Images.Nombre - 1, 4))
            Images.Change_Field_Text(Images.Nombre, "rec", SecondsToMinSec(Images.Pdetails(Images.Nombre - 1, 4)))
            ShowEnabled(2)
        Else
            Counter_2.Text = "xxxx"
            Images.Change_Field_Text(Images.Nombre, "rec", "xxxx")
            ShowDisabled(2)
            CheckBox_Limited_2.Checked = False
            CheckBox_Unlimited_2.Checked = True
        End If
    End Sub

#Region "Missing parts"

    ''' <summary>
    ''' The look of counter Phase: limited, its arrows work; unlimited or off, they are greyed. The
    ''' check boxes are left to the callers.
    ''' </summary>
    Public Sub ShowEnabled(ByVal Phase As Byte)
        ' Phase must be 1 to 3, because the controls are found by the names built in ShowCounter.
        ShowCounter(Phase, True)
    End Sub
    Public Sub ShowDisabled(ByVal Phase As Byte)
        ShowCounter(Phase, False)
    End Sub
    ''' <summary>
    ''' Finds the arrows and the label by building their names. Controls(name) searches only the
    ''' form's direct children and returns Nothing when the name is missing, so a bad Phase fails
    ''' with a null reference.
    ''' </summary>
    Private Sub ShowCounter(ByVal Phase As Byte, ByVal IsEnabled As Boolean)
        ' Each control found must be a Button, or the For Each cast fails.
        For Each Arrow As Button In New Control() {Controls("Button_CounterUp_" & Phase), Controls("Button_CounterDown_" & Phase)}
            Arrow.Enabled = IsEnabled
            Arrow.Cursor = If(IsEnabled, Cursors.Hand, Cursors.Default)
        Next
        Controls("Button_CounterUp_" & Phase).BackgroundImage = If(IsEnabled, My.Resources.counterUp, My.Resources.counterUpD)
        Controls("Button_CounterDown_" & Phase).BackgroundImage = If(IsEnabled, My.Resources.counterdown, My.Resources.counterdownD)
        Controls("Counter_" & Phase).Enabled = IsEnabled
    End Sub

    ''' <summary>
    ''' The writing phase, as DisableRecord, EnableRecord and RecordingActivation do the recording
    ''' phase: column 5 holds seconds, "xxxx" or Nothing (off), and Label_Write tells which.
    ''' </summary>
    Public Sub DisableWrite()
        ShowDisabled(3)
        ' GetText(311, 1, True) is the "off" caption and GetText(311, 0, True) the "on" caption.
        ' WritingActivation compares the label with the "on" caption to decide which way to
        ' toggle.
        Label_Write.Text = GetText(311, 1, True)
        CheckBox_Limited_3.Enabled = False
        CheckBox_Unlimited_3.Enabled = False
        ' Empties the counter, which Label_Record_Click reads as writing being off.
        Counter_3.Text = Nothing
        Images.Change_Field_Text(Images.Nombre, "wri", Nothing)
    End Sub
    Public Sub EnableWrite()
        Label_Write.Text = GetText(311, 0, True)
        CheckBox_Limited_3.Enabled = True
        CheckBox_Unlimited_3.Enabled = True
        ' Like EnableRecord, but the label text decides the check boxes afterwards. The field gets
        ' whatever the counter ended up showing.
        If IsNumeric(Images.Pdetails(Images.Nombre - 1, 5)) Then
            Counter_3.Text = SecondsToMinSec(Images.Pdetails(Images.Nombre - 1, 5))
            ShowEnabled(3)
        Else
            Counter_3.Text = "xxxx"
            ShowDisabled(3)
        End If
        ' Exactly one of the two boxes ends up checked: Limited for a time, Unlimited for "xxxx".
        CheckBox_Limited_3.Checked = Counter_3.Text <> "xxxx"
        CheckBox_Unlimited_3.Checked = Counter_3.Text = "xxxx"
        Images.Change_Field_Text(Images.Nombre, "wri", Counter_3.Text)
    End Sub
    Public Sub WritingActivation()
        ' The writing phase is on when the label shows the "on" caption. Clearing column 5 to
        ' Nothing turns it off; setting "xxxx" turns it on as unlimited.
        If Label_Write.Text = GetText(311, 0, True) Then
            Images.Pdetails(Images.Nombre - 1, 5) = Nothing
            DisableWrite()
        Else
            Images.Pdetails(Images.Nombre - 1, 5) = "xxxx"
            EnableWrite()
        End If
    End Sub
    Private Sub Label_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_Write.Click
        WritingActivation()
    End Sub

    ''' <summary>
    ''' Steps the held counter's time by Stepping seconds (5, or a minute from DisplayNewTime), in
    ''' the label, Pdetails and the Images field, between 5 seconds and 59:59. Only a limited
    ''' counter holds seconds.
    ''' </summary>
    Private Sub ChangeCounter(Optional ByVal Stepping As Integer = 5)
        ' The characters after "Counter_" give the phase: "Counter_2" yields "2", which becomes 2
        ' through implicit conversion, so column 4 is read.
        Dim Phase As Integer = ThisLabel.Name.Substring(8)
        Dim Seconds As String = Images.Pdetails(Images.Nombre - 1, 2 + Phase)
        ' Unlimited ("xxxx") and off (Nothing) counters are never stepped.
        If Not IsNumeric(Seconds) Then Exit Sub
        If Not Increment Then Stepping = -Stepping
        ' The whole step is refused instead of clipped. At 5 seconds, a down step of 5 would give
        ' 0, so the step is refused, the repeat stops and a beep sounds. At 3550 seconds, a minute
        ' up would give 3610, which is over 3599 (59:59), so it is refused too.
        If Seconds + Stepping < 5 Or Seconds + Stepping > 3599 Then
            Timer_Counters.Enabled = False
            Beep()
            Exit Sub
        End If
        ' The numeric string and the Integer add as numbers, so "30" plus 5 stores 35.
        Images.Pdetails(Images.Nombre - 1, 2 + Phase) = Seconds + Stepping
        ThisLabel.Text = SecondsToMinSec(Seconds + Stepping)
        ' Choose maps phases 1, 2 and 3 to the field names "obs", "rec" and "wri".
        Images.Change_Field_Text(Images.Nombre, Choose(Phase, "obs", "rec", "wri"), ThisLabel.Text)
    End Sub
    Public Sub EndChangeCounter()
        Timer_Counters.Enabled = False
        ' A click too short for a tick still makes one step.
        If CounterValue = ThisLabel.Text Then ChangeCounter()
    End Sub
    ''' <summary>
    ''' Each tick adds one step in the direction set at MouseDown, until release or a refused step.
    ''' </summary>
    Private Sub Timer_Counters_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Counters.Tick
        ChangeCounter()
    End Sub
    ''' <summary>
    ''' A right or middle click on an arrow steps its counter by a minute.
    ''' </summary>
    Public Sub DisplayNewTime(ByVal CounterName As String)
        ' The last character of the arrow's name picks the counter label, so
        ' "Button_CounterDown_3" selects Counter_3.
        ThisLabel = Controls("Counter_" & CounterName.Substring(CounterName.Length - 1))
        ' Names containing "Up" step upward; all others step downward.
        Increment = CounterName.Contains("Up")
        ChangeCounter(60)
    End Sub

    ''' <summary>
    ''' Keeps the box text as the text of the phase CurrentPhase shows (columns 6 to 8) and saves
    ''' the exercise.
    ''' </summary>
    Public Sub SaveText()
        ' IndexOf gives 0, 1 or 2 for the three phase captions. A caption that matches none of
        ' them gives -1, and nothing is stored or saved. For example, the GetText(119) caption
        ' gives 1, so the text goes to column 7.
        Dim Phase As Integer = Array.IndexOf(New String() {GetText(188), GetText(119), GetText(106)}, CurrentPhase.Text)
        If Phase < 0 Then Exit Sub
        Images.Pdetails(Images.Nombre - 1, 6 + Phase) = RichTextBox1.Text
        ' The whole exercise is saved each time, not only the changed text.
        Images.SaveFile(0)
    End Sub

    ''' <summary>
    ''' Captions in the teacher's language. Label_Record, Label_Write, CurrentPhase and the counters
    ''' are set by Images.DisplayPicture before the form loads, so they are left alone.
    ''' </summary>
    Public Sub SetButtons()
        ' The "&" mnemonic markers are removed, since a window title does not use them.
        Text = GetText(103, 0, True).Replace("&", "")
        Edition.Text = GetText(321, 0, True)
        Cutter.Text = GetText(280, 0, True)
        Copier.Text = GetText(348, 0, True)
        Paster.Text = GetText(349, 0, True)
        Deleter.Text = GetText(338, 0, True)
        SelectAllText.Text = GetText(350, 0, True)
        Police.Text = GetText(351, 0, True)
        CompleteText.Text = GetText(414, 0, True)
        SelectionOnly.Text = GetText(415, 0, True)
        Internet.Text = GetText(328, 0, True)
        OpenDefaultPage.Text = GetText(57, 0, True)
        Orientation.Text = GetText(329, 0, True)
        LeftRight.Text = GetText(9, 0, True)
        RightLeft.Text = GetText(59, 0, True)
        Label_Observation.Text = GetText(188, 0, True)
        ' Sets the same captions on the three phases' limit boxes by building their names.
        For Phase As Integer = 1 To 3
            Controls("CheckBox_Limited_" & Phase).Text = GetText(234, 1, True)
            Controls("CheckBox_Unlimited_" & Phase).Text = GetText(234, 0, True)
        Next
        Button_Resize.Text = GetText(308, 0, True)
        Button_Delete.Text = GetText(210, 1, True)
        CheckBox_Recording.Text = GetText(309, 0, True)
        Button_PlayRecording.Text = GetText(310, 0, True)
    End Sub

    Private Sub PictureUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureUp.Click, PictureDown.Click
        ' Saves first, because SaveText writes into row Nombre - 1 and that index is about to
        ' change.
        SaveText()
        ' Moves to the next or previous item, and DisplayPicture then shows it.
        If sender Is PictureUp Then Images.Nombre += 1 Else Images.Nombre -= 1
        Images.DisplayPicture()
    End Sub

    Private Sub PhaseUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhaseUp.Click, PhaseDown.Click
        ' The current phase's text is stored before DisplayText replaces the box content.
        SaveText()
        ' The index plus one gives phases 1 to 3. For example, at phase 2, PhaseUp gives 3; the
        ' caption becomes GetText(106), and the up arrow is disabled with its greyed picture.
        Dim Phase As Integer = Array.IndexOf(New String() {GetText(188), GetText(119), GetText(106)}, CurrentPhase.Text) + 1
        If sender Is PhaseUp Then Phase += 1 Else Phase -= 1
        Images.DisplayText(Phase)
        CurrentPhase.Text = GetText(Choose(Phase, 188, 119, 106))
        ' Enabling the arrows only inside 1 to 3 is what keeps Phase within range on the next
        ' click.
        PhaseDown.Enabled = Phase > 1
        PhaseUp.Enabled = Phase < 3
        PhaseDown.BackgroundImage = If(Phase > 1, My.Resources.PictureDown1, My.Resources.PictureDown2)
        PhaseUp.BackgroundImage = If(Phase < 3, My.Resources.PictureUp1, My.Resources.PictureUp2)
        ' Column 2 holds phase digits. For example, "13" means phases 1 and 3 have prompts, so at
        ' phase 3 InStr finds "3" and the box is checked.
        CheckBox_Recording.Checked = InStr(Images.Pdetails(Images.Nombre - 1, 2), Phase) > 0
        Button_PlayRecording.Enabled = CheckBox_Recording.Checked
    End Sub

    Private Sub Button_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Delete.Click
        ' The item is removed only when the user confirms with the GetText(190) answer.
        If ShowRequest(GetText(307), GetText(190), GetText(180)) = GetText(190) Then Images.RemovePicture()
    End Sub

    ''' <summary>
    ''' Shows the Images resizing tools. Closing this form while they are visible calls
    ''' Images.Close_Resize.
    ''' </summary>
    Private Sub Button_Resize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Resize.Click
        Images.Show_Limits()
        Images.Limits_Caption.Show()
        Images.Button_Bigger.Show()
        Images.Button_Smaller.Show()
        Images.Button_SaveSize.Show()
    End Sub

    ''' <summary>
    ''' The teacher's prompt for the phase shown (PromptFile), which the run plays: a first click
    ''' records it (LightOn), the next one puts the phase's digit in column 2 and has the take
    ''' played back to be kept or recorded again; a click on a kept prompt deletes it.
    ''' </summary>
    Private Sub CheckBox_Recording_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Recording.Click
        ' Gives 1 to 3 from the shown caption; it decides both the file name and the digit kept in
        ' column 2.
        Dim Phase As Integer = Array.IndexOf(New String() {GetText(188), GetText(119), GetText(106)}, CurrentPhase.Text) + 1
        ' Releases any prompt file the player holds before it is recorded over or deleted.
        Images.SoundPlayer.URL = Nothing
        If LightOn.Visible Then
            EndRecord()
            LightOn.Hide()
            LightOff.Show()
            ' Appends the phase's digit as text: "1" followed by phase 3 becomes "13".
            Images.Pdetails(Images.Nombre - 1, 2) &= Phase
            ' The wait cursor stays until RunWorkerCompleted clears it.
            Application.UseWaitCursor = True
            BackgroundWorker_PlayRecord.RunWorkerAsync()
        ElseIf CheckBox_Recording.Checked Then
            BackgroundWorker_DeleteFile.RunWorkerAsync(PromptFile())
            ' Removes every copy of the phase's digit: "13" without 3 becomes "1".
            Images.Pdetails(Images.Nombre - 1, 2) = Replace(Images.Pdetails(Images.Nombre - 1, 2), Phase, "")
            Button_PlayRecording.Enabled = False
        Else
            ' Only the recording is started here. The return skips the re-check and save below;
            ' that work happens when the next click ends the take.
            StartRecord()
            LightOff.Hide()
            LightOn.Show()
            Exit Sub
        End If
        ' The box is set from column 2 again, so its shown state follows the stored digits rather
        ' than the click.
        CheckBox_Recording.Checked = InStr(Images.Pdetails(Images.Nombre - 1, 2), Phase) > 0
        ' SaveText also saves the exercise, which records the change to column 2.
        SaveText()
    End Sub

    Private Sub Button_PlayRecording_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PlayRecording.Click
        ' Plays the current phase's prompt through the player on Images.
        Images.SoundPlayer.URL = PromptFile()
        Images.SoundPlayer.Ctlcontrols.play()
    End Sub

    ''' <summary>
    ''' After Ctrl+V the pasted text takes the box's font again (MyFont, kept when Ctrl went down).
    ''' </summary>
    Private Sub Timer_SetText_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_SetText.Tick
        ' One tick is enough, so the timer stops itself before doing the work.
        Timer_SetText.Enabled = False
        ' The whole text is reset to MyFont, not only the pasted part, and the caret goes to the
        ' end.
        RichTextBox1.SelectAll()
        RichTextBox1.SelectionFont = MyFont
        RichTextBox1.SelectionStart = RichTextBox1.TextLength
    End Sub

#End Region

#Region "Teacher's prompt"

    ''' <summary>
    ''' The prompt of the item and phase shown, named as the run plays it (Images.Timer_Counter_Tick).
    ''' </summary>
    Public Function PromptFile() As String
        ' Any caption other than GetText(119) or GetText(106) counts as phase 1.
        Dim Phase As Byte = 1
        If CurrentPhase.Text = GetText(119) Then Phase = 2
        If CurrentPhase.Text = GetText(106) Then Phase = 3
        ' The file name is the recording name derived from the item's image name in column 0, plus
        ' the phase digit and ".mp3". Phase 2 therefore ends in "2.mp3".
        Return FilesHome & RecNameFromImageName(Images.Pdetails(Images.Nombre - 1, 0)) & Phase & ".mp3"
    End Function

    ' Started after EndRecord: the take is played back, then kept as the prompt or recorded again.
    Private Sub BackgroundWorker_PlayRecord_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_PlayRecord.DoWork
        ' Runs off the UI thread, so PlayRecord must not touch the form's controls.
        PlayRecord()
    End Sub
    ''' <summary>
    ''' BackgroundWorker raises this on the UI thread, so the dialogs and controls below can be used
    ''' directly.
    ''' </summary>
    Private Sub BackgroundWorker_PlayRecord_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker_PlayRecord.RunWorkerCompleted
        Application.UseWaitCursor = False
        ' The GetText(180) answer means record again: a message is shown and a new take starts
        ' with LightOn lit. Any other answer keeps the take.
        If ShowRequest(GetText(132), GetText(190), GetText(180), "") = GetText(180) Then
            ShowRequest(GetText(72), "&OK", "", "")
            LightOn.Show() : LightOff.Hide()
            StartRecord()
        Else
            ' Converts the temporary WAV take into the phase's MP3 prompt, so Button_PlayRecording
            ' can play it.
            ConvertToMP3(saverep & Temp & ".wav", PromptFile())
            Button_PlayRecording.Enabled = True
        End If
    End Sub

    ' Started with the prompt file as argument, once the player has let it go.
    Private Sub BackgroundWorker_DeleteFile_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_DeleteFile.DoWork
        ' A missing file is simply skipped. The attributes are reset to Normal first so that a
        ' read-only file does not block the delete.
        If IO.File.Exists(e.Argument) Then
            IO.File.SetAttributes(e.Argument, IO.FileAttributes.Normal)
            IO.File.Delete(e.Argument)
        End If
    End Sub

#End Region

End Class
