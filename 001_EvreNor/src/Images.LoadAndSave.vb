' Loads and saves an image exercise as a text file, and drives the form that edits it. LoadFile
' parses a nine-line header and then one comma-separated row of nine fields per picture into the
' shared Pdetails table and the on-screen groups. SaveFile writes the same layout back, so the two
' must agree on line order and field positions. SaveFile ends by running a follow-up action chosen
' by a code, which is how the Open and Quit buttons save before they act. The other handlers
' resize the current picture, step the counters, delete a picture by moving later rows up, and
' animate a speech bubble.
Imports System.IO
Partial Public Class Images
    Inherits System.Windows.Forms.Form

    Private HoldAuthor As String
    ''' <summary>
    ''' Save-first toggle used by Button_Open_Click.
    ''' </summary>
    Private Saved As Boolean
    ''' <summary>
    ''' Width of LeftDoor, captured when the form loads.
    ''' </summary>
    Private ClosedDoorSize As Integer
    ''' <summary>
    ''' Speech bubble step counter that cycles 1, 2, 3; it is reset to 0 on load so the first bubble
    ''' shown uses step 1.
    ''' </summary>
    Private Acounter As Byte

    Public Sub LoadFile(ByVal ContentsOfFile As String)
        Buttons2.Visible = True
        Dim lines() As String
        Dim pdata As Array
        Dim Cpart As String = Nothing
        Dim X As Integer = -1
        ' Splitting on both CR and LF with empty entries removed gives one entry per non-blank
        ' line, whatever the line ending.
        lines = ContentsOfFile.Split(vbCrLf.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
        NewFileName = Nothing
        ' The first nine lines (indexes 0 to 8) are header and the rest are picture rows, so a
        ' file of 12 lines gives Total 3.
        Total = lines.Length - 1 - 8
        For i = 1 To Total
            Show_Group(i)
        Next
        Position_Tools(Total)
        For N = 0 To Lines.Length - 1
            Cpart = lines(N) ' pdata specific
            pdata = Cpart.Split(",")
            If N = 0 Then
                Dim I As Integer = Cpart.Length - 1
                Dim II As Integer = 0
                ' Scans backwards from the last character to the last space; II counts the
                ' characters passed, so the substring is the final word of the header line.
                Do Until Cpart(I) = " " ' reads last char backwards (file-end)
                    II = II + 1
                    I = I - 1
                Loop
                Dim ActiveLanguage As String = Cpart.Substring(I + 1, II) ' reads right to left to file-end
                ' The saved language is used only when it equals the current language and
                ' LanguageIsOnList accepts it; SaveFile reads this flag to choose the language it
                ' writes.
                If ((ActiveLanguage = language) And (LanguageIsOnList() = True)) Then
                    UseLanguage = True
                Else
                    UseLanguage = False
                End If
            End If
            If N = 3 Then
                ExName = Cpart.TrimStart
                ' FilesHome is the exercise folder under the language and teacher folders;
                ' SaveFile writes there and the Thumbs.db cleanup below uses it.
                FilesHome = saverep & language & "\" & teacher & "\" & ExName & "\"
                Text = "Médiacours - " & ExName
            End If
            If N = 4 Then
                HoldAuthor = Cpart
            End If
            If N = 5 Then
                If pdata.Length = 1 Then
                    Attempts = CByte(Cpart.Trim)
                    R2L = 0
                Else
                    Attempts = CByte(pdata(0).Trim)
                    R2L = CByte(pdata(1).Trim)
                End If
            End If
            If N = 6 Then
                Previews = CByte(Cpart.Trim)
                Dcounter.Text = Previews
                Tcounter.Text = Attempts
            End If
            If N = 7 Then
                Dtype = CByte(Cpart.Trim)
                ' A stored 0 is raised to 1, the same default SaveFile applies.
                If Dtype = 0 Then
                    Dtype = 1
                End If
            End If
            If N > 8 Then
                X = X + 1
                For I = 0 To 8
                    ' And binds tighter than Or, so fields 1, 2, 6, 7 and 8 get their line breaks
                    ' restored, while fields 0, 3, 4 and 5 are stored as read.
                    If I > 0 And I < 3 Or I > 5 Then
                        If Not pdata(I) = Nothing Then
                            Cpart = restoreCRLF(pdata(I))
                        Else
                            Cpart = Nothing
                        End If
                    Else
                        Cpart = pdata(I)
                    End If
                    ' Pdetails keeps the raw value; only the copy shown on screen is converted
                    ' below.
                    Pdetails(X, I) = Cpart
                    If I > 2 And I < 6 Then
                        ' Fields 3 to 5 hold seconds and are shown as minutes and seconds; the
                        ' placeholder xxxx and empty values are shown as they are.
                        If Not Cpart = "xxxx" And Not Cpart = Nothing Then
                            Cpart = SecondsToMinSec(Cpart)
                        End If
                    End If
                    If I = 0 Then
                        Change_Field_Text(X + 1, "nom", Cpart)
                    End If
                    If I = 3 Then
                        Change_Field_Text(X + 1, "obs", Cpart)
                    End If
                    If I = 4 Then
                        Change_Field_Text(X + 1, "rec", Cpart)
                    End If
                    If I = 5 Then
                        Change_Field_Text(X + 1, "wri", Cpart)
                    End If
                Next I
            End If
        Next N
        ' Thumbs.db is made writable before deletion because a read-only file cannot be deleted;
        ' any failure is ignored so loading still completes.
        If File.Exists(FilesHome & "Thumbs.db") Then
            Try
                File.SetAttributes(FilesHome & "Thumbs.db", FileAttributes.Normal)
                File.Delete(FilesHome & "Thumbs.db")
            Catch ex As Exception

            End Try
        End If
        IsImages = True
        SetButtons()
        Text = "Médiacours - " & ExName
        Timer_Animation.Stop()
        Button_Animation.Hide()
        Speech.Hide()
        Timer_HideDoor.Start()
        Me.Cursor = Cursors.Default
        ' When OpenFile2 is the caller, HoldEx is the text just parsed, so it is cleared here.
        HoldEx = Nothing
    End Sub
    ''' <summary>
    ''' Writes the exercise to FilesHome\ExName.jrd in the layout LoadFile reads, then performs
    ''' NextAction: 1 closes the form, 2 clicks Open, 3 clicks New, and 4, 5 and 6 call Transition
    ''' with 2, 3 and 1. Any other value does nothing more.
    ''' </summary>
    Public Sub SaveFile(ByVal NextAction As Byte)
        ' With no exercise there is nothing to write, but the next action still runs.
        If ExName = Nothing Then
            GoTo DoNext
        End If
        MP3ReadOnly(FilesHome)
        Dim Pcode As String = ""
        ' HoldCode pairs an exercise name with its distribution code as name|code; the stored code
        ' is reused only for the same exercise, otherwise a new one is created.
        Dim holdpcode() As String = HoldCode.Split("|")
        If holdpcode(0).Trim = ExName Then
            Pcode = holdpcode(1).Trim
        Else
            Pcode = CreateDistributionCode(ExName, False, Nothing)
        End If
        ' Zero counts are replaced by defaults, 2 previews and 1 attempt, before writing.
        If Previews = 0 Then
            Previews = 2
        End If
        If Attempts = 0 Then
            Attempts = 1
        End If
        Dim words As New System.Text.StringBuilder
        Dim datastring As New System.Text.StringBuilder
        Dim language2 As String
        If UseLanguage = True Then
            language2 = language
        Else
            language2 = DefaultLanguage
        End If
        ' ENGLISH_US is written as ENGLISH in the header.
        If language2 = "ENGLISH_US" Then
            language2 = "ENGLISH"
        End If
        ' Nine header lines in the order LoadFile reads them: language, type, count, name, author,
        ' attempts, previews, Dtype, then the #Pdetails marker with the code.
        words.AppendLine("#File NewProperties " & language2)
        words.AppendLine("images")
        words.AppendLine(Total)
        words.AppendLine(ExName)
        words.AppendLine(HoldAuthor)
        If R2L = 0 Then
            words.AppendLine(Attempts)
        Else
            words.AppendLine(Attempts & "," & R2L)
        End If
        words.AppendLine(Previews)
        If Dtype = 0 Then
            Dtype = 1
        End If
        words.AppendLine(Dtype)
        words.AppendLine("#Pdetails" & "," & Pcode)
        Dim Cpart As String
        For X = 0 To Total - 1
            For I = 0 To 8
                ' Fields 1 and 2 are trimmed and lose their line breaks, fields 3 to 8 lose line
                ' breaks untrimmed, and field 0 is written as is. Removing line breaks keeps each
                ' picture on one line; LoadFile restores them for fields 1, 2, 6, 7 and 8.
                If I > 0 And I < 3 Then
                    If Not Pdetails(X, I) = Nothing Then
                        Cpart = Pdetails(X, I).Trim
                        Cpart = removeCRLF(Cpart)
                    Else
                        Cpart = Nothing
                    End If
                Else
                    Cpart = Pdetails(X, I)
                    If I > 0 Then
                        Cpart = removeCRLF(Cpart)
                    End If
                End If
                ' Commas separate the nine fields, with none after the last, so LoadFile's split
                ' yields indexes 0 to 8.
                If Not I = 8 Then
                    datastring.Append(Cpart & ",")
                Else
                    datastring.Append(Cpart)
                End If
            Next I
            Dim holdstring As String = datastring.ToString
            words.AppendLine(holdstring.Trim)
            ' Emptied so the next row starts from nothing.
            datastring.Length = 0
        Next X
        Dim outstring As String = words.ToString
        ' Trimming drops the trailing line break left by the last AppendLine.
        outstring = outstring.Trim
        ' The file is left read-only after each save, so its attribute is cleared before
        ' overwriting and set again afterwards.
        If File.Exists(filesHome & ExName & ".jrd") Then
            File.SetAttributes(FilesHome & ExName & ".jrd", FileAttributes.Normal)
        End If
        WriteThisFile(FilesHome & ExName & ".jrd", outstring, False)
        File.SetAttributes(FilesHome & ExName & ".jrd", FileAttributes.ReadOnly)
        words.Length = 0
' Reached after saving, or directly when there is no exercise.
DoNext:
        If NextAction = 1 Then
            Me.Close()
        Else
            If NextAction = 2 Then
                ' PerformClick re-enters Button_Open_Click, which now finds Saved True and shows
                ' the exercise list.
                Button_Open.PerformClick()
            Else
                If NextAction = 3 Then
                    Button_New.PerformClick()
                Else
                    If NextAction = 4 Then
                        Transition(2)
                    Else
                        If NextAction = 5 Then
                            Transition(3)
                        Else
                            If NextAction = 6 Then
                                Transition(1)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Public Sub Show_Limits()
        Limits.Visible = True
    End Sub
    Public Sub Hide_Limits()
        Limits.Visible = False
    End Sub
    Private Sub Images_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the language choice so it stays off until LoadFile sets it again.
        UseLanguage = False
    End Sub
    Private Sub Images_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clearing the URLs stops both players; helper windows still open are closed, and Start is
        ' closed too unless the form is closing for a transition.
        SoundPlayer.URL = Nothing
        SoundPlayer2.URL = Nothing
        If LangTool.Visible = True Then
            LangTool.Close()
        End If
        If WebTool.Visible = True Then
            WebTool.Close()
        End If
        If Transitioning = False Then
            Start.Close()
        End If
    End Sub
    Private Sub Images_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call ResetToStart()
        End If
    End Sub
    Private Sub Images_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim thispoint As New Point
        thispoint.X = theleft
        thispoint.Y = thetop
        Me.Location = thispoint
        ' Makes the light images square by setting their width to their height.
        LightOn.Width = LightOn.Height
        LightOff.Width = LightOff.Height
        ' On screens under 770 pixels tall, the form is shortened to 735.
        If Screen.PrimaryScreen.Bounds.Height < 770 Then
            Me.Height = 735
        End If
        ' A queued exercise shows the front door and starts Timer_LoadExercise; the flag is reset
        ' so this happens once.
        If LoadExercise = True Then
            Call ShowFrontDoor()
            LoadExercise = False
            Timer_LoadExercise.Start()
        End If
        If NewExercise = True Then
            Timer_LoadExercise.Start()
        End If
        Panel_Backdrop.Top = ScaleUp(12, True)
        TheWidth = Width
        ClosedDoorSize = LeftDoor.Width
        SoundPlayer.Left = ScaleUp(31, False)
        SoundPlayer.Top = ScaleUp(116, True)
        SoundPlayer.Width = ScaleUp(229, False)
        SoundPlayer.Height = ScaleUp(45, True)
        ' LastWindowState 1 restores a maximised window; any other value opens it normal.
        If LastWindowState = 1 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        ' LoadFile sets IsImages after calling SetButtons itself, so here the call is skipped once
        ' and the flag is cleared.
        If Not IsImages Then
            SetButtons()
        Else
            IsImages = False
        End If
        Acounter = 0
        ' The rounded panel copies the size and position of the one on Start.
        Panel_RoundShape.Width = Start.Panel_RoundShape.Width
        Panel_RoundShape.Height = Start.Panel_RoundShape.Height
        Panel_RoundShape.Left = Start.Panel_RoundShape.Left
        Panel_RoundShape.Top = Start.Panel_RoundShape.Top
        WebTool.WebBrowser1.Stop()
        WebTool.Close()
    End Sub
    Private Sub ChangeCounter()
        ' Val gives 0 for non-numeric text. Only results from 1 to 10 are kept: at 10, an
        ' increment to 11 is dropped and the box stays at 10.
        Dim itemnumber As Integer = Val(ThisTextBox.Text)
        If Increment = True Then
            itemnumber = itemnumber + 1
        Else
            itemnumber = itemnumber - 1
        End If
        If itemnumber > 0 And itemnumber < 11 Then
            ThisTextBox.Text = itemnumber.ToString
            ' Dcounter sets Previews; any other box sets Attempts.
            If ThisTextBox.Name = "Dcounter" Then
                Previews = CByte(itemnumber)
            Else
                Attempts = CByte(itemnumber)
            End If
        End If
    End Sub
    Private Sub EndChangeCounter()
        Timer_Counters.Enabled = False
        ' If the text still equals CounterValue, no timer tick changed it, so one step is applied
        ' for a short press.
        If CounterValue = ThisTextBox.Text Then
            Call ChangeCounter()
        End If
    End Sub
    Private Sub Timer_Counters_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Counters.Tick
        Call ChangeCounter()
    End Sub
    ''' <summary>
    ''' Shows phase text 1, 2 or 3 of the current picture, taken from fields 6, 7 and 8 of row
    ''' Nombre - 1; nothing is shown when that row has no name in field 0.
    ''' </summary>
    Public Sub DisplayText(ByVal TextNumber As Integer)
        If TextNumber = 1 Then
            Exploitation.CurrentPhase.Text = GetText(188, 0, False)
        End If
        If Not Pdetails(Nombre - 1, 0) = Nothing Then
            If TextNumber = 1 Then
                Exploitation.RichTextBox1.Text = restoreCRLF(Pdetails(Nombre - 1, 6))
            Else
                If TextNumber = 2 Then
                    Exploitation.RichTextBox1.Text = restoreCRLF(Pdetails(Nombre - 1, 7))
                Else
                    If TextNumber = 3 Then
                        Exploitation.RichTextBox1.Text = restoreCRLF(Pdetails(Nombre - 1, 8))
                    End If
                End If
            End If
            ' Puts the caret after the last character.
            Exploitation.RichTextBox1.SelectionStart = Exploitation.RichTextBox1.Text.Length
        End If
    End Sub
    Public Sub ReSetExploitation()
        Call DisplayText(1)
        ' InStr returns 0 when field 2 holds no 1, which unchecks recording and disables playback.
        If InStr(Pdetails(Nombre - 1, 2), "1") = 0 Then
            Exploitation.CheckBox_Recording.Checked = False
            Exploitation.Button_PlayRecording.Enabled = False
        Else
            Exploitation.CheckBox_Recording.Checked = True
            Exploitation.Button_PlayRecording.Enabled = True
        End If
        ' Display is back at phase 1, so only the up button can be used.
        Exploitation.PhaseDown.Enabled = False
        Exploitation.PhaseDown.BackgroundImage = My.Resources.PictureDown2
        Exploitation.PhaseUp.Enabled = True
        Exploitation.PhaseUp.BackgroundImage = My.Resources.PictureUp1
    End Sub
    Private Sub Bigger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Bigger.Click
        Dim picWidth As Integer = PictureBox1.Width
        Dim picheight As Integer = PictureBox1.Height
        ' Grows the width by a scaled 10 and the height by the same ratio to keep the shape: 200
        ' by 300 at scale 1 becomes 210 by 315 (ratio 1.05). Growth stops past a width of 455 or a
        ' height of 600, both scaled.
        Dim newWidth As Integer = picWidth + ScaleUp(10, False)
        Dim newheight As Integer
        If newWidth > ScaleUp(455, False) Then
            Exit Sub
        End If
        Dim percentincrease As Decimal = newWidth / picWidth
        newheight = (picheight * percentincrease)
        If newheight > ScaleUp(600, True) Then
            Exit Sub
        End If
        PictureBox1.Width = newWidth
        PictureBox1.Height = newheight
        Shadow.Width = newWidth
        Shadow.Height = newheight
        Me.Update()
        ' The size is divided by ScaleW and ScaleH and stored in field 1 as width,height so it
        ' does not depend on screen scale; assigning to Integer rounds the quotient.
        newWidth = newWidth / ScaleW
        newheight = newheight / ScaleH
        Pdetails(Nombre - 1, 1) = newWidth & "," & newheight
    End Sub
    Private Sub Smaller_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Smaller.Click
        Dim picWidth As Integer = PictureBox1.Width
        Dim picheight As Integer = PictureBox1.Height
        ' Shrinks by a scaled 10 with the same ratio, so 200 by 300 becomes 190 by 285. It stops
        ' below a width of 45 or a height of 65, both scaled.
        Dim newWidth As Integer = picWidth - ScaleUp(10, False)
        Dim newheight As Integer
        If newWidth < ScaleUp(45, False) Then
            Exit Sub
        End If
        Dim percentdecrease As Decimal = picWidth / newWidth
        newheight = (picheight / percentdecrease)
        If newheight < ScaleUp(65, True) Then
            Exit Sub
        End If
        PictureBox1.Width = newWidth
        PictureBox1.Height = newheight
        Shadow.Width = newWidth
        Shadow.Height = newheight
        newWidth = newWidth / ScaleW
        newheight = newheight / ScaleH
        Me.Update()
        Pdetails(Nombre - 1, 1) = newWidth & "," & newheight
    End Sub
    Private Sub Save_Size_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SaveSize.Click
        ' The size is already stored on every Bigger or Smaller click, so saving only hides the
        ' resize controls.
        Call Close_Resize()
    End Sub
    Public Sub Close_Resize()
        Limits.Visible = False
        Limits_Caption.Visible = False
        Button_Bigger.Visible = False
        Button_Smaller.Visible = False
        Button_SaveSize.Visible = False
    End Sub
    ''' <summary>
    ''' Deletes the current picture (row Nombre - 1) by moving every later row up one place, first
    ''' on screen and then in Pdetails, then hides the last group.
    ''' </summary>
    Public Sub RemovePicture()
        Dim I, T As Integer
        Dim Y As String
        T = Total
        I = Total - 1
        Y = Pdetails(Nombre - 1, 0)
        ' Walks T from Total down to Nombre + 1 and shows row T - 1 in group T - 1, one group
        ' above its own; numeric times appear as minutes and seconds, other values as stored. With
        ' Total 4 and Nombre 2, group 3 gets row 3, then group 2 gets row 2. When the last picture
        ' is removed, the loop does not run.
        Do Until T = Nombre
            For K As Integer = 0 To 8
                If K = 0 Then
                    Change_Field_Text(T - 1, "nom", Pdetails(I, K))
                End If
                If K = 3 Then
                    If IsNumeric(Pdetails(I, K)) Then
                        Change_Field_Text(T - 1, "obs", SecondsToMinSec(Pdetails(I, K)))
                    Else
                        Change_Field_Text(T - 1, "obs", Pdetails(I, K))
                    End If
                End If
                If K = 4 Then
                    If IsNumeric(Pdetails(I, K)) Then
                        Change_Field_Text(T - 1, "rec", SecondsToMinSec(Pdetails(I, K)))
                    Else
                        Change_Field_Text(T - 1, "rec", Pdetails(I, K))
                    End If
                End If
                If K = 5 Then
                    If IsNumeric(Pdetails(I, K)) Then
                        Change_Field_Text(T - 1, "wri", SecondsToMinSec(Pdetails(I, K)))
                    Else
                        Change_Field_Text(T - 1, "wri", Pdetails(I, K))
                    End If
                End If
            Next
            T = T - 1
            I = I - 1
        Loop
        Dim H As Integer = Total - 1
        ' Rows Nombre - 1 to Total - 2 take the next row's values and the final row is emptied;
        ' the screen shift above reads Pdetails, so it must run before this.
        For I = (Nombre - 1) To H
            If I = H Then ' Update the last row
                For K As Integer = 0 To 8
                    Pdetails(I, K) = Nothing
                Next
            Else
                For K As Integer = 0 To 8 ' Update all the rows up to the next to last row
                    Pdetails(I, K) = Pdetails(I + 1, K)
                Next
            End If
        Next
        ' The last group now duplicates the one above it, so it is emptied and hidden before Total
        ' shrinks.
        Change_Field_Text(Total, "nom", Nothing)
        Change_Field_Text(Total, "obs", Nothing)
        Change_Field_Text(Total, "rec", Nothing)
        Change_Field_Text(Total, "wri", Nothing)
        Hide_Group(Total)
        Total = Total - 1
        Position_Tools(Total)
        ' Selection moves to the previous picture, or stays on the first.
        If Not Nombre = 1 Then
            Nombre = Nombre - 1
        End If
        ' Disables moving past either end; with one picture left, deletion is disabled too.
        If Nombre = Total Then
            Exploitation.PictureUp.Enabled = False
        End If
        If Nombre = 1 Then
            Exploitation.PictureDown.Enabled = False
        End If
        If Total = 1 Then
            Exploitation.PictureUp.Enabled = False
            Exploitation.Button_Delete.Enabled = False
        End If
        ' DisplayPicture shows a picture or a web page ("web" in field 1) with its details.
        DisplayPicture()
    End Sub
    ''' <summary>
    ''' Each tick either hides a shown bubble or shows a new one, so the bubble appears on alternate
    ''' ticks.
    ''' </summary>
    Private Sub Timer_Animation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Animation.Tick
        Dim Index1 As Integer = RandomNumber(2, 0)
        Dim Index2 As Integer
        If WinVerNo = 5 Then
            Index2 = RandomNumber(5, 0)
        Else
            Index2 = RandomNumber(6, 0)
        End If
        If Speech.Visible = True Then
            Speech.Hide()
        Else
            Speech.Hide()
            ' Index1 picks one of two columns; Index2 picks which Start.SpeechLines item to use,
            ' from a range that depends on WinVerNo.
            If Index1 = 1 Then
                Speech.Left = ScaleUp(645, False)
            Else
                Speech.Left = ScaleUp(777, False)
            End If
            ' Acounter steps 1, 2, 3 and then wraps to 1. It chooses both the height and which
            ' semicolon-separated part of the item is shown, so step 2 shows the item's second
            ' part at the middle height.
            Acounter = Acounter + 1
            If Acounter = 4 Then
                Acounter = 1
            End If
            If Acounter = 1 Then
                Speech.Top = ScaleUp(345, True)
            Else
                If Acounter = 2 Then
                    Speech.Top = ScaleUp(434, True)
                Else
                    If Acounter = 3 Then
                        Speech.Top = ScaleUp(530, True)
                    End If
                End If
            End If
            Dim lines As String = Start.SpeechLines.Items(Index2)
            Dim lines2() As String = lines.Split(";")
            Dim outcome As String = lines2(Acounter - 1)
            Speech.Text = outcome
            Speech.Show()
        End If
    End Sub
    Private Sub OpenFile()
        ' Each subfolder of the teacher folder is one exercise, and only its name is listed for
        ' single selection.
        Dim folders() As String = Directory.GetDirectories(saverep & language & "\" & teacher)
        UserSelectList.ListBox_UserSelect.Items.Clear()
        UserSelectList.ListBox_UserSelect.SelectionMode = SelectionMode.One
        For X = 0 To folders.Length - 1
            Dim targetfolder As String = Path.GetFileName(folders(X))
            UserSelectList.ListBox_UserSelect.Items.Add(targetfolder)
        Next
        UserSelectList.Text = GetText(84, 1, False)
        UserSelectList.ListType = 3
        UserSelectList.ShowDialog()
    End Sub
    Public Sub OpenFile2(ByVal ExName As String)
        Call ShowFrontDoor()
        Dim targetfolder As String = FileInDirectory(saverep & language & "\" & teacher & "\" & ExName)
        ' OpenExercise returns type,count. A count of 0, or above 1, shows a message and hides the
        ' front door. With exactly one, type 1 is parsed here from HoldEx, type 2 calls
        ' Transition(1) with IsVideo False, and any other type with IsVideo True.
        Dim maybefile As String = OpenExercise(targetfolder)
        Dim Targets() As String = maybefile.Split(",")
        If Targets(1) = 0 Then
            ShowRequest(GetText(535, 0, False), "&OK", "", "", False, 0)
            FrontDoor.Hide()
            Exit Sub
        Else
            If Targets(1) > 1 Then
                ShowRequest(GetText(236, 1, False), "&OK", "", "", False, 0)
                FrontDoor.Hide()
            Else
                If Targets(0) = 1 Then
                    Call ClearAll()
                    Call LoadFile(HoldEx)
                Else
                    If Targets(0) = 2 Then
                        IsVideo = False
                        Transition(1)
                    Else
                        IsVideo = True
                        Transition(1)
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub Button_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open.Click
        ' The first click saves with action 2; SaveFile then clicks Open again, and that second
        ' pass resets Saved and opens the list.
        If Not Saved Then
            Saved = True
            Call SaveFile(2)
            Exit Sub
        End If
        Saved = False
        Call OpenFile()
    End Sub
    Private Sub Button_Documents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Documents.Click
        Call ShowRequest(GetText(282, 1, False), "OK", "", "", False, 0)
        OpenFileDialog1.Filter = GetText(283, 1, False) & " (*.*)|*.*"
        OpenFileDialog1.InitialDirectory = OpenPersoFolder
        ' The chosen file goes to AddDoc only when the dialog returns OK.
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            AddDoc(OpenFileDialog1.FileName)
        End If
    End Sub
    Private Sub Button_Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Quit.Click
        ' Saves first; action 1 then closes the form.
        Call SaveFile(1)
    End Sub
End Class
