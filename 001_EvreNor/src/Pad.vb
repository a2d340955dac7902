' Provides a rich-text pad window that opens beside whichever host form is visible (the video
' player, the image viewer, the teacher console or the web tool). It serves as a free note pad, as
' the editor for a video trigger's mandatory action or mandatory words, and as the place where a
' teacher corrects a student's text. Pad_Load places the window and sets reading direction from
' R2L, and Pad_Shown starts Timer_Request, which takes a snapshot of the text and shows any
' pending request. Closing runs Button_ClosePad_Click, then Pad_FormClosing, which can stamp and
' save the text to FileToSave, then Pad_FormClosed, which clears the mode flags and layout before
' the next use.
Option Strict Off
Option Explicit On

Imports System.IO

Public Class Pad

    Public ModifyingText As Boolean 'True when used to define "Action obligatoire" for triggers
    Public ModifyingText2 As Boolean 'True when used to modify "Mots obligatoires" for triggers. 
    Public NoConfirmation As Boolean 'Always false except if we don't want to ask for confirmation when closing the Pad (when importing a text for instance)
    ''' <summary>
    ''' Passed unchanged as the slot number to Audio_Video.SetTrigger when the close button stores
    ''' non-empty text.
    ''' </summary>
    Public TextItem As Byte 'Item in the trigger list box = 1 (action obligatoire) or 2 (mot obligatoire) 
    ''' <summary>
    ''' Pad_FormClosing writes this file only on its no-confirmation path, and clears it there
    ''' whether or not it saved.
    ''' </summary>
    Public FileToSave As String 'File in which a text has to be saved after modifying it. FileToSave would be equal to nothing if the text has to be discarded.
    Public TaskName As String 'The name of the task that is to be corrected
    Public Correction As Boolean 'True if the text produced by the student is being corrected
    ''' <summary>
    ''' Forces a save in Pad_FormClosing even when the text itself is unchanged; Timer_Request_Tick
    ''' resets it each time the form is shown.
    ''' </summary>
    Private ColorUsed As Boolean 'True if a new color has been applied to the text in the Pad
    ''' <summary>
    ''' Consumed and cleared by Pad_FormClosed, which then starts the teacher console's grade
    ''' display at grade 1.
    ''' </summary>
    Public EnterGrades As Boolean 'True if grades are to be entered after corrrection of the text

