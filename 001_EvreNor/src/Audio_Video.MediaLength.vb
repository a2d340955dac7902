' Lets the user choose which part of a media source is used and keeps the timeline, the triggers
' and the save flow in step with that choice. SetMediaLength opens the length panel. The step
' buttons then move MSecs and the Marker, and Button_ConfirmLength_Click runs twice, first fixing
' StartPos and then EndPos. After that MediaLength becomes EndPos minus StartPos and ShowNewLength
' rescales the timeline. Each step drives one of two back ends: the embedded Windows Media Player
' control, or a browser page reached through BrowserExecute when IsYT is set. The
' SettingMediaStart and SettingMediaEnd flags decide which end of the range the step buttons and
' the shading act on.
Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Millisecond position from which the browser-hosted media replays the seconds before EndPos
    ''' in Button_Last3Seconds_Click.
    ''' </summary>
    Dim MyPos As Long
    Dim Stopped As Boolean
    Dim FLV As Boolean
    ''' <summary>
    ''' Set True before each player seek made by the step buttons, and False before the browser's
    ''' last-seconds preview.
    ''' </summary>
    Dim AutoStop As Boolean
    ''' <summary>
    ''' True while the start of the range is being chosen; Buttons_Minus then allows positions down
    ''' to 0 and SetNewPos shades the left side.
    ''' </summary>
    Dim SettingMediaStart As Boolean
    ''' <summary>
    ''' True while the end of the range is being chosen; SetNewPos then shades from the Marker to
    ''' the right edge.
    ''' </summary>
    Dim SettingMediaEnd As Boolean
    ''' <summary>
    ''' Shared by Button_New2_Click and Button_Open2_Click, so a save made through either lets the
    ''' next click on either go straight to its second step.
    ''' </summary>
    Dim Saved As Boolean
    ''' <summary>
    ''' Only gates whether Button_GoEnd is re-enabled once the end of the range is confirmed.
    ''' </summary>
    Dim AllowGoEnd As Boolean

    ''' <summary>
    ''' Removes every trigger control, clears its five slots, deletes its recording, then resets the
    ''' counters and buttons and saves.
    ''' </summary>
    Sub DeleteAll()
        'Efface tous les triggers
        If TriggerTotal > 0 Then
            ' Walks the list from the end; in each item the text before the first ";" is the name
            ' of the trigger's control on the form.
            For NumList As Integer = ObjectList.Items.Count - 1 To 0 Step -1
                Dim VB6 As String = ObjectList.Items(NumList)
                Dim Buff() As String = VB6.Split(";")
                Dim TextName As String = Buff(0).Trim
                Me.Controls.RemoveByKey(TextName)
            Next

            ' The sound player is pointed at another file before any r<n>.mp3 recording is
            ' deleted.
            SoundPlayer.URL = Application.StartupPath & "\defaultA.mp3"

            ' Every pass clears slots 1 to 5 and the trigger's recording r<n>.mp3.
            For IndexTrigger As Integer = 1 To TriggerTotal
                For Triggers As Integer = 1 To 5
                    SetTrigger(IndexTrigger, Triggers, Nothing)
                Next
                If System.IO.File.Exists(FilesHome & "r" & IndexTrigger & ".mp3") Then
                    ' File.Delete refuses read-only files, so the attributes are reset to Normal
                    ' first.
                    IO.File.SetAttributes(FilesHome & "r" & IndexTrigger & ".mp3", IO.FileAttributes.Normal)
                    IO.File.Delete(FilesHome & "r" & IndexTrigger & ".mp3")
                End If
            Next

            ObjectList.Items.Clear()

            MoveObjects.Button_NewLength.Enabled = True
            MoveObjects.Button_DeleteLastAction.Enabled = False
            MoveObjects.Button_DeleteAll.Enabled = False

            ' Trigger numbering restarts at 1 only after the files for the old numbers are gone,
            ' and the emptied state is then saved and played.
            TriggerTotal = 0
            SaveFile(0)
            PlayBinned()
        End If
    End Sub
    ''' <summary>
    ''' Rewinds to the start, then opens MoveObjects as a modal dialog that shows only its deleting
    ''' panel.
    ''' </summary>
    Private Sub Button_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Delete.Click
        If MSecs > StartPos Then
            GoStart()
        End If

        Me.MSecs = 0

        ' With no triggers, only a new length can be set; with triggers, the delete actions are
        ' offered and setting a new length is not.
        If TriggerTotal = 0 Then
            MoveObjects.Button_NewLength.Enabled = True
            MoveObjects.Button_DeleteLastAction.Enabled = False
            MoveObjects.Button_DeleteAll.Enabled = False
        Else
            MoveObjects.Button_NewLength.Enabled = False
            MoveObjects.Button_DeleteLastAction.Enabled = True
            MoveObjects.Button_DeleteAll.Enabled = True
        End If
        MoveObjects.Details.Hide()
        MoveObjects.Zones.Hide()
        MoveObjects.Fixed_Size_Objects.Hide()
        MoveObjects.MoveRecording.Hide()
        MoveObjects.Text = GetText(109, 0, False)
        MoveObjects.IsDeleting = True
        MoveObjects.Deleting.Show()
        MoveObjects.Width = ScaleUp(340, False)
        MoveObjects.Height = ScaleUp(212, True)
        MoveObjects.Top = ScaleUp(50, True)
        MoveObjects.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hides, or with Delete disposes, the control named by each ObjectList item; with Delete the
    ''' list is emptied too, but TriggerTotal is left unchanged.
    ''' </summary>
    Private Sub HideAll(Optional ByVal Delete As Boolean = False)

        If Me.TriggerTotal > 0 Then
            For NumList As Integer = Me.ObjectList.Items.Count - 1 To 0 Step -1
                Dim VB6 As String = Me.ObjectList.Items(NumList)
                Dim Buff() As String = VB6.Split(";")
                Dim TextName As String = Buff(0).Trim
                ' Searches only the form's direct children, and every listed name must match a
                ' control, because the first result is used without a check.
                Dim ArrControls() = Me.Controls.Find(TextName, False)
                If Delete Then
                    ArrControls(0).Dispose()
                Else

                    ArrControls(0).Hide()
                End If
            Next
            If Delete Then
                Me.ObjectList.Items.Clear()
            End If
            Me.Update()
        End If
    End Sub
    Private Sub ShowAll()
        'Affiche tous les triggers
        If Me.TriggerTotal > 0 Then
            For NumList As Integer = Me.ObjectList.Items.Count - 1 To 0 Step -1
                Dim VB6 As String = Me.ObjectList.Items(NumList)
                Dim Buff() As String = VB6.Split(";")
                Dim TextName As String = Buff(0).Trim
                Dim ArrControls() = Me.Controls.Find(TextName, False)
                ArrControls(0).Show()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills the scale labels at 100, 25, 50 and 75 percent of MediaLength; Fix cuts the fractions,
    ''' so 90000 ms gives 1:30-style text for 90, 22, 45 and 67 seconds.
    ''' </summary>
    Private Sub ShowFractions()
        Dim totalTime As Single = MediaLength / 1000
        ' Sources under one minute get a different unit label from longer ones.
        If totalTime < 60 Then
            Me.Label_Seconds.Text = "0 " & GetText(237, 0, False)
        Else
            Me.Label_Seconds.Text = GetText(413, 0, False)
        End If
        Dim theText As String = SecondsToMinSec(Fix(totalTime))
        FullTime.Text = theText

        totalTime = (MediaLength * 0.25) / 1000
        theText = SecondsToMinSec(Fix(totalTime))
        QuarterTime.Text = theText

        totalTime = (MediaLength * 0.5) / 1000
        theText = SecondsToMinSec(Fix(totalTime))
        HalfTime.Text = theText

        totalTime = (MediaLength * 0.75) / 1000
        theText = SecondsToMinSec(Fix(totalTime))
        ThreeQuarterTime.Text = theText
        Me.Update()
    End Sub

    Private Sub Button_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_New.Click
        OpenMediaFile()
    End Sub

#Region " Définition de la longueur du média source "

    ''' <summary>
    ''' Opens the length panel with the whole source selected (StartPos 0, EndPos MediaLength),
    ''' after reading the length from the player if the source is not browser-hosted.
    ''' </summary>
    Sub SetMediaLength()
        Button_Hide.Hide()
        Me.ShadeLeft.BringToFront()
        Me.ShadeRight.BringToFront()
        Me.Label_ActionsShadow.Hide()
        Me.Label_Actions.Hide()

        Marker.Left = ScaleStart
        Button_ChangePos.Left = ScaleStart - ScaleUp(30, False)
        Me.GetMediaLength = True
        Me.SettingMediaStart = True
        MediaLength = TotalLength

        If IsYT = False Then

            'BUG //META reports time error with AxWMP.currentMedia.duration 
            Dim URI As String = MyPlayer.URL
            ' Clearing the URL and then restoring it reloads the media before its attributes and
            ' duration are read.
            MyPlayer.URL = Nothing
            MyPlayer.URL = URI
            ' With fewer than five attributes, the length is taken by playing the media muted
            ' instead of trusting TotalLength.
            If Me.MyPlayer.currentMedia.attributeCount < 5 Then
                ShowRequest(GetText(169, 0, False), "&OK", "", "", False, 0)
                ShowNewLength()
                MediaLength = 0
                ' The volume is saved before muting, so that it can be restored once the panel
                ' opens.
                CurrentVolume = MyPlayer.settings.volume
                MyPlayer.settings.volume = 0
                If AMPlayerRun = False Then
                    Timer_PlayerLoading.Start()
                    Dim VersionOS As String = Environment.OSVersion.ToString
                    ' OS version strings that contain "6.0" get a second message part added.
                    If InStr(VersionOS, "6.0") > 0 Then
                        Me.Label_ShowMessage.Text = GetText(275, 0, False) & " " & GetText(275, 1, False)
                    Else
                        Me.Label_ShowMessage.Text = GetText(275, 0, False)
                    End If
                    Me.Label_ShowMessage_Shadow.Width = Me.Label_ShowMessage.Width
                    Me.Label_ShowMessage_Shadow.Height = Me.Label_ShowMessage.Height
                    Me.Label_ShowMessage.Show()
                    Me.Label_ShowMessage_Shadow.Show()
                    Me.Update()
                    Started = True
                End If
                MyPlayer.Ctlcontrols.play()
                Timer_Media.Start()
                MediaLength = Me.MyPlayer.currentMedia.duration * 1000
            Else
                MediaLength = TotalLength
            End If
        End If
        ' A length still unknown is read by Timer_Media, which then shows the panel itself.
        If MediaLength > 0 Then
            SetGapType()

            ' The selection starts as the full media, so confirming without moving anything keeps
            ' the whole length.
            StartPos = 0
            EndPos = MediaLength
            ShowFractions()
            MoveObjects.Close()

            ShadeLeft.Width = 0
            Panel_SetLength.Show()
            SetLength_Shadow.Show()
            Me.SettingMediaStart = True
            ShowRequest(GetText(239, 0, False), "&OK", "", "", False, 0)

            ' Stops the muted playback and restores the saved volume.
            If IsYT = False Then
                MyPlayer.Ctlcontrols.stop()
                MyPlayer.settings.volume = CurrentVolume
            End If
            Marker.Left = ScaleUp(70, False)
            Button_ChangePos.Left = ScaleUp(40, False)
            DisableButtons()
            DisableMediaButtons()
            Me.Update()
        End If

    End Sub
    ''' <summary>
    ''' Chooses the spacing of the trigger scale from MediaLength: 90000 gives 3, 45000 and 60000
    ''' give 2, 30000 and below give 1.
    ''' </summary>
    Private Sub SetGapType()
        'Le pas visible dans la zone trigger
        If MediaLength > 60000 Then
            GapType = 3
        ElseIf MediaLength > 30000 And MediaLength < 60001 Then
            GapType = 2
        Else
            GapType = 1
        End If
    End Sub

#Region " Zone des boutons +1 et +0.5 "

    Private Sub Button_Plus10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Plus10.Click
        Buttons_Plus(10)
    End Sub
    Private Sub Button_Plus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Plus1.Click
        Buttons_Plus(1)

    End Sub
    Private Sub Button_Plus0_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Plus0_5.Click
        Buttons_Plus(0.5)

    End Sub

    ''' <summary>
    ''' Moves MSecs forward by TheUnit seconds, but never past TotalLength minus 10 s.
    ''' </summary>
    Private Sub Buttons_Plus(ByVal TheUnit As Single)

        Dim EndLength As Integer = TotalLength - 10000
        ' At or past that limit, nothing moves and there is only a beep.
        If MSecs >= EndLength Then
            Beep()
        Else
            Dim ThePos As Integer = TheUnit * 1000
            Dim newPos As Integer = MSecs + ThePos
            ' For TotalLength 120000 and MSecs 105000, +10 gives 115000, which is clamped to
            ' 110000.
            If newPos >= EndLength Then
                MSecs = EndLength
            Else
                MSecs = newPos
            End If

            If Me.IsYT Then
                ' The browser seek takes milliseconds, while the player's currentPosition takes
                ' seconds.
                BrowserExecute("tbfunction_htmlVideoControl('screen', 'seek'," & MSecs & ");")
                SetNewPos()
            Else
                AutoStop = True
                Timer_Media.Start()
                MyPlayer.Ctlcontrols.currentPosition = MSecs / 1000
                MyPlayer.Ctlcontrols.play()
            End If
            Marker.Left = PositionFromTime(MSecs)
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)
        End If
    End Sub

    ''' <summary>
    ''' Moves MSecs back by TheUnit seconds. When choosing the start it stops at 0, with anything at
    ''' or below 80 ms counted as 0. When choosing the end it stops at 20000 ms.
    ''' </summary>
    Private Sub Buttons_Minus(ByVal TheUnit As Single)
        Dim PosLimit As Integer
        If SettingMediaStart Then
            PosLimit = 80
        Else
            PosLimit = 20000 'let the media start 20 seconds before the end of the media
            ' While the end is being chosen, an MSecs of 0 stands for the end, so stepping starts
            ' 1 s before TotalLength; for 120000, -10 gives 109000.
            If MSecs = 0 Then
                MSecs = TotalLength - 1000
            End If
        End If

        ' When already at the limit, only MSecs is clamped and there is a beep; no seek is made
        ' and the Marker does not move.
        If MSecs <= PosLimit Then
            If SettingMediaStart Then
                MSecs = 0
            Else
                MSecs = PosLimit
            End If
            Beep()

        Else
            Dim ThePos As Integer = TheUnit * 1000
            Dim newPos As Integer = MSecs - ThePos

            If SettingMediaStart Then
                If newPos <= PosLimit Then
                    MSecs = 0
                Else
                    MSecs = newPos
                End If

            Else
                If newPos <= PosLimit Then
                    MSecs = PosLimit
                Else
                    MSecs = newPos
                End If
            End If

            If Me.IsYT Then
                BrowserExecute("tbfunction_htmlVideoControl('screen', 'seek'," & MSecs & ")")
                SetNewPos()

            Else
                AutoStop = True
                Timer_Media.Start()
                MyPlayer.Ctlcontrols.currentPosition = MSecs / 1000
                MyPlayer.Ctlcontrols.play()
            End If

            Marker.Left = PositionFromTime(MSecs)
            Button_ChangePos.Left = Marker.Left - ScaleUp(30, False)


        End If
    End Sub

    ''' <summary>
    ''' Places the Marker for MSecs and shades the part that falls outside the range on the side
    ''' being edited.
    ''' </summary>
    Private Sub SetNewPos()
        Marker.Left = Me.PositionFromTime(MSecs)
        Dim PosScale As Integer = Marker.Left
        ' The left shade's width is the Marker offset minus a fixed 70 pixels.
        PosScale = PosScale - 70
        If SettingMediaStart Then
            ShadeLeft.Width = PosScale
            ShadeLeft.Show()
        ElseIf SettingMediaEnd Then
            ShadeRight.Left = Marker.Left
            ShadeRight.Width = ScaleUp(737, False) - Marker.Left
            ShadeRight.Show()
        End If
    End Sub

    Private Sub Button_Minus10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Minus10.Click
        Buttons_Minus(10)

    End Sub
    Private Sub Button_Minus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Minus1.Click
        Buttons_Minus(1)

    End Sub
    Private Sub Button_Minus0_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Minus0_5.Click
        Buttons_Minus(0.5)
    End Sub

