' Manages the form's on-screen objects: a timed writing countdown shown with the Pad dialog, scans
' that test whether space beside an object is free, mouse responses that open the adjustment
' window or text editing, and hover hints drawn with a shadow. Timer_Writing counts WritingTime
' down and, at the end, closes Pad and restarts the player. GapType widens the left and right
' scans. A click stores the control in ObjectSelected before MoveObjects or ModifyText runs.
' ObjectList holds one row per object in the form "name;front;behind;duration", read and rewritten
' by the Get and Set helpers.
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with "playing" in ObjectResponse when IsYT is True, in place of the Windows Media
    ''' Player state.
    ''' </summary>
    Dim MyStatus As String
    Public ObjectSelected As Object

    ''' <summary>
    ''' Seconds left in the writing countdown, lowered by one on each Timer_Writing tick.
    ''' </summary>
    Dim WritingTime As Single
    ''' <summary>
    ''' A value of 1 adds ScaleUp(10) to each scan distance and 2 adds ScaleUp(5). Any other value
    ''' adds nothing.
    ''' </summary>
    Dim GapType As SByte

    ''' <summary>
    ''' Builds the label from texts 217 and 156 plus the tail of text 98. MyTime is shown as given,
    ''' without conversion.
    ''' </summary>
    Private Sub ShowWritingTime(ByVal MyTime As String)
        Dim T1 As String = "", MyString As String
        T1 = GetText(98, 0, False)

        ' The French text drops five leading characters and the others drop three; after that both
        ' branches build the same string. ChrW(160), a non-breaking space, keeps the colon on the
        ' same line as the word before it. Substring throws if text 98 is shorter than the cut.
        If DefaultLanguage = "FRANÇAIS" Then
            T1 = T1.Substring(5, T1.Length - 5)
            MyString = GetText(217, 0, False) & ChrW(160) & ": " & GetText(156, 0, False).ToLower & " " & T1
        Else
            T1 = T1.Substring(3, T1.Length - 3)
            MyString = GetText(217, 0, False) & ChrW(160) & ": " & GetText(156, 0, False).ToLower & " " & T1
        End If

        Writing_Counter.Text = MyTime
        Label_WritingTime.Text = MyString
        Label_WritingTimeSeconds.Text = "(" & GetText(237, 0, False) & ")"
        ' Lines the three labels up left to right, each starting at the right edge of the one
        ' before. This uses the widths the labels have after their Text is set.
        Writing_Counter.Left = Label_WritingTime.Left + Label_WritingTime.Width
        Label_WritingTimeSeconds.Left = Writing_Counter.Left + Writing_Counter.Width

        Label_WritingTime.Show()
        Writing_Counter.Show()
        Label_WritingTimeSeconds.Show()
        Update()
    End Sub

    ''' <summary>
    ''' Pauses playback, shows the record label, then sizes Pad and opens it modally. ShowDialog
    ''' blocks here until Pad is closed, for example by Timer_Writing_Tick.
    ''' </summary>
    Private Sub StartUnlimitedWrite()
        PausePlayer()

        ShowLabel_Record(GetText(217, 0, False))

        Pad.Button_ClosePad.BackColor = Button_Base.BackColor
        Pad.Top = ScaleUp(250, True)
        Pad.Height = ScaleUp(466, True)
        Pad.Opacity = 1

        Pad.ShowDialog()
    End Sub

    ''' <summary>
    ''' Example: with WritingTime 3, the first three ticks show 2, 1 and 0. The fourth tick takes
    ''' the Else branch, so writing ends one tick after zero is shown.
    ''' </summary>
    Private Sub Timer_Writing_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Writing.Tick
        If WritingTime > 0 Then
            WritingTime -= 1
            Dim MySec As String
            MySec = WritingTime.ToString

            Writing_Counter.Text = SecondsToMinSec(MySec)
            Writing_Counter.Update()
        Else
            Timer_Writing.Enabled = False
            Label_WritingTime.Hide()
            Writing_Counter.Hide()
            Label_WritingTimeSeconds.Hide()

            ' Closing Pad ends the modal ShowDialog, and playback then resumes with FromStart
            ' cleared.
            Pad.Close()

            FromStart = False
            StartPlayer()
        End If
    End Sub
#Region "Objects"

    'Returns True or FALSE if an object is more than the Base size
    Private Function CheckForObjectToRight(ByVal TheObject As Object, ByVal Distance As Integer)
        ' Scans every x from the object's right edge to TheEnd + Distance (plus the gap), on a row
        ' ScaleUp(5) below its top. It returns True if the scan passes ScaleUp(727) or meets a
        ' child not named Object_Base. Example: Left 100, Width 50, Distance 20, GapType 0 checks
        ' x 150 to 170.
        Dim TheEnd, MyPosi As Integer
        Dim MyCheck As Boolean
        Dim TheX As Object
        TheEnd = TheObject.Left + TheObject.Width

        If GapType = 2 Then
            Distance = Distance + ScaleUp(5, False)
        ElseIf GapType = 1 Then
            Distance = Distance + ScaleUp(10, False)
        End If

        Dim MyDist As Integer
        MyDist = TheEnd + Distance

        For i = TheEnd To MyDist
            MyPosi = TheObject.Top + ScaleUp(5, True)
            ' Past the limit, MyCheck is set but the loop keeps going. MyCheck is never reset, so
            ' the result stays True.
            If i > ScaleUp(727, False) Then
                MyCheck = True
            Else
                Dim point1 As New System.Drawing.Point(i, MyPosi)
                TheX = Me.GetChildAtPoint(point1)
                If TheX.Name <> "Object_Base" Then
                    MyCheck = True
                    Exit For
                End If
            End If
        Next i

        Return MyCheck
    End Function

    'Returns True or FALSE if an object is less than zero
    Private Function CheckForObjectToLeft(ByVal TheObject As Object, ByVal Distance As Integer)
        ' Lowers i before each test, so the points checked run from Left-1 down to Left-Distance.
        ' Example: Left 200, Distance 20 checks x 199 to 180. A Distance of 0 checks nothing and
        ' returns False. The left limit of 70 is not scaled.
        Dim TheEnd, MyDist, MyPosi As Integer
        Dim MyCheck As Boolean
        Dim TheX As Object
        TheEnd = TheObject.Left

        If GapType = 2 Then
            Distance = Distance + ScaleUp(5, False)
        ElseIf GapType = 1 Then
            Distance = Distance + ScaleUp(10, False)
        End If

        MyDist = TheEnd - Distance
        Dim i As Integer = TheEnd
        While i <> MyDist
            i -= 1
            MyPosi = TheObject.Top + ScaleUp(5, True)
            If i < 70 Then
                MyCheck = True
            Else
                Dim point1 As New System.Drawing.Point(i, MyPosi)
                TheX = Me.GetChildAtPoint(point1)
                If TheX.Name <> "Object_Base" Then
                    MyCheck = True
                    Exit While
                End If
            End If
        End While

        Return MyCheck
    End Function

    ''' <summary>
    ''' If media is playing, GoStart runs first. Any open MoveObjects window is closed and the
    ''' sender is recorded. A left click then opens the adjustment window modally, owned by this
    ''' form, and a right click calls ModifyText. Other buttons stop after recording the sender.
    ''' </summary>
    Private Sub ObjectResponse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        'Show the MoveObjects window

        If IsYT = False Then
            ' For YouTube content the Windows Media Player state does not apply, so MyStatus is
            ' used instead.
            If MyPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                GoStart()
            End If
        Else
            If MyStatus = "playing" Then
                GoStart()
            End If
        End If

        If MoveObjects.Visible = True Then
            MoveObjects.Close()
        End If

        ObjectSelected = sender

        ' Matches the name of the MouseButtons value, so only "Left" and "Right" take action.
        Select Case e.Button.ToString
            Case "Left"
                If MoveObjects.Visible = True Then
                    MoveObjects.Close()
                End If

                ShowAdjustmentWindow()
                MoveObjects.Top = ScaleUp(50, True)
                MoveObjects.Owner = Me
                MoveObjects.ShowDialog()
            Case "Right"
                ModifyText()
        End Select
    End Sub

    ''' <summary>
    ''' Picks a hint placed ScaleUp(200) above the object. A name containing "R" gives text 54 if it
    ''' also contains "$", or 52 if not. Otherwise a back colour of #40FFFF gives 52, and any other
    ''' colour gives 53.
    ''' </summary>
    Private Sub ObjectMouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Show instructions
        sender.cursor = Cursors.Hand

        Dim MyTop, MyLeft As Integer
        Dim MyMessage As String

        MyTop = sender.Top - ScaleUp(200, True)
        MyLeft = sender.Left

        If InStr(sender.Name, "R") > 0 Then
            If InStr(sender.Name, "$") > 0 Then
                MyMessage = GetText(54, 0, False)
            Else
                MyMessage = GetText(52, 0, False)
            End If
        ElseIf CType(sender.Backcolor, Color) = ColorTranslator.FromHtml("#40FFFF") Then
            MyMessage = GetText(52, 0, False)
        Else
            MyMessage = GetText(53, 0, False)
        End If

        ShowInstructions3(MyMessage, MyTop, MyLeft)
    End Sub
    ''' <summary>
    ''' Caps the width so the text wraps. A height of 10000 lets wrapped text grow downward without
    ''' a practical limit.
    ''' </summary>
    Private Sub InstMax(ByVal MyWidth As Integer)
        Dim MySize As New System.Drawing.Point(MyWidth, 10000)
        Instructions.MaximumSize = MySize
    End Sub

    ''' <summary>
    ''' Caps the width at 200, wraps the text, then moves the box up one pixel at a time until its
    ''' bottom is above the form height minus ScaleUp(35). The shadow takes the box's size, offset 3
    ''' and 4 scaled pixels.
    ''' </summary>
    Private Sub ShowInstructions3(ByVal txt As String, ByVal TopPos As Integer, ByVal LeftPos As Integer)
        InstMax(200)
        SetWrappedText(Instructions, txt)

        'Check if the text will show under the screen
        Instructions.Top = TopPos
        Instructions.Left = LeftPos

        If Instructions.Top + Instructions.Height > Me.Height - ScaleUp(35, True) Then
            ' The If uses > but the loop uses >=. A box whose bottom sits exactly on the limit is
            ' left alone, while a box that moves ends strictly above it.
            While Instructions.Top + Instructions.Height >= Me.Height - ScaleUp(35, True)
                Instructions.Top -= 1
            End While
        End If

        ' The shadow is raised first so that Instructions, raised after it, ends up on top.
        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()

        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)

        Instructions.Show()
        Instructions_Shadow.Show()
    End Sub

    ''' <summary>
    ''' Same layout as ShowInstructions3, but 300 wide at a fixed, unscaled location. The background
    ''' depends on IsVideo. Update paints the box before this method returns.
    ''' </summary>
    Public Sub ShowPleaseWait(ByVal txt As String)
        InstMax(300)

        If IsVideo = True Then
            Instructions.BackColor = Color.LemonChiffon
        Else
            Instructions.BackColor = Color.White
        End If

        SetWrappedText(Instructions, txt)
        Dim MyPos As New System.Drawing.Point(365, 500)
        Instructions.Location = MyPos

        Instructions_Shadow.BringToFront()
        Instructions.BringToFront()

        Instructions_Shadow.Width = Instructions.Width
        Instructions_Shadow.Height = Instructions.Height
        Instructions_Shadow.Left = Instructions.Left + ScaleUp(3, False)
        Instructions_Shadow.Top = Instructions.Top + ScaleUp(4, True)

        Instructions.Show()
        Instructions_Shadow.Show()
        Update()
    End Sub

    Private Sub ObjectMouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Hide instructions
        sender.cursor = Cursors.Default
        Instructions_Shadow.Hide()
        Instructions.Hide()

    End Sub

    ''' <summary>
    ''' Returns field 1 of the first row whose trimmed field 0 equals ObjectName, or "" if no row
    ''' matches. The result is typed Object.
    ''' </summary>
    Public Function GetObjectInFront(ByVal ObjectName As String)
        Dim TheObjectName As String = ""
        For i As Integer = 0 To ObjectList.Items.Count - 1
            Dim ListLine As String = ObjectList.Items(i).Trim.ToString
            Dim ListSplit() As String = ListLine.Split(";")
            If ListSplit(0).ToString.Trim = ObjectName Then
                TheObjectName = ListSplit(1).ToString.Trim
                Exit For
            End If
        Next i

        Return TheObjectName
    End Function

    ''' <summary>
    ''' Same lookup as GetObjectInFront, but returns field 2.
    ''' </summary>
    Public Function GetObjectBehind(ByVal ObjectName As String)
        Dim TheObjectName As String = ""
        For i As Integer = 0 To ObjectList.Items.Count - 1
            Dim ListLine As String = ObjectList.Items(i).Trim.ToString
            Dim ListSplit() As String = ListLine.Split(";")
            If ListSplit(0).ToString.Trim = ObjectName Then
                TheObjectName = ListSplit(2).ToString.Trim
                Exit For
            End If
        Next i

        Return TheObjectName
    End Function

    ''' <summary>
    ''' Same lookup, but returns field 3.
    ''' </summary>
    Public Function GetDuration(ByVal ObjectName As String)
        Dim TheObjectName As String = ""
        For i As Integer = 0 To ObjectList.Items.Count - 1
            Dim ListLine As String = ObjectList.Items(i).Trim.ToString
            Dim ListSplit() As String = ListLine.Split(";")
            If ListSplit(0).ToString.Trim = ObjectName Then
                TheObjectName = ListSplit(3).ToString.Trim
                Exit For
            End If
        Next i

        Return TheObjectName
    End Function

    ''' <summary>
    ''' Replaces field 1, then rebuilds the row from fields 0 to 3, trimmed and joined with ";", and
    ''' puts it back at the same index so the order is kept. Example: " A ; B;C ;5" with ObjectName
    ''' "A" and ObjectName2 "X" becomes "A;X;C;5". Fields after index 3 are dropped, and a row with
    ''' fewer than four fields throws.
    ''' </summary>
    Public Sub SetObjectInFront(ByVal ObjectName As String, ByVal ObjectName2 As String)
        Dim TheObjectName As String = ""
        For i As Integer = 0 To ObjectList.Items.Count - 1
            Dim ListLine As String = ObjectList.Items(i).Trim.ToString
            Dim ListSplit() As String = ListLine.Split(";")
            If ListSplit(0).ToString.Trim = ObjectName Then
                ListSplit(1) = ObjectName2

                Dim sb As New System.Text.StringBuilder
                For j As Integer = 0 To 3
                    If j = 3 Then
                        sb.Append(ListSplit(j).Trim)
                    Else
                        sb.Append(ListSplit(j).Trim & ";")
                    End If
                Next j
                Dim result As String = sb.ToString
                ObjectList.Items.RemoveAt(i)
                ObjectList.Items.Insert(i, result)
                sb.Length = 0

                Exit For
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Same rebuild as SetObjectInFront, but replaces field 2.
    ''' </summary>
    Public Sub SetObjectBehind(ByVal ObjectName As String, ByVal ObjectName2 As String)
        Dim TheObjectName As String = ""
        For i As Integer = 0 To ObjectList.Items.Count - 1
            Dim ListLine As String = ObjectList.Items(i).Trim.ToString
            Dim ListSplit() As String = ListLine.Split(";")
            If ListSplit(0).ToString.Trim = ObjectName Then
                ListSplit(2) = ObjectName2

                Dim sb As New System.Text.StringBuilder
                For j As Integer = 0 To 3
                    If j = 3 Then
                        sb.Append(ListSplit(j).Trim)
                    Else
                        sb.Append(ListSplit(j).Trim & ";")
                    End If
                Next j
                Dim result As String = sb.ToString
                ObjectList.Items.RemoveAt(i)
                ObjectList.Items.Insert(i, result)
                sb.Length = 0

                Exit For
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Same rebuild, but replaces field 3, the duration.
    ''' </summary>
    Private Sub SetDuration(ByVal ObjectName As String, ByVal MyDuration As String)
        Dim TheObjectName As String = ""
        For i As Integer = 0 To ObjectList.Items.Count - 1
            Dim ListLine As String = ObjectList.Items(i).Trim.ToString
            Dim ListSplit() As String = ListLine.Split(";")
            If ListSplit(0).ToString.Trim = ObjectName Then
                ListSplit(3) = MyDuration

                Dim sb As New System.Text.StringBuilder
                For j As Integer = 0 To 3
                    If j = 3 Then
                        sb.Append(ListSplit(j).Trim)
                    Else
                        sb.Append(ListSplit(j).Trim & ";")
                    End If
                Next j
                Dim result As String = sb.ToString
                ObjectList.Items.RemoveAt(i)
                ObjectList.Items.Insert(i, result)
                sb.Length = 0

                Exit For
            End If
        Next i

    End Sub
#End Region

End Class