#Region "STRING treatment"
    ''' <summary>
    ''' Colours the last line of the box blue and resets its characters to TextBox_HoldText's font.
    ''' The start is Text.Length minus the last line's length: for "abc" + newline + "XY" (length 6,
    ''' last line length 2) the start is 4. This needs at least one line, which Pad_FormClosing
    ''' ensures by inserting placeholder text into an empty box. The box is hidden here and shown
    ''' again by Pad_FormClosed.
    ''' </summary>
    Public Sub LastLineBlue()
        Dim LastLineStart As Integer
        Dim LastLineLength As Integer
        Dim LastLineEnd As Integer
        Dim CenterPosition As Integer
        Dim Counter As Integer
        Dim FontSize As Single
        Dim OldFont As Font

        'Compute the size of the line of text
        With RichTextBox1
            CenterPosition = .Lines.Length
            CenterPosition = CenterPosition - 1
            LastLineLength = .Lines(CenterPosition).Length
            LastLineStart = .Text.Length - LastLineLength
        End With

        'Select the line of text and make it blue
        With RichTextBox1
            .SelectionStart = LastLineStart
            .SelectionLength = LastLineLength
            .Hide()
            .SelectionColor = Color.Blue
            FontSize = TextBox_HoldText.Font.Size
            OldFont = TextBox_HoldText.Font
            ' This sets the selection font of Teacher_Viewer's box, not of this form's box.
            Teacher_Viewer.RichTextBox1.SelectionFont = New Font(OldFont.FontFamily, FontSize, FontStyle.Regular)
            LastLineEnd = LastLineStart + LastLineLength - 1
            ' Selects each character of the last line in turn and applies the held font, leaving
            ' the selection on the line's final character.
            For Counter = LastLineStart To LastLineEnd
                .Select(Counter, 1)
                .SelectionFont = OldFont
            Next
        End With

    End Sub
    ''' <summary>
    ''' Encodes line breaks as "##" and commas as "¤". Because VB compares Nothing and "" as equal,
    ''' an empty string also returns Nothing.
    ''' </summary>
    Private Function removeCRLF2(ByVal txt As String)
        If txt <> Nothing Then
            txt = txt.Replace(vbCrLf, "##")
            txt = txt.Replace(",", "¤")
            Return txt
        Else
            Return Nothing
        End If
    End Function
#End Region

#Region "Menu bar events"
    Private Sub Copier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Copier.Click
        ' Only RTF is placed on the clipboard, so colours and fonts are kept when pasted back into
        ' a rich-text box.
        Clipboard.SetDataObject(New DataObject(DataFormats.Rtf, Me.RichTextBox1.SelectedRtf))
    End Sub
    Private Sub Paster_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Paster.Click
        RichTextBox1.Focus()
        With RichTextBox1
            .Paste()
        End With
    End Sub
    Private Sub Cutter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cutter.Click
        ' Copies first, then clears the selection, so a cut always leaves the removed RTF on the
        ' clipboard.
        Clipboard.SetDataObject(New DataObject(DataFormats.Rtf, Me.RichTextBox1.SelectedRtf))
        RichTextBox1.SelectedRtf = ""
    End Sub
    Private Sub Deleter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Deleter.Click
        ' Removes the selection without touching the clipboard.
        RichTextBox1.SelectedRtf = ""
    End Sub
    Private Sub SelectAllText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllText.Click
        RichTextBox1.SelectAll()
    End Sub
    ''' <summary>
    ''' R2L is 0 for left-to-right, and 1 or 2 for right-to-left. Pad_Load applies 2 in every mode
    ''' but applies 1 only on the Teacher_Console or when ActionCode is non-zero. When
    ''' Teacher_Console is visible the left-to-right item sets R2L to 0 and the right-to-left item
    ''' sets it to 1, without asking.
    ''' </summary>
    Private Sub LeftRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LeftRight.Click
        Dim Result As String
        ' Outside the teacher console, going back to left-to-right is confirmed only when the text
        ' is currently right-to-left. When R2L is already 0, nothing is asked.
        If Not Teacher_Console.Visible Then
            If R2L > 0 Then
                ' Spanish needs the opening inverted question mark and a different word order, so
                ' its question is assembled separately.
                If DefaultLanguage = "ESPAÑOL" Then
                    Result = ShowRequest("¿" & GetText(9) & " " & GetText(696) & " " & GetText(59) & GetText(492), GetText(9), GetText(59))
                Else
                    Result = ShowRequest(GetText(59) & " " & GetText(696) & " " & GetText(9) & GetText(492), GetText(9), GetText(59))
                End If
                ' GetText(59) is the right-to-left label set in SetButtons. Choosing it asks the
                ' same three-way question as RightLeft_Click; any other answer means
                ' left-to-right.
                If Result = GetText(59) Then
                    Result = ShowRequest(GetText(492, 1), GetText(190), GetText(180), GetText(334))
                    Select Case Result
                        Case GetText(190)
                            R2L = 2
                        Case GetText(180)
                            R2L = 1
                        Case Else
                            R2L = 0
                    End Select
                Else
                    R2L = 0
                End If
            End If
        Else
            R2L = 0
        End If
        ' Applies the final R2L to the box and keeps exactly one of the two direction menu items
        ' checked.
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
    Private Sub RightLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RightLeft.Click
        Dim Result As String
        If Not Teacher_Console.Visible Then
            ' GetText(190) gives R2L 2 and GetText(180) gives 1. GetText(334), or any other reply
            ' such as closing the request, gives 0.
            Result = ShowRequest(GetText(492, 1), GetText(190), GetText(180), GetText(334))
            Select Case Result
                Case GetText(190)
                    R2L = 2
                Case GetText(180)
                    R2L = 1
                Case Else
                    R2L = 0
            End Select
            If R2L > 0 Then
                RichTextBox1.RightToLeft = RightToLeft.Yes
                RightLeft.Checked = True
                LeftRight.Checked = False
            End If
        Else
            ' The teacher console always uses mode 1, without asking.
            R2L = 1
        End If
        ' Syncs the box and the check marks for every outcome, including a reply that returned R2L
        ' to 0.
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
    Private Sub OpenDefaultPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDefaultPage.Click
        ShowLanguageTools()
    End Sub
    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click
        Dim ItemToShow As String
        Dim TempResult As String
        Dim TempArray() As String
        Dim CurrentLanguage As String

        ' TextBox_Help1 and TextBox_Help2 each hold five "§"-separated texts: 0 French, 1 the
        ' fallback for any other language, 2 Italian, 3 Spanish, 4 German. Fewer than five
        ' segments would make the index fail for the later languages.
        TempResult = TextBox_Help1.Text
        TempArray = TempResult.Split("§")
        ' UseLanguage chooses the current interface language over DefaultLanguage for the help
        ' text.
        If UseLanguage = True Then
            CurrentLanguage = language
        Else
            CurrentLanguage = DefaultLanguage
        End If
        If CurrentLanguage = "FRANÇAIS" Then
            TempResult = TempArray(0)
        ElseIf CurrentLanguage = "ITALIANO" Then
            TempResult = TempArray(2)
        ElseIf CurrentLanguage = "ESPAÑOL" Then
            TempResult = TempArray(3)
        ElseIf CurrentLanguage = "DEUTSCH" Then
            TempResult = TempArray(4)
        Else
            TempResult = TempArray(1)
        End If

        ItemToShow = TextBox_Help2.Text
        TempArray = ItemToShow.Split("§")
        If CurrentLanguage = "FRANÇAIS" Then
            ItemToShow = TempArray(0)
        ElseIf CurrentLanguage = "ITALIANO" Then
            ItemToShow = TempArray(2)
        ElseIf CurrentLanguage = "ESPAÑOL" Then
            ItemToShow = TempArray(3)
        ElseIf CurrentLanguage = "DEUTSCH" Then
            ItemToShow = TempArray(4)
        Else
            ItemToShow = TempArray(1)
        End If

        If CurrentLanguage = "ENGLISH_US" Then
            ItemToShow = ItemToShow.Replace("colour", "color")
        End If
        ' The placeholders become the localized menu labels set in SetButtons: in the first text
        ' Internet (328), right-to-left (59) and change page (199); in the second text red (352),
        ' blue (353) and the Edition menu (321).
        TempResult = TempResult.Replace("$", GetText(328))
        TempResult = TempResult.Replace("£", GetText(59))
        TempResult = TempResult.Replace("€", GetText(199))
        ItemToShow = ItemToShow.Replace("$", GetText(352))
        ItemToShow = ItemToShow.Replace("£", GetText(353))
        ItemToShow = ItemToShow.Replace("€", GetText(321))
        ' The colour-menu help is appended only while the colour items are enabled; Pad_FormClosed
        ' disables them on every close.
        If RedText.Enabled = True Then
            ShowRequest(TempResult & vbCrLf & vbCrLf & ItemToShow, "&OK")
        Else
            ShowRequest(TempResult, "&OK")
        End If
    End Sub
    Private Sub CompleteText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CompleteText.Click
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Replaces the font of the whole box, whereas SelectionOnly changes only the selected
            ' text.
            RichTextBox1.Font = FontDialog1.Font
        End If
    End Sub
    Private Sub SelectionOnly_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectionOnly.Click
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionFont = FontDialog1.Font
        End If
    End Sub
    Private Sub RedText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RedText.Click
        ' Colours the selection, then collapses it to a caret just after the old selection.
        ' ColorUsed makes Pad_FormClosing save even if no character changed.
        RichTextBox1.SelectionColor = Color.Red
        RichTextBox1.SelectionStart = RichTextBox1.SelectionStart + RichTextBox1.SelectionLength
        RichTextBox1.SelectionLength = 0
        ColorUsed = True
    End Sub
    Private Sub BlueText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BlueText.Click
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectionStart = RichTextBox1.SelectionStart + RichTextBox1.SelectionLength
        RichTextBox1.SelectionLength = 0
        ColorUsed = True
    End Sub
    Private Sub BlackText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BlackText.Click
        RichTextBox1.SelectionColor = Color.Black
        RichTextBox1.SelectionStart = RichTextBox1.SelectionStart + RichTextBox1.SelectionLength
        RichTextBox1.SelectionLength = 0
        ColorUsed = True
    End Sub

    Private Sub ChangePage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangePage.Click
        ChangeDefaultPage()
    End Sub
    Private Sub RestorePage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestorePage.Click
        RestoreDefaultPage()
    End Sub
#End Region

#Region "Button events"
    Private Sub Button_ClosePad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ClosePad.Click
        Dim Question As String
        Dim Result As String
        ' An empty pad outside the teacher console must be confirmed. Only GetText(190) continues,
        ' and it sets NoConfirmation so Pad_FormClosing does not ask a second time.
        If Not Teacher_Console.Visible And RichTextBox1.Text = Nothing Then
            Question = GetText(313)
            Result = ShowRequest(Question, GetText(190), GetText(180))
            If Not Result = GetText(190) Then
                RichTextBox1.Focus()
                Exit Sub
            Else
                NoConfirmation = True
            End If
        End If
        ' In image-viewer mode the pad is not closed here; the handler shows wait cursors, changes
        ' the Next image and starts Images.Timer_Counter.
        If Images.Visible Then
            Me.Cursor = Cursors.WaitCursor
            RichTextBox1.Cursor = Cursors.WaitCursor
            Button_ClosePad.Cursor = Cursors.WaitCursor
            Images.Cursor = Cursors.WaitCursor
            Images.Button_Next.Image = My.Resources.start1
            Images.Button_Next.Update()
            Images.Timer_Counter.Enabled = True
        Else
            ' Both trigger flags are false, so the pad was a plain note and the video resumes from
            ' its current position.
            If Not ModifyingText And Not ModifyingText2 Then 'Mode1 : Used to stop the video 
                Audio_Video.FromStart = False
                Audio_Video.StartPlayer()
            Else 'Two other modes in which explanations are appearing
                ' An empty pad in trigger mode with ActionCode 0 simply closes, leaving the
                ' trigger unchanged.
                If RichTextBox1.Text = Nothing Then
                    If ActionCode > 0 Then
                        ' Rolls back the pending trigger: decrements the player's counter, clears
                        ' both trigger slots 1 and 2, hides and repositions the start marker, and
                        ' clears ActionCode before resuming.
                        If ActionCode <> 3 Then 'Mode2 : Used to cancel an action; adapt variables in order to be able to "re-close" the Pad
                            Audio_Video.Counter = Audio_Video.Counter - 1
                            Audio_Video.SetTrigger(Audio_Video.TriggerNo, 1, Nothing)
                            Audio_Video.SetTrigger(Audio_Video.TriggerNo, 2, Nothing)
                            Audio_Video.StartMarker.Hide()
                            Audio_Video.StartMarker.Left = ScaleUp(60, False)
                            ActionCode = 0
                            Audio_Video.FromStart = False
                            Audio_Video.StartPlayer()
                        Else 'Mode3 : the action obligatoire is pausing the video
                            ' Starts the action timer and closes at once, so the common Close
                            ' below is skipped.
                            Audio_Video.Timer_Action.Enabled = True
                            Close()
                            Exit Sub
                        End If
                    End If
                Else 'Store a new action
                    Dim Text As String
                    ' Trims the text and encodes its line breaks before storing it in slot
                    ' TextItem of the current trigger.
                    Text = RichTextBox1.Text
                    Text = Text.Trim
                    Text = removeCRLF(Text)
                    Audio_Video.SetTrigger(Audio_Video.TriggerNo, TextItem, Text)
                    ' When an action is pending, the stored text is also shown on the player and
                    ' its action timer is started.
                    If ActionCode > 0 Then
                        Audio_Video.FitText(Text)
                        Audio_Video.Update()
                        Audio_Video.Timer_Action.Enabled = True
                    End If
                End If
            End If
            Close()
        End If
    End Sub
#End Region

#Region "PAD loads, closes,..."
    Private Sub Pad_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim Width As Integer
        Dim Height As Integer
        ' Restores the default layout and flags so the next opening starts clean. Top is assigned
        ' twice, and only the later value remains.
        ShowInTaskbar = False
        Top = ScaleUp(250, True)
        ' Shows the box again because LastLineBlue hides it during a save.
        RichTextBox1.Show()
        Correction = False
        If Keyboards.Visible Then
            Keyboards.Close()
        End If
        RichTextBox1.Clear()
        If ModifyingText Then
            ' The player's colours are restored only when no action is in progress.
            If ActionCode = 0 Then
                Audio_Video.RestoreColor()
            End If
            ModifyingText = False
        End If
        If ModifyingText2 Then
            ModifyingText2 = False
        End If
        BlackText.Enabled = False
        BlueText.Enabled = False
        RedText.Enabled = False
        ControlBox = False
        Top = ScaleUp(530, True)
        RichTextBox1.Height = ScaleUp(313, True)
        ' These locals shadow the form's Width and Height properties, so they feed only
        ' MaximumSize and leave the current size alone.
        Width = ScaleUp(485, False)
        Height = ScaleUp(466, True)
        MaximumSize = New Size(Width, Height)
        If EnterGrades Then
            EnterGrades = False
            Teacher_Console.ShowGradeNo = 1
            Teacher_Console.Timer_Play_Display.Start()
        End If

    End Sub
    Private Sub Pad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Question As String
        Dim Result As String
        ' Makes the form invisible while any prompt is shown; Pad_Load sets opacity back to 1, and
        ' a cancelled close restores it here.
        Opacity = 0
        ' The confirmation branch never saves. Stamping and saving happen only when NoConfirmation
        ' or ShutDown is set.
        If Not NoConfirmation And Not ShutDown Then
            If Not Teacher_Console.Visible And RichTextBox1.Text = Nothing Then
                Question = GetText(313)
                Result = ShowRequest(Question, GetText(190), GetText(180))
                If Not Result = GetText(190) Then
                    Opacity = 1
                    e.Cancel = True
                    RichTextBox1.Focus()
                    Exit Sub
                End If
            End If
        Else
            ' Cleared at once so the next ordinary close asks for confirmation again.
            NoConfirmation = False
            If Audio_Video.Visible Then
                Audio_Video.Button_Play.Enabled = True
                Audio_Video.Button_GoStart.Enabled = True
                Audio_Video.Button_GoEnd.Enabled = True
                Audio_Video.Button_ChangePos.Enabled = True
            End If

            If FileToSave <> Nothing Then
                ' And binds tighter than Or, so the test reads (Correction and the text differs
                ' from the snapshot) Or ColorUsed Or the file is missing. A file that does not
                ' exist yet is therefore always written, even when nothing was corrected.
                If Correction = True And RichTextBox1.Text <> TextBox_HoldText.Text Or ColorUsed Or Not File.Exists(FileToSave) Then ' Save the corrections in a separate file and update the relevant prop file
                    Dim teacherName As String
                    Dim teacher2 As String
                    Dim teacher3 As String
                    Dim tempResult As String
                    Dim tempArray() As String
                    Dim lastname As String
                    Dim month As String
                    Dim day As String
                    Dim year As String
                    Dim time As String
                    Dim hour As String
                    Dim minutes As String
                    teacherName = teacher
                    ' The teacher value is read as "Lastname First [Second]". "Doe John Paul"
                    ' gives the signature "JP Doe", and "Doe Jean-Luc" gives "J-L Doe". At least
                    ' two words are needed, and words after the third are ignored.
                    tempArray = teacherName.Split(" ")
                    lastname = tempArray(0)
                    lastname = lastname.Trim
                    If tempArray.GetUpperBound(0) > 1 Then
                        teacher2 = tempArray(1)
                        teacher2 = teacher2.Trim
                        teacher2 = teacher2.Chars(0)
                        teacher3 = tempArray(2)
                        teacher3 = teacher3.Chars(0)
                    Else
                        teacher2 = tempArray(1)
                        teacher2 = teacher2.Trim
                        teacher2 = teacher2.Chars(0)
                        If InStr(tempArray(1), "-") > 0 Then
                            tempArray = tempArray(1).Split("-")
                            teacher3 = tempArray(1)
                            teacher3 = teacher3.Chars(0)
                            teacher3 = "-" & teacher3
                        Else
                            teacher3 = Nothing
                        End If
                    End If
                    ' An empty box receives the first sentence of GetText(22) in parentheses, so
                    ' there is always a last line to stamp and colour. For example, "Nothing
                    ' written. More" becomes "(Nothing written.)".
                    If RichTextBox1.Lines.Length = 0 Then
                        tempResult = GetText(22)
                        tempArray = tempResult.Split(".")
                        tempResult = "(" & tempArray(0).Trim & ".)"
                        RichTextBox1.Text = tempResult
                    End If
                    Dim LastLine As Integer
                    LastLine = RichTextBox1.Lines.Length
                    LastLine = LastLine - 1
                    tempResult = RichTextBox1.Lines(LastLine)

                    'Delete teacher's initials (if they are there ) BUT only usind "Select".
                    If InStr(tempResult, teacher2 & teacher3 & " " & lastname) > 0 Then
                        Dim tempVar As Integer
                        Dim tempVar2 As Integer
                        tempVar = RichTextBox1.Text.IndexOf(teacher2 & teacher3 & " " & lastname)
                        RichTextBox1.SelectionStart = tempVar - 2
                        tempVar2 = RichTextBox1.Lines(LastLine).Length + 2
                        RichTextBox1.SelectionLength = tempVar2
                        RichTextBox1.SelectedText = ""
                    End If

                    Dim currentDate As System.DateTime = System.DateTime.Now

                    ' Each part is converted to a string and zero-padded to two digits (7 becomes
                    ' "07"), so the stamp reads day/month/year hour:minutes.
                    day = currentDate.Day
                    If day.Length = 1 Then day = "0" + day
                    month = currentDate.Month
                    If month.Length = 1 Then month = "0" + month
                    year = currentDate.Year
                    hour = currentDate.Hour
                    If hour.Length = 1 Then hour = "0" + hour
                    minutes = currentDate.Minute
                    If minutes.Length = 1 Then minutes = "0" + minutes

                    time = hour + ":" + minutes
                    RichTextBox1.AppendText(Environment.NewLine & "") ' CAUTION Read the comment just below !!!!!!!!!!!!(DO NOT DELETE)
                    ' Appends a blank line and then the signature line; LastLineBlue then colours
                    ' that final line blue.
                    RichTextBox1.AppendText(Environment.NewLine & teacher2 & teacher3 & " " & lastname & " " & day & "/" & month & "/" & year & " " & time)
                    LastLineBlue() ' STRANGE !!!! Do not ask me why but This instruction (or the previous instruction with the UNICODE character UNdeleted!!!!! DO NOT DELETE), generates a new line (increase the NUMBER of LINES)
                    If File.Exists(FileToSave) Then
                        ' Resets the attributes, for example read-only, so SaveFile can overwrite
                        ' the existing file.
                        File.SetAttributes(FileToSave, FileAttributes.Normal)
                    End If
                    ' SaveFile with only a path writes the content in RTF, which keeps the colours
                    ' and fonts.
                    RichTextBox1.SaveFile(FileToSave)
                End If
                ' Cleared so a later close of this same form cannot write to the previous file.
                FileToSave = Nothing
                TextBox_HoldText.Text = Nothing
            End If
        End If
    End Sub
    Private Sub Pad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape closes without confirmation, which takes Pad_FormClosing down its saving
            ' branch, and then resets the image viewer.
            NoConfirmation = True
            Close()
            Images.ResetToStart()
        End If
    End Sub
    Private Sub Pad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Undoes the zero opacity set by Pad_FormClosing on the previous close.
        Opacity = 1
        If Not WebTool.Visible Then
            If Teacher_Console.Visible Then
                If R2L > 0 Then
                    RichTextBox1.RightToLeft = RightToLeft.Yes
                Else
                    RichTextBox1.RightToLeft = RightToLeft.No
                End If
                ' Each host places the pad at a fixed scaled offset from its own top-left corner;
                ' with the web tool, the pad goes near the bottom-right of the primary screen
                ' instead.
                Left = Teacher_Console.Left + ScaleUp(530, False)
                Top = Teacher_Console.Top + ScaleUp(90, True)
            ElseIf Images.Visible Then
                If R2L = 2 Then
                    RichTextBox1.RightToLeft = RightToLeft.Yes
                Else
                    RichTextBox1.RightToLeft = RightToLeft.No
                End If
                Left = Images.Left + ScaleUp(530, False)
                Top = Images.Top + ScaleUp(250, True)
            Else
                If R2L = 2 Then
                    RichTextBox1.RightToLeft = RightToLeft.Yes
                ElseIf R2L = 1 Then
                    If ActionCode = 0 Then
                        RichTextBox1.RightToLeft = RightToLeft.No
                    Else
                        RichTextBox1.RightToLeft = RightToLeft.Yes
                    End If
                Else
                    RichTextBox1.RightToLeft = RightToLeft.No
                End If
                Left = Audio_Video.Left + ScaleUp(530, False)
                Top = Audio_Video.Top + ScaleUp(250, True)
            End If
        Else
            If R2L = 2 Then
                RichTextBox1.RightToLeft = RightToLeft.Yes
            Else
                RichTextBox1.RightToLeft = RightToLeft.No
            End If
            Top = Screen.PrimaryScreen.Bounds.Height - Height - ScaleUp(40, True)
            Left = Screen.PrimaryScreen.Bounds.Width - ScaleUp(493, False)
        End If
        SetButtons()
        If Audio_Video.Visible Then
            MenuStrip1.BackColor = Audio_Video.Button_Base.BackColor
            Button_ClosePad.BackColor = Audio_Video.Button_Base.BackColor
            Police.Enabled = False ' Does NOT work and NOBODY knows why!!!! (Same problem with FontDialog1=New further down). So, NO solution for the moment.
        ElseIf Teacher_Console.Visible Then
            MenuStrip1.BackColor = Color.FromArgb(&HBF, &HBF, &HFF)
            Button_ClosePad.BackColor = Color.FromArgb(&HBF, &HBF, &HFF)
            Police.Enabled = True
        ElseIf Images.Visible Then
            MenuStrip1.BackColor = Color.FromArgb(&HC0, &HDC, &HC0)
            Button_ClosePad.BackColor = Color.FromArgb(&HC0, &HDC, &HC0)
            Police.Enabled = False
        End If
        Button_ClosePad.Text = GetText(58)
        ' Puts the caret at the end of any preloaded text and records it in the shared CharPos.
        RichTextBox1.SelectionStart = RichTextBox1.TextLength
        CharPos = RichTextBox1.SelectionStart
        ' The text becomes display-only whenever the teacher console reports itself unavailable.
        If Teacher_Console.Unavailable Then
            RichTextBox1.ReadOnly = True
        Else
            RichTextBox1.ReadOnly = False
        End If
        RichTextBox1.Focus()
        Text = GetText(30)
    End Sub
#End Region

#Region "Richtextbox Events"
    Private Sub RichTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.GotFocus
        'Prevent the insertion point not to appear when the text in the Pad is display only.
        If RichTextBox1.ReadOnly Then
            ' Moving focus to the close button keeps a caret from showing in display-only text.
            Button_ClosePad.Focus()
        End If
    End Sub
    Private Sub RichTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox1.KeyPress
        ' When "??" appears, the test in being written using a font that is not adequate (too small characters set)
        If e.KeyChar = "¤" Then
            e.Handled = True
            'Disable the keys
            ShowRequest(GetText(32), "&OK")
        End If
    End Sub
    Private Sub RichTextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyUp
        ' Keeps the shared CharPos in step with the caret after every key release and mouse click,
        ' as Pad_Load does on opening.
        CharPos = RichTextBox1.SelectionStart
    End Sub
    Private Sub RichTextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseUp
        CharPos = RichTextBox1.SelectionStart
    End Sub
#End Region

#Region "Keyboard related"
    Private Sub KeyboardE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardE.Click
        ShowKeyboard(Keyboards.Panel_E, "Español")
    End Sub
    Private Sub KeyboardI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardI.Click
        ShowKeyboard(Keyboards.Panel_I, "Italiano")
    End Sub
    Private Sub KeyboardF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardF.Click
        ShowKeyboard(Keyboards.Panel_F, "Français")
    End Sub
    Private Sub KeyboardD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeyboardD.Click
        ShowKeyboard(Keyboards.Panel_D, "Deutsch")
    End Sub
    ''' <summary>
    ''' Shows exactly one language panel on the shared Keyboards form. Its keys take the visible
    ''' host's colour, and the form opens at a scaled offset from this pad. Setting Owner keeps
    ''' Keyboards above the pad, and Pad_FormClosed closes it.
    ''' </summary>
    Private Sub ShowKeyboard(ByVal PanelToShow As Panel, ByVal LanguageToShow As String)
        Dim CurrentColor As Color
        Keyboards.Owner = Me
        Keyboards.Panel_D.Hide()
        Keyboards.Panel_E.Hide()
        Keyboards.Panel_F.Hide()
        Keyboards.Panel_I.Hide()
        If Audio_Video.Visible Then
            CurrentColor = Audio_Video.Label_Wait.BackColor
            For Each ctr As Control In PanelToShow.Controls
                ctr.BackColor = CurrentColor
                ctr.ForeColor = Color.Black
            Next
            PanelToShow.BackColor = CurrentColor
        ElseIf Teacher_Console.Visible Then
            CurrentColor = Teacher_Console.Button_Quit2.BackColor
            For Each ctr As Control In PanelToShow.Controls
                ctr.BackColor = CurrentColor
                ctr.ForeColor = Color.Black
            Next
            PanelToShow.BackColor = CurrentColor
        End If
        Keyboards.Top = Top + ScaleUp(100, True)
        Keyboards.Left = Left + ScaleUp(50, False)
        PanelToShow.Show()
        Keyboards.Text = LanguageToShow
        Keyboards.Show()
    End Sub
