' Runs part of the Images form, which manages up to ten picture slots, each shown as a "Group"
' panel of text fields backed by one row of Pdetails. Dropping onto any slot control reads the
' slot number from the end of that control's name. Dropping onto the slot in Nombre opens the
' Exploitation viewer, set up from that row. Dropping elsewhere moves row DragNo to DropNo, shifts
' the rows between, rewrites the affected fields through Change_Field_Text, and then calls
' SaveFile(0). The rest shows, hides and positions groups and the tool panel, and arms
' Timer_Counters for the counter spin buttons.
Imports System
Imports System.IO.File
Imports System.IO.Path
Imports System.Math
Imports System.Web


Partial Public Class Images
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One row per slot, where slot n uses row n-1, and nine text columns. Column 0 holds the name,
    ''' which may carry a "P-" or "$-" prefix. Column 1 is "web" for a web page. Columns 3, 4 and 5
    ''' hold a duration in seconds, "xxxx" for unlimited, or, for columns 4 and 5 only, nothing when
    ''' disabled. Row index 10 exists but no code here reads it.
    ''' </summary>
    Public Pdetails As String(,) = New String(10, 8) {}
    ''' <summary>
    ''' Nombre is the 1-based slot opened on a drop onto itself and displayed by DisplayPicture.
    ''' When Nombre equals Total, the "up" navigation button is disabled.
    ''' </summary>
    Public Nombre As Byte, Total As Byte
    ''' <summary>
    ''' ThisTextBox, CounterValue and Increment are filled by the counter buttons' MouseDown
    ''' handlers just before Timer_Counters is enabled.
    ''' </summary>
    Dim ThisTextBox As TextBox, CounterValue As String
    Dim Increment As Boolean
    ''' <summary>
    ''' 1-based slot numbers of the move. DropNo is set by Shared_DragDrop from the target control's
    ''' name, and MovePicture reads both.
    ''' </summary>
    Dim DragNo As Byte, DropNo As Byte


