' Writes the current exercise to a read-only ".jrd" text file, then hands control to whatever step
' the caller asked for. SaveFile builds one string array in section order (properties, field
' properties, system variables, triggers, objects). It reads form fields, the Triggers table, and
' the controls named in ObjectList, then joins the array into lines and writes it.
' DeleteLastAction and ExplainAndRestart both finish by calling SaveFile, and ExplainAndRestart
' passes 6 so the player starts again. The other members drive the action-choice dialog, a
' one-shot timer that dispatches on ActionCode, and a hit test to the left of the marker.
Imports System.IO
Imports System.Text
Imports System.Web.HttpUtility
Imports System.Web.Security.AntiXSS
Imports System.Media
Imports System.Windows.Forms

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    Dim HoldAuthor As String
    Dim TotalLength As Long
    ''' <summary>
    ''' Read by SaveFile as rows 0 to TriggerTotal-1 and columns 0 to 4, one row per line of the
    ''' #Triggers section.
    ''' </summary>
    Public Triggers(,) As String

    ''' <summary>
    ''' Left limit for CheckForObjectLeftOfMarker: a probe point left of it counts as an object
    ''' found.
    ''' </summary>
    Dim ScaleStart As Integer

    ''' <summary>
    ''' NextAction picks the step after writing: 1 closes the form, 2 clicks Open, 3 clicks New, 4
    ''' and 5 call Transition(3) and Transition(4), and 6 starts the player. Any other value, such
    ''' as the 0 that DeleteLastAction passes, only saves.
    ''' </summary>
    Sub SaveFile(ByVal NextAction As Byte)
        Dim i, j As Integer
        Dim ObjectCount As Integer
        Dim TrimsOnly() As String
        Dim Code As String
        Dim Control As Integer
        Dim ObjString, SaveText, TrimsLine, Stretch As String
        Dim TextLine() As String
        Dim CharsPerSec As Single
        Dim ForFile() As String
        Dim n As Integer
        Dim Obj() As Object
        Dim Left As Integer
        Dim ObjectWidth As Integer
        Dim Forecolour As String
        Dim StartObject As Integer

        ' The exercise name becomes the file name, so without it there is nothing to save; saving
        ' is also skipped while the help button is shown.
        If ExName = vbNullString Then Exit Sub
        If Button_Help.Visible Then Exit Sub

        If InStr(MediaHome, "//", CompareMethod.Binary) = 0 Then
            File.SetAttributes(MediaHome, FileAttributes.ReadOnly)
        End If
        MP3ReadOnly(FilesHome)

        Dim Length As Integer
        Dim Prev As Integer
        ' Renumbers triggers on each save, with counters starting at 0. Type-4 triggers get 1, 2,
        ' 3… in column 4 and type-5 triggers get their own sequence in column 3. Example: types 4,
        ' 5, 4 give the first and third triggers 1 and 2 in column 4, and the second trigger 1 in
        ' column 3.
        For j = 1 To TriggerTotal
            If GetTrigger(j, 2) = 4 Then
                Length += 1
                SetTrigger(j, 4, Length)
            End If
            If GetTrigger(j, 2) = 5 Then
                Prev += 1
                SetTrigger(j, 3, Prev)
            End If
        Next

        ' These defaults are stored back into the shared fields, not only into the file.
        If Previews = 0 Then Previews = 2
        If Attempts = 0 Then Attempts = 1

        ' Last index of the file array: 24 fixed lines (0–23), one line per trigger, the
        ' "#Objects" line, then one line per ObjectList item. Example: 3 triggers and 2 objects
        ' give 29, with triggers at 24–26, "#Objects" at 27 and objects at 28–29.
        StartObject = 26 + (TriggerTotal - 1) + (ObjectList.Items.Count - 1)
        ReDim ForFile(StartObject)
        Dim VisualText As String = ""
        ' When IsYT is set, the stretch flag is written as 0 whatever the player setting is.
        If IsYT = False Then
            If MyPlayer.stretchToFit = False Then
                Stretch = "Stretch=0"
            Else
                Stretch = "Stretch=1"
            End If
        Else
            Stretch = "Stretch=0"
        End If
        If UseLanguage Then
            ForFile(0) = "#NewFile" & " " & "Properties" & " " & language & "_" & Stretch
        Else
            ForFile(0) = "#NewFile" & " " & "Properties" & " " & DefaultLanguage & "_" & Stretch
        End If

        If IsVideo Then
            ForFile(1) = "video"
        Else
            ForFile(1) = "audio"
        End If
        ForFile(2) = ExName
        ForFile(3) = TotalLength
        If R2L = 0 Then
            ForFile(4) = Attempts
        Else
            ForFile(4) = Attempts & "," & R2L
        End If
        ForFile(5) = Previews
        ForFile(6) = Dtype
        ' The "//" form is stored unchanged; a local path is stored relative as
        ' author\exercise\file name.
        If InStr(MediaHome, "//", CompareMethod.Binary) > 0 Then
            ForFile(7) = MediaHome
        Else
            ForFile(7) = HoldAuthor & "\" & ExName & "\" & Path.GetFileName(MediaHome)
        End If

        ForFile(8) = HoldAuthor & "\" & ExName & "\"
        ForFile(9) = "#Field Properties"
        CharsPerSec = MediaLength * 0.25 / 1000
        Dim TextTime As String = CharsPerSec.ToString("N1")
        TextTime = SecondsToMinSec(Fix(TextTime))
        ForFile(10) = TextTime
        CharsPerSec = MediaLength * 0.5 / 1000
        TextTime = CharsPerSec.ToString("N1")
        TextTime = SecondsToMinSec(Fix(TextTime))
        ForFile(11) = TextTime
        CharsPerSec = MediaLength * 0.75 / 1000
        TextTime = CharsPerSec.ToString("N1")
        TextTime = SecondsToMinSec(Fix(TextTime))
        ForFile(12) = TextTime
        CharsPerSec = MediaLength / 1000
        TextTime = CharsPerSec.ToString("N1")
        TextTime = SecondsToMinSec(Fix(TextTime))
        ForFile(13) = TextTime

        ForFile(14) = MediaLength
        ForFile(15) = "#System Variables"
        ' HoldCode holds "name|code". The stored code is reused only when its name matches ExName;
        ' otherwise CreateDistributionCode makes a new one.
        TextLine = HoldCode.Split("|")
        If TextLine(0).Trim = ExName Then
            VisualText = TextLine(1).Trim
        Else
            VisualText = CreateDistributionCode(ExName, False, Nothing)
        End If
        ForFile(16) = VisualText
        ForFile(17) = TriggerTotal
        If IsVideo = False Then
            ForFile(18) = "AUDIO"
            ForFile(19) = " -"
            ForFile(20) = " -"
        Else
            If IsYT = False Then
                ' Pixel sizes are multiplied by 15, and the video base gets 5 extra per side.
                ' Example: a 640-wide base is written as 9605, and a 640-wide player as 9600.
                ForFile(18) = VideoBase.Width * 15 + 5 & "," & VideoBase.Height * 15 + 5
                ForFile(19) = MyPlayer.Width * 15 & "," & MyPlayer.Height * 15
            Else
                ForFile(18) = "code"
                ForFile(19) = "code"
            End If
            ForFile(20) = "2022"
        End If
        ForFile(21) = StartPos
        ForFile(22) = EndPos
        ForFile(23) = "#Triggers"
        ObjectCount = -1
        Dim Holds As New StringBuilder
        ' Each trigger row becomes one comma-joined line of five values. Non-numeric values are
        ' trimmed and have line breaks removed, so a value cannot split the row across file lines.
        ' Numeric values and empty values are written as they are.
        For i = 24 To 24 + (TriggerTotal - 1)
            ObjectCount += 1
            For j = 0 To 4
                ObjString = Triggers(ObjectCount, j)
                If ObjString <> vbNullString Then
                    If Not IsNumeric(ObjString) Then ObjString = removeCRLF(ObjString.Trim)
                End If
                If j = 4 Then
                    Holds.Append(ObjString)
                Else
                    Holds.Append(ObjString & ",")
                End If
            Next
            ForFile(i) = Holds.ToString
            ' The builder is reused for the next row, so it must be emptied here or rows would
            ' accumulate.
            Holds.Length = 0
        Next
        Holds.Length = 0
        'Now add objects

        Control = 24 + TriggerTotal
        ForFile(Control) = "#Objects"
        ObjectCount = -1
        ReDim TrimsOnly(4)

        ' Each ObjectList item is semicolon-separated: control name, two references, then a fourth
        ' value. The control is looked up by name among the form's direct controls only. A name
        ' starting with "R" takes the rectangle branch; any other name takes the field branch.
        For j = Control + 1 To StartObject
            ObjectCount += 1
            Code = ObjectList.Items.Item(ObjectCount).ToString

            TrimsOnly = Code.Split(";")
            Obj = Me.Controls.Find(TrimsOnly(0).Trim, False)
            ' Rectangle line: "R", the name without its first character, left and width divided by
            ' ScaleW, plus the fixed 8805 and 755. Assigning the quotient to an Integer rounds it.
            ' Example: left 300 with ScaleW 1.5 gives 200.
            If TrimsOnly(0).Trim.Chars(0) = "R" Then
                For n = 0 To 3
                    ObjString = TrimsOnly(n)
                    If n = 0 Then
                        Left = Obj(0).Left
                        Left = Left / ScaleW
                        ObjectWidth = CInt(Obj(0).Width)
                        ObjectWidth = ObjectWidth / ScaleW
                        Holds.Append("R," & ObjString.Substring(1, ObjString.Length - 1) & "," & Left & "," & "8805" & "," & ObjectWidth & "," & "755" & ",")
                    ElseIf n = 1 Then
                        ' A reference starting with "R" is written as "rectangle " plus the rest
                        ' of the text, any other reference as "field " plus the rest. An empty
                        ' reference writes only the separator.
                        If ObjString <> vbNullString Then
                            ObjString = ObjString.Trim()
                            If ObjString.Chars(0) = "R" Then
                                Holds.Append("rectangle " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            Else
                                Holds.Append("field " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            End If
                        Else
                            Holds.Append(",")
                        End If
                    ElseIf n = 2 Then
                        If ObjString <> vbNullString Then
                            ObjString = ObjString.Trim()
                            If ObjString.Chars(0) = "R" Then
                                Holds.Append("rectangle " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            Else
                                Holds.Append("field " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            End If
                        Else
                            Holds.Append(",")
                        End If
                    ElseIf n = 3 Then
                        ' Unlike the field branch, this branch removes the comma left after the
                        ' second reference before appending the fourth value and the colour. The
                        ' rectangle line therefore has one separator fewer at this point.
                        Holds.Length -= 1
                        ' The control's BackColor is turned into an HTML colour string and mapped
                        ' to a ColorBox2 entry name. With no match, the colour slot is empty.
                        Forecolour = ColorTranslator.ToHtml(Obj(0).Backcolor)
                        If ObjString <> vbNullString Then
                            ObjString = ObjString.Trim()
                            Holds.Append(ObjString & "," & HEXToHLS(Forecolour))
                        Else
                            Holds.Append("," & HEXToHLS(Forecolour))
                        End If
                    End If
                Next
            Else
                For n = 0 To 3
                    ObjString = TrimsOnly(n)
                    If n = 0 Then
                        Left = Obj(0).Left
                        Left = Left / ScaleW
                        ' Field line: "F", the name without its first character, scaled left, the
                        ' fixed 8790, the control's Text, then two empty slots.
                        Holds.Append("F," & ObjString.Substring(1, ObjString.Length - 1) & "," & Left & "," & "8790" & "," & Obj(0).Text & ",,")
                    ElseIf n = 1 Then
                        If ObjString <> vbNullString Then
                            ObjString = ObjString.Trim()
                            If ObjString.Chars(0) = "R" Then
                                Holds.Append("rectangle " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            Else
                                Holds.Append("field " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            End If
                        Else
                            Holds.Append(",")
                        End If
                    ElseIf n = 2 Then
                        If ObjString <> vbNullString Then
                            ObjString = ObjString.Trim()
                            If ObjString.Chars(0) = "R" Then
                                Holds.Append("rectangle " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            Else
                                Holds.Append("field " & ObjString.Substring(1, ObjString.Length - 1) & ",")
                            End If
                        Else
                            Holds.Append(",")
                        End If
                    ElseIf n = 3 Then
                        Forecolour = ColorTranslator.ToHtml(Obj(0).Backcolor)
                        If ObjString <> vbNullString Then
                            ObjString = ObjString.Trim()
                            Holds.Append(ObjString & "," & HEXToHLS(Forecolour))
                        Else
                            Holds.Append("," & HEXToHLS(Forecolour))
                        End If
                    End If
                Next
            End If
            ForFile(j) = Holds.ToString
            Holds.Length = 0
        Next
        Holds.Length = 0
        ' Entries that were never filled become blank lines. Only the leading and trailing
        ' whitespace of the whole text is trimmed afterwards.
        For i = 0 To StartObject
            If ForFile(i) <> vbNullString Then
                SaveText = ForFile(i).Trim
            Else
                SaveText = Nothing
            End If
            Holds.AppendLine(SaveText)
        Next
        TrimsLine = Holds.ToString
        TrimsLine = TrimsLine.Trim
        Holds.Length = 0

        ' The previous save left the file read-only, so the attribute is cleared before
        ' overwriting and set again afterwards.
        If File.Exists(FilesHome & ExName & ".jrd") Then File.SetAttributes(FilesHome & ExName & ".jrd", FileAttributes.Normal)
        WriteThisFile(FilesHome & ExName & ".jrd", TrimsLine, False)
        File.SetAttributes(FilesHome & ExName & ".jrd", FileAttributes.ReadOnly)
        If NextAction = 1 Then
            Me.Close()
        ElseIf NextAction = 2 Then
            Button_Open2.PerformClick()
        ElseIf NextAction = 3 Then
            Button_New2.PerformClick()
        ElseIf NextAction = 4 Then
            Transition(3)
        ElseIf NextAction = 5 Then
            Transition(4)
        ElseIf NextAction = 6 Then
            StartPlayer()
        End If
    End Sub


    ''' <summary>
    ''' Returns the text before the first ";" of the first ColorBox2 item that contains TheColor,
    ''' using a case-sensitive match, or "" when no item matches. Example: an item "Red;#FF0000"
    ''' searched with "#FF0000" returns "Red".
    ''' </summary>
    Private Function HEXToHLS(ByVal TheColor As String)
        Dim WordColour As Integer
        Dim ReturnColor As String
        Dim WordSearch() As String

        ReturnColor = ""
        For WordColour = 0 To ColorBox2.Items.Count - 1
            If InStr(ColorBox2.Items.Item(WordColour), TheColor, CompareMethod.Binary) > 0 Then
                WordSearch = ColorBox2.Items.Item(WordColour).ToString.Split(";")
                ReturnColor = WordSearch(0)
                Exit For
            End If
        Next
        Return ReturnColor
    End Function

    ''' <summary>
    ''' Returns the text after the last backslash of MediaHome, so MediaHome must contain a
    ''' backslash. Example: for "C:\a\film.mp4" the loop counts 8 characters, Counter becomes 7, and
    ''' Substring(5, 8) returns "film.mp4".
    ''' </summary>
    Private Function MediaFileFromMediaHome()
        Dim Counter As Byte
        Dim MovieFile As String
        Dim i As Integer = MediaHome.Length - 1
        Do While MediaHome.Chars(i) <> "\"
            Counter += 1
            i -= 1
        Loop
        Counter -= 1
        MovieFile = MediaHome.Substring(MediaHome.Length - 1 - Counter, Counter + 1)
        Return MovieFile
    End Function

    ''' <summary>
    ''' Update repaints the form so the hidden labels are gone before the modal dialog blocks
    ''' painting.
    ''' </summary>
    Private Sub ChooseAction()
        Label_ActionsShadow.Hide()
        Label_Actions.Hide()
        Me.Update()
        ShowActions.PrepareText()
        ShowActions.ShowDialog()
    End Sub

    ''' <summary>
    ''' ShowDialog fails on a form that is already visible, so the dialog is hidden first. The
    ''' height is shrunk because two buttons and a label are hidden.
    ''' </summary>
    Private Sub ChooseNextAction1()
        ShowActions.Label2.Text = GetText(397, 0, False)
        ShowActions.Label3.Text = GetText(398, 0, False)
        ShowActions.Label4.Text = GetText(399, 0, False)
        ShowActions.Label5.Text = GetText(400, 0, False)
        ShowActions.Label6.Text = GetText(401, 0, False) & " " & GetText(411, 0, False)
        ShowActions.Button5.Hide()
        ShowActions.Button6.Hide()
        ShowActions.Label7.Hide()
        ShowActions.Height = ScaleUp(264, True)
        ShowActions.Visible = False
        ShowActions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reuses the texts of the longer menu and renumbers the digits inside them (6→1, 3→2, 4→3),
    ''' because fewer choices are shown. Replace changes every occurrence of the digit in the text.
    ''' </summary>
    Private Sub ChooseNextAction2()
        Dim tip As String

        tip = GetText(408, 0, False)
        tip = tip.Replace("6", "1")
        ShowActions.Label2.Text = tip

        tip = GetText(399, 0, False)
        tip = tip.Replace("3", "2")
        ShowActions.Label3.Text = tip

        tip = GetText(400, 0, False)
        tip = tip.Replace("4", "3")
        ShowActions.Label4.Text = tip

        ShowActions.Label5.Text = GetText(401, 0, False) & " " & GetText(411, 0, False)

        ShowActions.Button4.Hide()
        ShowActions.Button5.Hide()
        ShowActions.Button6.Hide()
        ShowActions.Label6.Hide()
        ShowActions.Label7.Hide()
        ShowActions.Height = ScaleUp(235, True)
        ShowActions.Visible = False
        ShowActions.ShowDialog()
    End Sub

    ''' <summary>
    ''' The button is shown only for video while GetMediaLength is False; otherwise this does
    ''' nothing.
    ''' </summary>
    Private Sub ShowButtonHide(ByVal ShowText As Boolean)
        If IsVideo = True And GetMediaLength = False Then
            If ShowText Then
                Button_Hide.Text = GetText(121, 1, False)
            Else
                Button_Hide.Text = ""
            End If
            Button_Hide.Show()
        End If
    End Sub

    ''' <summary>
    ''' Acts as a one-shot delay, since it disables itself on the first tick. It moves the marker to
    ''' ObjectLeft and places the position button 30 scaled pixels to its left, then dispatches on
    ''' ActionCode. Codes without a branch only move the marker.
    ''' </summary>
    Private Sub Timer_Action_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Action.Tick
        Timer_Action.Enabled = False
        Marker.Left = ObjectLeft
        Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
        If ActionCode = 1 Then
            Action1B()
        ElseIf ActionCode = 2 Then
            Action2B()
        ElseIf ActionCode = 3 Or ActionCode = 6 Then
            TimesAllowed = -1
            StartUnlimitedRecord()
        ElseIf ActionCode = 7 Then
            Action7B()
        End If
    End Sub

    ''' <summary>
    ''' Cuts the trigger count back to Counter and seeks to that trigger's time in column 1. That
    ''' value is divided by 1000 for MyPlayer but passed raw to the browser script. Action 3 is not
    ''' rewound; it is reset to 0 instead.
    ''' </summary>
    Private Sub ExplainAndRestart(Optional ByVal txt As String = Nothing)
        ReplyNo = 0
        TriggerTotal = Counter
        If ActionCode <> 3 Then
            If IsYT = False Then
                MyPlayer.Ctlcontrols.currentPosition = GetTrigger(Counter, 1) / 1000
            Else
                BrowserExecute("tbfunction_htmlVideoControl('screen', 'currentTime', " & GetTrigger(Counter, 1) & ");")
            End If
        Else
            ActionCode = 0
        End If
        ' In VB, an empty string also equals Nothing here, so an empty txt gets the default
        ' message too.
        If txt = Nothing Then
            ShowRequest(GetText(410, 0, False) & " " & GetText(411, 0, False) & " " & GetText(412, 0, False), "&OK", "", "", False, 0)
        Else
            ShowRequest(GetText(410, 0, False) & " " & txt, "&OK", "", "", False, 0)
        End If
        ' Action 3 was already reset above, so it also reaches EnableMediaButtons below.
        If ActionCode = 2 Or ActionCode = 6 Or ActionCode = 4 Then
            ActionCode = 0
            ObjectLeft = 0
            Panel_TextDisplay.Hide()
        End If
        If ActionCode = 0 Then
            EnableMediaButtons()
        End If
        FromStart = False
        SaveFile(6)
    End Sub

    ''' <summary>
    ''' Probes one scaled pixel left of the marker and five below its top. It returns True if the
    ''' point is left of ScaleStart. Otherwise it returns True when the child control at that point
    ''' is not Object_Base and its name contains neither "ShowTask" nor "FrontDoor".
    ''' </summary>
    Private Function CheckForObjectLeftOfMarker()
        Dim Value As Boolean
        Dim PointX, PointY As Integer
        PointX = Marker.Left - ScaleUp(1, False)
        PointY = Marker.Top + ScaleUp(5, True)
        If PointX < ScaleStart Then
            Value = True
        Else
            Dim TheObject As System.Object
            Dim ObjectPoint As New Point(PointX, PointY)
            TheObject = Me.GetChildAtPoint(ObjectPoint)
            If Not TheObject.Name = "Object_Base" And InStr(TheObject.Name, "ShowTask") <= 0 And InStr(TheObject.Name, "FrontDoor") <= 0 Then Value = True
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Removes the newest ObjectList entry, its control and its triggers, deletes the matching
    ''' recordings, and then saves or closes MoveObjects. It does nothing when there are no
    ''' triggers.
    ''' </summary>
    Sub DeleteLastAction()
        Dim LastAction As Integer
        Dim WordSplit2 As String
        Dim Words() As String
        Dim ObjectInFront As String
        Dim ObjName As String

        If TriggerTotal > 0 Then
            LastAction = ObjectList.Items.Count - 1
            ObjName = ObjectList.Items.Item(LastAction)
            Words = ObjName.Split(";")
            WordSplit2 = Words(0).Trim
            ' When the last two triggers are both type 1, both are cleared but only one list entry
            ' and control are removed.
            If TriggerTotal > 1 AndAlso GetTrigger(TriggerTotal, 2) = 1 AndAlso GetTrigger(TriggerTotal - 1, 2) = 1 Then
                For Count = 1 To 5
                    SetTrigger(TriggerTotal, Count, Nothing)
                    SetTrigger(TriggerTotal - 1, Count, Nothing)
                Next
                Me.Controls.RemoveByKey(WordSplit2)
                Me.ObjectList.Items.RemoveAt(LastAction)
                TriggerTotal -= 2
            Else
                ' If GetObjectInFront returns a name, that object and its control are removed
                ' together with the last one, and two triggers are cleared instead of one.
                ObjectInFront = GetObjectInFront(WordSplit2)
                If ObjectInFront = vbNullString Then
                    For Count = 1 To 5
                        SetTrigger(TriggerTotal, Count, Nothing)
                    Next
                    Me.Controls.RemoveByKey(WordSplit2)
                    Me.ObjectList.Items.RemoveAt(LastAction)
                    TriggerTotal -= 1
                Else
                    For Count = 1 To 5
                        SetTrigger(TriggerTotal, Count, Nothing)
                        SetTrigger(TriggerTotal - 1, Count, Nothing)
                    Next
                    Me.Controls.RemoveByKey(WordSplit2)
                    Me.Controls.RemoveByKey(ObjectInFront)
                    Me.ObjectList.Items.RemoveAt(LastAction)
                    Me.ObjectList.Items.RemoveAt(LastAction - 1)
                    TriggerTotal -= 2
                End If
            End If
            SoundPlayer.URL = Application.StartupPath & "\defaultA.mp3"
            ' Recordings are named after their trigger, so those of the one or two triggers just
            ' removed go with them. The read-only flag is cleared first because File.Delete fails
            ' on read-only files.
            For Count = TriggerTotal + 1 To TriggerTotal + 2
                ' Example: with 5 triggers, removing two leaves 3, so r4.mp3 and r5.mp3 are
                ' checked. When only one trigger was removed, the second name may not exist, and
                ' File.Exists skips it.
                If File.Exists(FilesHome & "r" & Count & ".mp3") Then
                    File.SetAttributes(FilesHome & "r" & Count & ".mp3", FileAttributes.Normal)
                    File.Delete(FilesHome & "r" & Count & ".mp3")
                End If
            Next
            ' With no triggers left, the file is saved with no follow-up step and MoveObjects
            ' switches to the empty-exercise button states; otherwise MoveObjects is closed.
            If TriggerTotal = 0 Then
                SaveFile(0)
                MoveObjects.Button_NewLength.Enabled = True
                MoveObjects.Button_DeleteLastAction.Enabled = False
                MoveObjects.Button_DeleteAll.Enabled = False
            Else
                MoveObjects.Close()
            End If
            PlayBinned()
        End If
    End Sub

End Class