#End Region

    ''' <summary>
    ''' Unit is the number of pixels per millisecond across the scaled 657-pixel scale; 657 pixels
    ''' over 65700 ms gives 0.01.
    ''' </summary>
    Private Sub ShowNewLength()
        Unit = (ScaleUp(657, False)) / MediaLength
        ScaleStart = ScaleUp(70, False)
        SetGapType()
        ShowFractions()
    End Sub
    ''' <summary>
    ''' Runs in two phases, chosen by Label_SetLength: the first fixes StartPos, the second fixes
    ''' EndPos and recomputes MediaLength.
    ''' </summary>
    Private Sub Button_ConfirmLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ConfirmLength.Click
        If Label_SetLength.Text = GetText(100, 0, False) Then
            Dim Reply As String = ShowRequest(GetText(217, 1, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
            If Reply = GetText(180, 0, False) Then
                ' This reply takes the rest of the media as the selection without asking for an
                ' end.
                MediaLength = TotalLength - MSecs
                ' The start is here, and an MSecs of 0 sends the end branch to the end of the media.
                StartPos = MSecs
                SettingMediaStart = False
                MSecs = 0

                Label_SetLength.Text = GetText(149, 0, False)
                ' Re-entering the handler now takes the second phase, where MSecs 0 makes EndPos
                ' equal TotalLength.
                Button_ConfirmLength.PerformClick()
                Cursor = Cursors.Default
                Exit Sub
            Else
                StartPos = MSecs
                Label_SetLength.Text = GetText(149, 0, False)
                SettingMediaStart = False
                ShadeLeft.Width = 0
                ShadeLeft.Hide()
                Button_Last3Seconds.Show()
                Me.Update()
                ShowRequest(GetText(456, 0, False), "&OK", "", "", False, 0)

                If IsYT = False Then
                    GoEnd()
                Else
                    ' The browser-hosted media is placed 2 s before its end, with the Marker and
                    ' the right shade near the right edge.
                    MSecs = TotalLength - 2000
                    BrowserExecute("tbfunction_htmlVideoControl('screen', 'seek'," & MSecs & ");")
                    Marker.Left = ScaleUp(680, False)
                    Button_ChangePos.Left = ScaleUp(650, False)
                    ShadeRight.Left = Marker.Left
                    ShadeRight.Width = ScaleUp(737, False) - Marker.Left
                    ShadeRight.Show()
                End If

                SettingMediaEnd = True
            End If
        Else

            ' An untouched MSecs of 0 means the end was not moved, so the whole remaining media is
            ' kept.
            If MSecs <> 0 Then
                EndPos = MSecs
            Else
                EndPos = TotalLength
            End If

            GetMediaLength = False
            SettingMediaEnd = False
            Button_Last3Seconds.Hide()
            ShadeLeft.SendToBack()
            ShadeRight.SendToBack()
            ShadeLeft.Hide()
            ShadeRight.Hide()
            ShadeLeft.Width = 0
            ShadeRight.Width = 0
            ' For StartPos 5000 and EndPos 65000, MediaLength is 60000, which ShowNewLength maps
            ' onto the scale with GapType 2.
            MediaLength = EndPos - StartPos

            If IsYT Then
                BrowserExecute("tbfunction_pgTBObjSet('sharedActions', 'setEndPos'," & EndPos & " );")
                BrowserExecute("tbfunction_htmlVideoControl('screen', 'stop');")
                ShowButtonHide(True)
            End If
            ShowNewLength()

            Panel_SetLength.Hide()
            SetLength_Shadow.Hide()
            ' Stops the timer that belongs to the active back end.
            If IsYT = False Then
                Timer_Media.Stop()
            Else
                Timer_Media2.Stop()
            End If
            If IsYT = False Then
                MyPlayer.Ctlcontrols.stop()
            End If
            Cursor = Cursors.Default
            Me.Button_ChangePos.Cursor = Cursors.Hand
            If AllowGoEnd Then
                Me.Button_GoEnd.Enabled = True
            End If
            Button_Play.Enabled = True
            Button_GoStart.Enabled = True
            Button_Pause.Enabled = False
            Marker.Left = ScaleUp(70, False)
            Button_ChangePos.Left = ScaleUp(40, False)

            ' Non-FLV media is placed at StartPos: in seconds for the player, in milliseconds for
            ' the page. FLV media only sets FromStart.
            If FLV = False Then
                If IsYT = False Then
                    MyPlayer.Ctlcontrols.currentPosition = StartPos / 1000
                Else
                    BrowserExecute("tbfunction_htmlVideoControl('screen', 'currentTime'," & StartPos & ")")
                End If

            Else
                FromStart = True
            End If
            ResetToStart()
            SaveFile(0)
            Cursor = Cursors.Default
        End If

    End Sub

#End Region

#Region " Enregistrer la source lue "


    ''' <summary>
    ''' Copies the chosen source to MediaHome on the worker thread. CopyFile is called without
    ''' overwrite, so an existing destination file lands in the Catch.
    ''' </summary>
    Private Sub BackgroundWorkerCopyFile_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerCopyFile.DoWork

        Try
            My.Computer.FileSystem.CopyFile(NewFileName, MediaHome)
        Catch ex As Exception
            MsgBox("Error: The file was not copied.")
            ' Directory.Delete without the recursive flag removes FilesHome only if that folder is
            ' empty.
            IO.Directory.Delete(FilesHome)
        End Try
    End Sub

#End Region

#Region " Enregistrer les derniers trois secondes d'un média source et ajout d'un trigger Play "
    ''' <summary>
    ''' Plays the last seconds before the chosen end so the user can hear or see where the media
    ''' will stop.
    ''' </summary>
    Private Sub Button_Last3Seconds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Last3Seconds.Click
        EndPos = TimeFromPosition(Marker.Left)
        If IsYT = False Then
            'Normal media
            If MyPlayer.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
                ' A saved volume of 0 is replaced by 50 so the preview can be heard.
                If CurrentVolume = 0 Then
                    CurrentVolume = 50
                End If
                MyPlayer.settings.volume = CurrentVolume
                ' For EndPos 60000, playback starts at 57 seconds.
                Dim newPos As Double = EndPos - 3000
                Dim NewplayPosition As Double = newPos / 1000
                MyPlayer.Ctlcontrols.currentPosition = NewplayPosition
                MyPlayer.Ctlcontrols.play()
                Me.Started = True
                Timer_Media.Start()
            End If
        Else
            Stopped = False
            AutoStop = False
            ' The browser path takes the end from the right shade if one is shown; otherwise it
            ' takes the Marker and draws the shade there.
            If ShadeRight.Visible Then
                EndPos = TimeFromPosition(ShadeRight.Left)
            Else
                EndPos = TimeFromPosition(Marker.Left)
                ShadeRight.Left = Marker.Left
                ShadeRight.Width = ScaleUp(737, False) - Marker.Left
                ShadeRight.Show()
            End If
            ' The browser preview starts 3.5 s before EndPos and plays up to TotalLength.
            MyPos = EndPos - 3500
            MSecs = MyPos
            BrowserExecute("tbfunction_pgTBObjSet('sharedActions', 'play3Secs');")
            Timer_Media2.Start()
            BrowserExecute("tbfunction_htmlVideoControl('screen', 'playBetween','" & MyPos & "," & TotalLength & "');")
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Shows a notice, lets the user pick any file from OpenPersoFolder and hands it to AddDoc; a
    ''' cancelled dialog adds nothing.
    ''' </summary>
    Private Sub Button_Documents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Documents.Click

        ShowRequest(GetText(282, 1, False), "OK", "", "", False, 0)
        Me.OpenFileDialog1.Filter = GetText(283, 1, False) & " (*.*)|*.*"
        Me.OpenFileDialog1.InitialDirectory = OpenPersoFolder

        Dim MyReply As DialogResult = Me.OpenFileDialog1.ShowDialog()

        If MyReply = Windows.Forms.DialogResult.OK Then

            AddDoc(Me.OpenFileDialog1.FileName)

        End If

    End Sub

    Private Sub Button_Reception_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reception.Click
        ' Saves with mode 5; only SaveFile gives the number its meaning.
        SaveFile(5)
    End Sub

    ''' <summary>
    ''' The first click rewinds and saves with mode 3. The next click asks whether to start a new
    ''' exercise or to reload a media source of the same or the other type.
    ''' </summary>
    Private Sub Button_New2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_New2.Click
        If Saved = False Then
            Saved = True
            If MSecs > StartPos Then
                GoStart()
            End If

            Me.MSecs = 0
            SaveFile(3)
        Else
            Saved = False
            ' The three replies are compared by their text, so the button captions must match the
            ' strings used in the checks below.
            Dim Response As String = ShowRequest(GetText(210, 0, False), "Audio", GetText(212, 0, False), GetText(274, 0, False), False, 0)
            If Response = GetText(274, 0, False) Then
                NewExercise = True
                Transition(2)
            Else
                ' The trigger controls are hidden, not disposed, before a new source is opened.
                HideAll(False)
                If IsVideo Then

                    If Response = GetText(212, 0, False) Then
                        'Source type has not changed
                        If IsYT Then
                            BrowserExecute("tbfunction_htmlVideoControl('screen', 'unload');")

                        End If
                        OpenMediaFile()
                    Else
                        WasVideo = True
                        IsVideo = False
                        ShowFrontDoor()
                        SetToAudioOrVideo()
                        OpenMediaFile()
                    End If
                Else

                    ' For audio, the literal "Audio" reply keeps the type, and any other reply
                    ' switches to video.
                    If Response = "Audio" Then
                        'Source type has not changed
                        OpenMediaFile()
                    Else
                        WasVideo = False
                        IsVideo = True
                        ShowFrontDoor()
                        SetToAudioOrVideo()
                        OpenMediaFile()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The first click rewinds, saves with mode 2 and returns; the next click clears Saved and
    ''' opens a file.
    ''' </summary>
    Private Sub Button_Open2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open2.Click
        If Saved = False Then
            Saved = True
            If MSecs > StartPos Then
                GoStart()
            End If

            Me.MSecs = 0
            SaveFile(2)
            Exit Sub
        End If

        Saved = False
        OpenFile()
    End Sub

End Class