#Region " Drag N Drop "


    ''' <summary>
    ''' Every slot control (GroupN, nomN, numberN, obsN, recN, wriN) shares this handler. Only the
    ''' last character of the sender's name identifies the slot.
    ''' </summary>
    Private Sub Shared_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles wri4.DragDrop, wri1.DragDrop, Group1.DragDrop, rec1.DragDrop, wri5.DragDrop, obs5.DragDrop, rec5.DragDrop, obs4.DragDrop, rec4.DragDrop, number5.DragDrop, number4.DragDrop, nom5.DragDrop, Group5.DragDrop, wri6.DragDrop, wri7.DragDrop, wri8.DragDrop, wri9.DragDrop, wri10.DragDrop, rec10.DragDrop, rec9.DragDrop, rec8.DragDrop, rec7.DragDrop, rec6.DragDrop, obs10.DragDrop, obs9.DragDrop, obs8.DragDrop, obs7.DragDrop, obs6.DragDrop, nom10.DragDrop, nom9.DragDrop, nom8.DragDrop, nom7.DragDrop, nom6.DragDrop, Group6.DragDrop, Group7.DragDrop, Group8.DragDrop, Group9.DragDrop, Group10.DragDrop, number10.DragDrop, number9.DragDrop, number8.DragDrop, number7.DragDrop, number6.DragDrop, _
        Group2.DragDrop, Group3.DragDrop, Group4.DragDrop, nom1.DragDrop, obs1.DragDrop, number1.DragDrop, nom2.DragDrop, wri2.DragDrop, obs2.DragDrop, number2.DragDrop, rec2.DragDrop, nom3.DragDrop, wri3.DragDrop, obs3.DragDrop, number3.DragDrop, rec3.DragDrop, nom4.DragDrop

        'Execute the drop action
        Dim tmp As String = sender.name
        Dim lenght As Integer = tmp.Length
        ' For "rec7" the last character is "7", so DropNo becomes 7. Slot 10 names end in "0",
        ' which the next check turns into 10.
        Dim LastNum As String = tmp.Substring(lenght - 1)

        If LastNum = "0" Then
            LastNum = "10"
        End If


        DropNo = Val(LastNum)

        ' Nombre is compared numerically with the slot text. A drop onto slot Nombre reopens that
        ' picture, and any other slot triggers a reorder.
        If Nombre = LastNum Then
            DisplayPicture()
        Else
            MovePicture()
        End If

    End Sub


    ''' <summary>
    ''' Writes nomText into the field named IDnom &amp; ending, such as "obs3", inside panel "Group"
    ''' &amp; ending, after trimming it and stripping a leading "P-" or "$-". The panel must exist
    ''' as a direct child of the form and contain at least five child controls, or indexing throws.
    ''' Only the first five children are searched, and no text is written if the field is not among
    ''' them.
    ''' </summary>
    Sub Change_Field_Text(ByVal ending As Integer, ByVal IDnom As String, ByVal nomText As String)
        'Ca assure que seul le nom du controle est présent dans le nom
        Dim NameGroup = "Group" & ending.ToString
        Dim IDfield = IDnom & ending.ToString

        ' Comparing a String with Nothing in VB also matches the empty string, so both skip the
        ' trimming.
        If nomText <> Nothing Then
            nomText = nomText.Trim

            ' And binds tighter than Or, so this reads as ("P" followed by "-") or ("$" followed
            ' by "-"). The Length > 1 guard prevents reading past a one-character string.
            If nomText.Length > 1 AndAlso (nomText(0) = "P" And nomText(1) = "-" Or nomText(0) = "$" And nomText(1) = "-") Then
                nomText = RemovePrefix(nomText)
            End If
        End If

        Dim reqTB() As Control = Controls.Find(NameGroup, False)
        For i = 0 To 4
            If reqTB(0).Controls(i).Name = IDfield Then
                reqTB(0).Controls(i).Text = nomText
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the Exploitation form from row Nombre-1 and then shows it. It resets the form first,
    ''' sets the navigation arrows, loads the three timing sections, shows either a web page or a
    ''' picture, and finally swaps this form's button panels.
    ''' </summary>
    Sub DisplayPicture()
        ReSetExploitation()
        Exploitation.Owner = Me
        Exploitation.PictureNumber.Text = Nombre

        ' At slot 1 there is no previous picture, so the "down" arrow gets the alternate image and
        ' is disabled. The same rule applies at Total for the "up" arrow.
        If Nombre = 1 Then
            Exploitation.PictureDown.BackgroundImage = My.Resources.PictureDown2
            Exploitation.PictureDown.Enabled = False
        Else
            Exploitation.PictureDown.BackgroundImage = My.Resources.PictureDown1
            Exploitation.PictureDown.Enabled = True
        End If

        If Nombre = Total Then
            Exploitation.PictureUp.BackgroundImage = My.Resources.PictureUp2
            Exploitation.PictureUp.Enabled = False
        Else
            Exploitation.PictureUp.BackgroundImage = My.Resources.PictureUp1
            Exploitation.PictureUp.Enabled = True
        End If


        Cursor.Current = Cursors.WaitCursor
        DisplayText(1)

        Dim Timing As Integer

        ' Any value other than "xxxx" is converted to an integer number of seconds, so a
        ' non-numeric text here throws. "xxxx" itself is shown as-is with the unlimited box
        ' checked.
        If Pdetails(Nombre - 1, 3) <> "xxxx" Then
            Timing = Pdetails(Nombre - 1, 3)
            Exploitation.Counter_1.Text = SecondsToMinSec(Timing)
            Exploitation.CheckBox_Limited_1.Checked = True
            Exploitation.CheckBox_Unlimited_1.Checked = False
            Exploitation.ShowEnabled(1)
        Else
            Exploitation.Counter_1.Text = Pdetails(Nombre - 1, 3)
            Exploitation.CheckBox_Limited_1.Checked = False
            Exploitation.CheckBox_Unlimited_1.Checked = True
            Exploitation.ShowDisabled(1)
        End If


        ' Column 4 has three recognised states: numeric means timed and enabled, Nothing or empty
        ' means disabled, and "xxxx" means enabled and unlimited. Any other text matches no branch
        ' and leaves section 2 as ReSetExploitation set it.
        If IsNumeric(Pdetails(Nombre - 1, 4)) Then
            Exploitation.EnableRecord()
            Timing = Pdetails(Nombre - 1, 4)
            Exploitation.Counter_2.Text = SecondsToMinSec(Timing)
            Exploitation.CheckBox_Limited_2.Checked = True
            Exploitation.CheckBox_Unlimited_2.Checked = False
            Exploitation.ShowEnabled(2)
        ElseIf Pdetails(Nombre - 1, 4) = Nothing Then
            Exploitation.DisableRecord()
            Exploitation.Counter_2.Enabled = False
            Exploitation.Counter_2.Text = Nothing
            Exploitation.ShowDisabled(2)
        ElseIf Pdetails(Nombre - 1, 4) = "xxxx" Then
            Exploitation.EnableRecord()
            Exploitation.CheckBox_Limited_2.Checked = False
            Exploitation.CheckBox_Unlimited_2.Checked = True
            Exploitation.Counter_2.Text = Pdetails(Nombre - 1, 4)
            Exploitation.ShowDisabled(2)
        End If

        ' Column 5 drives section 3 with the same three-way rule as column 4.
        If IsNumeric(Pdetails(Nombre - 1, 5)) Then
            Exploitation.EnableWrite()
            Timing = Pdetails(Nombre - 1, 5)
            Exploitation.Counter_3.Text = SecondsToMinSec(Timing)
            Exploitation.CheckBox_Limited_3.Checked = True
            Exploitation.CheckBox_Unlimited_3.Checked = False
            Exploitation.ShowEnabled(3)
        ElseIf Pdetails(Nombre - 1, 5) = Nothing Then
            Exploitation.DisableWrite()
            Exploitation.Counter_3.Enabled = False
            Exploitation.Counter_3.Text = Nothing
            Exploitation.ShowDisabled(3)
        ElseIf Pdetails(Nombre - 1, 5) = "xxxx" Then
            Exploitation.EnableWrite()
            Exploitation.CheckBox_Limited_3.Checked = False
            Exploitation.CheckBox_Unlimited_3.Checked = True
            Exploitation.Counter_3.Text = Pdetails(Nombre - 1, 5)
            Exploitation.ShowDisabled(3)
        End If

        Dim PrefixMark As String = Pdetails(Nombre - 1, 0)
        ' For a web row, the prefix is stripped from the column 0 name before it is handed to
        ' ShowWebPage. Resizing, Button_DisplayPage and the whole Exploitation form are disabled
        ' while the page is shown.
        If Pdetails(Nombre - 1, 1) = "web" Then
            Exploitation.Button_Resize.Enabled = False
            PrefixMark = RemovePrefix(PrefixMark)
            Button_DisplayPage.Enabled = False
            Exploitation.Enabled = False
            ShowWebPage(PrefixMark, True)
            Button_DisplayPage.Show()
        Else
            Exploitation.Button_Resize.Enabled = True
            ShowPicture()
        End If

        Buttons1.Hide()
        Panel_OnWebPage.Show()
        Buttons2.Hide()
        ' Opacity is restored to 1 only if it was 0, so any other opacity is kept.
        If Exploitation.Opacity = 0 Then
            Exploitation.Opacity = 1
        End If
        Me.Update()
        Exploitation.Show()
    End Sub

    ''' <summary>
    ''' Moves row DragNo to slot DropNo and shifts every row between them by one. Text boxes are
    ''' rewritten only for columns 0 (nom), 3 (obs), 4 (rec) and 5 (wri); the other columns are
    ''' moved in Pdetails without a visible change. If DropNo equals DragNo and is below 10, no
    ''' branch runs and only the save happens.
    ''' </summary>
    Sub MovePicture()
        Cursor.Current = Cursors.WaitCursor
        Me.SuspendLayout()
        Dim OpeningTable(8) As String


        ' The dragged row is copied out first because the shifting below overwrites its place in
        ' Pdetails.
        For count = 0 To 8
            OpeningTable(count) = Pdetails(DragNo - 1, count)
        Next


        'The Game Mix
        If DropNo > DragNo And DropNo <> 10 Then
            ' Ascending order reads each row before it is overwritten. Example with DragNo 2 and
            ' DropNo 4: slots 2, 3 and 4 receive old slots 3, 4 and 5, then slot 4 is replaced by
            ' the saved old slot 2. Old slot 5 stays put, giving 3, 4, 2, 5.
            For i = DragNo - 1 To DropNo - 1
                For j = 0 To 8
                    ' The field text of slot i+1, which is row i, is refreshed to match the copied
                    ' value. Durations that are numeric are shown through SecondsToMinSec.
                    Pdetails(i, j) = Pdetails(i + 1, j)

                    If j = 0 Then
                        Change_Field_Text(i + 1, "nom", RemovePrefix(Pdetails(i + 1, j)))
                    ElseIf j = 3 Then
                        If IsNumeric(Pdetails(i + 1, j)) Then
                            Change_Field_Text(i + 1, "obs", SecondsToMinSec(Pdetails(i + 1, j)))
                        Else
                            Change_Field_Text(i + 1, "obs", Pdetails(i + 1, j))
                        End If
                    ElseIf j = 4 Then
                        If IsNumeric(Pdetails(i + 1, j)) Then
                            Change_Field_Text(i + 1, "rec", SecondsToMinSec(Pdetails(i + 1, j)))
                        Else
                            Change_Field_Text(i + 1, "rec", Pdetails(i + 1, j))
                        End If
                    ElseIf j = 5 Then
                        If IsNumeric(Pdetails(i + 1, j)) Then
                            Change_Field_Text(i + 1, "wri", SecondsToMinSec(Pdetails(i + 1, j)))
                        Else
                            Change_Field_Text(i + 1, "wri", Pdetails(i + 1, j))
                        End If
                    End If
                Next
            Next

            'Ajouter le Nouveaux
            For j = 0 To 8
                ' The saved row goes into DropNo. This also replaces whatever the last shifting
                ' pass wrote there.
                Pdetails(DropNo - 1, j) = OpeningTable(j)
                If j = 0 Then
                    Change_Field_Text(DropNo, "nom", RemovePrefix(OpeningTable(j)))
                ElseIf j = 3 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "obs", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "obs", OpeningTable(j))
                    End If
                ElseIf j = 4 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "rec", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "rec", OpeningTable(j))
                    End If
                ElseIf j = 5 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "wri", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "wri", OpeningTable(j))
                    End If
                End If
            Next
        ElseIf DropNo < DragNo Then
            'Déplacer l'image d'un cran vers le bas (réduction des objets de la séquence)
            For i = DragNo - 1 To DropNo Step -1
                For j = 0 To 8
                    ' Rows are walked from DragNo-1 down to DropNo so each row is copied before it
                    ' is overwritten. Example with DragNo 5 and DropNo 2: slots 5, 4 and 3 receive
                    ' old slots 4, 3 and 2, then slot 2 receives the old slot 5.
                    Pdetails(i, j) = Pdetails(i - 1, j)
                    If j = 0 Then
                        Change_Field_Text(i + 1, "nom", RemovePrefix(Pdetails(i - 1, j)))
                    ElseIf j = 3 Then
                        If IsNumeric(Pdetails(i - 1, j)) Then
                            Change_Field_Text(i + 1, "obs", SecondsToMinSec(Pdetails(i - 1, j)))
                        Else
                            Change_Field_Text(i + 1, "obs", Pdetails(i - 1, j))
                        End If
                    ElseIf j = 4 Then
                        If IsNumeric(Pdetails(i - 1, j)) Then
                            Change_Field_Text(i + 1, "rec", SecondsToMinSec(Pdetails(i - 1, j)))
                        Else
                            Change_Field_Text(i + 1, "rec", Pdetails(i - 1, j))
                        End If
                    ElseIf j = 5 Then
                        If IsNumeric(Pdetails(i - 1, j)) Then
                            Change_Field_Text(i + 1, "wri", SecondsToMinSec(Pdetails(i - 1, j)))
                        Else
                            Change_Field_Text(i + 1, "wri", Pdetails(i - 1, j))
                        End If
                    End If
                Next
            Next

            'Ajouter le Nouveaux
            For j = 0 To 8
                ' Inserts the saved dragged row at DropNo, after the downward shift has freed that
                ' slot.
                Pdetails(DropNo - 1, j) = OpeningTable(j)
                If j = 0 Then
                    Change_Field_Text(DropNo, "nom", RemovePrefix(OpeningTable(j)))
                ElseIf j = 3 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "obs", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "obs", OpeningTable(j))
                    End If
                ElseIf j = 4 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "rec", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "rec", OpeningTable(j))
                    End If
                ElseIf j = 5 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "wri", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "wri", OpeningTable(j))
                    End If
                End If
            Next
        ElseIf DropNo = 10 Then
            'Déplacer les images en dessous
            For i = DragNo - 1 To DropNo - 2
                For j = 0 To 8
                    ' With slot 10 as the target, the shift stops at row 8, so row index 10 is
                    ' never read. Example with DragNo 7: slots 7, 8 and 9 take old slots 8, 9 and
                    ' 10, then slot 10 takes old slot 7. With DragNo 10 the loop is empty and row
                    ' 9 is rewritten with itself.
                    Pdetails(i, j) = Pdetails(i + 1, j)
                    If j = 0 Then
                        Change_Field_Text(i + 1, "nom", RemovePrefix(Pdetails(i + 1, j)))
                    ElseIf j = 3 Then
                        If IsNumeric(Pdetails(i + 1, j)) Then
                            Change_Field_Text(i + 1, "obs", SecondsToMinSec(Pdetails(i + 1, j)))
                        Else
                            Change_Field_Text(i + 1, "obs", Pdetails(i + 1, j))
                        End If
                    ElseIf j = 4 Then
                        If IsNumeric(Pdetails(i + 1, j)) Then
                            Change_Field_Text(i + 1, "rec", SecondsToMinSec(Pdetails(i + 1, j)))
                        Else
                            Change_Field_Text(i + 1, "rec", Pdetails(i + 1, j))
                        End If
                    ElseIf j = 5 Then
                        If IsNumeric(Pdetails(i + 1, j)) Then
                            Change_Field_Text(i + 1, "wri", SecondsToMinSec(Pdetails(i + 1, j)))
                        Else
                            Change_Field_Text(i + 1, "wri", Pdetails(i + 1, j))
                        End If
                    End If
                Next
            Next

            'Ajouter le Nouveaux
            For j = 0 To 8
                ' The saved dragged row is written into the last slot, row 9.
                Pdetails(DropNo - 1, j) = OpeningTable(j)
                If j = 0 Then
                    Change_Field_Text(DropNo, "nom", RemovePrefix(OpeningTable(j)))
                ElseIf j = 3 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "obs", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "obs", OpeningTable(j))
                    End If
                ElseIf j = 4 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "rec", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "rec", OpeningTable(j))
                    End If
                ElseIf j = 5 Then
                    If IsNumeric(OpeningTable(j)) Then
                        Change_Field_Text(DropNo, "wri", SecondsToMinSec(OpeningTable(j)))
                    Else
                        Change_Field_Text(DropNo, "wri", OpeningTable(j))
                    End If
                End If
            Next
        End If
        ' Layout was suspended at the start so the many field updates render once. The reordered
        ' table is then persisted.
        Me.ResumeLayout()
        SaveFile(0)
    End Sub