#End Region

#Region "TIMER"
    Private Sub Timer_Request_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Request.Tick
        ' Runs only once per showing: Pad_Shown enables the timer, and the first tick disables it
        ' again.
        Timer_Request.Enabled = False
        ColorUsed = False
        ' The snapshot lets Pad_FormClosing tell whether a correction changed the student's text.
        If Correction Then
            TextBox_HoldText.Text = RichTextBox1.Text
        End If
        If TextBox_Request.Text <> Nothing Then
            ' Only the first line of the pending request is shown, and the request is then cleared
            ' so it does not appear again.
            ShowRequest(TextBox_Request.Lines(0), "&OK")
            TextBox_Request.Text = Nothing
        End If
        RichTextBox1.SelectionStart = RichTextBox1.Text.Length
        RichTextBox1.Focus()
    End Sub
    Private Sub Pad_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Timer_Request.Enabled = True
    End Sub
#End Region

#Region "BUTTONS"
    ''' <summary>
    ''' Localizes all menu labels. Help_Click reuses several of these indices to fill its
    ''' placeholders, so the two must stay in step.
    ''' </summary>
    Private Sub SetButtons()
        SpecialCharacters.Text = GetText(320)
        Edition.Text = GetText(321)
        Internet.Text = GetText(328)
        Orientation.Text = GetText(329)
        Help.Text = GetText(10)
        Cutter.Text = GetText(280)
        Copier.Text = GetText(348)
        Paster.Text = GetText(349)
        Deleter.Text = GetText(338)
        SelectAllText.Text = GetText(350)
        Police.Text = GetText(351)
        RedText.Text = GetText(352)
        BlueText.Text = GetText(353)
        BlackText.Text = GetText(354)
        RightLeft.Text = GetText(59)
        LeftRight.Text = GetText(9)
        OpenDefaultPage.Text = GetText(57)
        ChangePage.Text = GetText(199)
        RestorePage.Text = GetText(219)
        CompleteText.Text = GetText(414)
        SelectionOnly.Text = GetText(415)
    End Sub
#End Region

End Class