#End Region


#Region " Group Hide en Show "


    ''' <summary>
    ''' Hide_Group and Show_Group need panel "Group" &amp; ending as a direct child of the form.
    ''' Indexing the first match throws if it is absent.
    ''' </summary>
    Sub Hide_Group(ByVal ending As Integer)
        Dim NameGroup = "Group" & ending.ToString
        Dim reqTB As Array = Controls.Find(NameGroup, False)
        reqTB(0).Visible = False
    End Sub

    Sub Show_Group(ByVal ending As Integer)
        Dim NameGroup = "Group" & ending.ToString
        Dim reqTB As Array = Controls.Find(NameGroup, False)
        reqTB(0).Visible = True
    End Sub

    ''' <summary>
    ''' For a positive ending, the tool group is placed directly under that panel's bottom edge. The
    ''' connector lines are stretched to the same edge, adjusted by the difference of two scaled
    ''' constants. For zero or a negative ending, everything is set up for an empty list: picture,
    ''' shadow and Buttons2 are hidden, the tools go to a fixed scaled top, and all ten groups are
    ''' hidden.
    ''' </summary>
    Sub Position_Tools(ByVal ending As Integer)
        If ending > 0 Then
            Dim NameGroup = "Group" & ending.ToString
            Dim reqTB As Array = Controls.Find(NameGroup, False)
            Dim FinishPoint As Integer = reqTB(0).Bottom
            Group_Tools.Top = FinishPoint
            Line_ToolLeft.Height = FinishPoint + Module1.ScaleUp(80, True) - Module1.ScaleUp(102, True)
            Line_ToolRight.Height = FinishPoint + Module1.ScaleUp(90, True) - Module1.ScaleUp(102, True)
        Else
            Me.SuspendLayout()
            PictureBox1.Visible = False
            Shadow.Visible = False
            Buttons2.Visible = False
            Group_Tools.Top = Module1.ScaleUp(92, True)
            Line_ToolLeft.Height = Module1.ScaleUp(72, True)
            Line_ToolRight.Height = Module1.ScaleUp(72, True)

            ' All ten slot panels are hidden, whatever the previous count was.
            For count = 1 To 10
                Hide_Group(count)
            Next

            Me.ResumeLayout()
        End If
    End Sub


#End Region


#Region " Bouton du Haut "


    ''' <summary>
    ''' Each MouseDown handler records the target counter box (Dcounter for the first pair, Tcounter
    ''' for the "2" pair), its current text and the direction, then enables Timer_Counters. These
    ''' three fields must be set before the timer starts.
    ''' </summary>
    Private Sub Button_CounterUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp.MouseDown
        CounterValue = Dcounter.Text
        ThisTextBox = Dcounter
        Increment = True
        Timer_Counters.Enabled = True
    End Sub

    ''' <summary>
    ''' Each MouseUp handler ends the change through EndChangeCounter, whichever box was being
    ''' changed.
    ''' </summary>
    Private Sub Button_CounterUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp.MouseUp
        EndChangeCounter()
    End Sub

    Private Sub Button_CounterUp2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp2.MouseDown
        CounterValue = Tcounter.Text
        ThisTextBox = Tcounter
        Increment = True
        Timer_Counters.Enabled = True
    End Sub

    Private Sub Button_CounterUp2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterUp2.MouseUp
        EndChangeCounter()
    End Sub

    Private Sub Button_CounterDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown.MouseDown
        CounterValue = Dcounter.Text
        ThisTextBox = Dcounter
        Increment = False
        Timer_Counters.Enabled = True
    End Sub

    Private Sub Button_CounterDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown.MouseUp
        EndChangeCounter()
    End Sub

    Private Sub Button_CounterDown2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown2.MouseDown
        CounterValue = Tcounter.Text
        ThisTextBox = Tcounter
        Increment = False
        Timer_Counters.Enabled = True
    End Sub

    Private Sub Button_CounterDown2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_CounterDown2.MouseUp
        EndChangeCounter()
    End Sub

#End Region

End Class
