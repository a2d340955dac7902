' Starts a new audio or video exercise from either a web link or a local file, creates its folder
' under saverep, language and teacher, and prepares the form and player for it. OpenMediaFile
' drives the dialogs, and both routes meet in PrepNewEx, which resets exercise state, lays out
' controls for audio, video or browser, points MyPlayer at MediaHome and mutes it. A YouTube link
' then hands over to Timer_PlayerLoading, and another link calls LoadPlayer directly. A local file
' is handled by BackgroundWorkerCopyFile, whose completion calls LoadPlayer to start playback and
' Timer_Media. PutBack restores the mode saved in WasVideo when the local-file route is abandoned.
Imports System.IO
Imports System.ComponentModel
Imports System.Threading
Imports ManagedWinapi
Imports ManagedWinapi.Accessibility
Imports ManagedWinapi.Windows


Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared together with Loaded and EndPos before the YouTube route hands control to
    ''' Timer_PlayerLoading.
    ''' </summary>
    Dim MediaLoaded As Boolean
    Dim Loaded As Boolean
    ''' <summary>
    ''' Value given to MyPlayer.URL. PrepNewEx sets it to its second argument when that contains
    ''' "//", and otherwise to FilesHome plus name plus extension.
    ''' </summary>
    Dim MediaHome As String
    Dim MediaLength As Long
    ''' <summary>
    ''' StartPos and MediaLength are zeroed by PrepNewEx for each new exercise.
    ''' </summary>
    Dim StartPos As Long
    Dim EndPos As Long
    ''' <summary>
    ''' Set True when LoadPlayer shows the loading message because AMPlayerRun is False.
    ''' </summary>
    Dim Started As Boolean
    Dim GetMediaLength As Boolean
    ''' <summary>
    ''' Copy of IsVideo taken before the file dialog, so that PutBack can restore the mode if the
    ''' user backs out.
    ''' </summary>
    Dim WasVideo As Boolean

    ''' <summary>
    ''' Player volume remembered by PrepNewEx just before it sets MyPlayer to 0.
    ''' </summary>
    Dim CurrentVolume As Byte


    ''' <summary>
    ''' Undoes an abandoned local-file attempt by restoring IsVideo first, so that SetToAudioOrVideo
    ''' and ShowAll rebuild the layout for the restored mode.
    ''' </summary>
    Private Sub PutBack()
        IsVideo = WasVideo
        SetToAudioOrVideo()
        ShowAll()
    End Sub

    ''' <summary>
    ''' Each answer counts as a cancel when it equals the cancel caption GetText(334), the literal
    ''' "Cancel" or Nothing.
    ''' </summary>
    Public Sub OpenMediaFile()
        Dim Message As String = ShowRequest(GetText(219, 1, False), GetText(220, 1, False), GetText(221, 1, False), GetText(334, 0, False), False, 0)
        If Message = GetText(334, 0, False) Or Message = "Cancel" Or Message = Nothing Then Exit Sub
        ' Link route. Video mode shows the YouTube help panel and audio mode shows the example
        ' label, and each mode gets its own prompt.
        If Message = GetText(221, 1, False) Then
            Dim Question As String
            If IsVideo Then
                Panel_YouTube.Show()
                Question = GetText(222, 1, False)
            Else
                Label_Example.Show()
                ExShadow.Show()
                Question = GetText(224, 1, False)
            End If
            Message = ShowAsk(Question, GetText(334, 0, False), "", False, False)
            If Not Message = "Cancel" And Not Message = GetText(334, 0, False) And Not Message = Nothing Then
                If Not Message = "Cancel" And Not Message = GetText(334, 0, False) And Not Message = Nothing Then
                    ' The input must contain both "http" and "://". Otherwise message 116 is shown
                    ' and the whole dialog restarts by calling OpenMediaFile again.
                    If InStr(Message, "http") > 0 And InStr(Message, "://") > 0 Then
                        ' A "//yout" link sets IsYT, which later makes PrepNewEx put Browser on
                        ' screen and makes OpenMediaFile start Timer_PlayerLoading instead of
                        ' calling LoadPlayer.
                        If InStr(Message, "//yout") > 0 Then
                            IsYT = True
                            ' A link longer than 30 characters gets an extra confirmation whose
                            ' text has "$" replaced by the cancel caption. Cancelling it restarts
                            ' from the first question.
                            If Message.Length > 30 Then
                                Dim ToSay As String = GetText(474, 1, False)
                                ToSay = ToSay.Replace("$", GetText(334, 0, False))
                                Message = ShowRequest(ToSay, GetText(90, 0, False), GetText(334, 0, False), "", False, 0)
                                If Message = "Cancel" Or Message = GetText(334, 0, False) Or Message = Nothing Then
                                    OpenMediaFile()
                                    Exit Sub
                                End If
                            End If
                        End If

                        ' This local ExName shadows the form-level ExName that PrepNewEx assigns.
                        MediaHome = Message
                        Dim ExName As String = ""
                        Dim NewFolderGoodName As Boolean = Nothing
                        Dim Slash As Byte
                        DoitAgain:
                        NewFolderGoodName = False
Buildclean:
                        ' Control returns here through GoTo Buildclean until a name is accepted.
                        ' Cancelling hides the link helpers and leaves without creating anything.
                        ExName = ShowAsk(GetText(378, 0, False), GetText(334, 0, False), "", False, False)
                        If ExName = "Cancel" Or ExName = Nothing Or ExName = GetText(334, 0, False) Then
                            Panel_YouTube.Hide()
                            Label_Example.Hide()
                            ExShadow.Hide()
                            Exit Sub
                        End If
                        ' NewFolderGoodName becomes True only when CheckForbidden returns 1.
                        ' Otherwise the prompt repeats.
                        Slash = CheckForbidden(ExName)
                        If Slash = -1 Then
                            Exit Sub
                        ElseIf Slash = 1 Then
                            NewFolderGoodName = True
                        End If
                        If NewFolderGoodName = True Then
                            ' An existing folder sends the name through NewName to get an
                            ' alternative. A new name needs an explicit yes (caption 190), and the
                            ' question gets a leading "¿" when DefaultLanguage is ESPAÑOL.
                            If Directory.Exists(saverep & language & "\" & teacher & "\" & ExName) = True Then
                                ExName = NewName(saverep & language & "\" & teacher & "\", ExName, False)
                                If ExName = "Cancel" Then
                                    Panel_YouTube.Hide()
                                    Label_Example.Hide()
                                    ExShadow.Hide()
                                    Exit Sub
                                End If
                            Else
                                If DefaultLanguage = "ESPAÑOL" Then
                                    Message = ShowRequest("¿" & ExName & " " & GetText(130, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                                Else
                                    Message = ShowRequest(ExName & " " & GetText(130, 0, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                                End If
                                If Not Message = GetText(190, 0, False) Then
                                    NewFolderGoodName = False
                                End If
                            End If
                        End If
                        If NewFolderGoodName = True Then
                            ' If creating this folder throws, message 124 is shown and nothing
                            ' else changes.
                            FilesHome = saverep & language & "\" & teacher & "\" & ExName & "\"
                            Try
                                Directory.CreateDirectory(FilesHome)
                            Catch ex As Exception
                                ShowRequest(GetText(124, 0, False), "&OK", "", "", False, 0)
                                Exit Sub
                            End Try
                            Me.Cursor = Cursors.WaitCursor
                            DisableButtons()
                            ' A link contains "//", so PrepNewEx keeps it as MediaHome instead of
                            ' building a file path from it.
                            PrepNewEx(ExName, MediaHome)
                            ' YouTube content is left to Timer_PlayerLoading, while any other link
                            ' goes straight to LoadPlayer.
                            If IsYT = True Then
                                Loaded = False
                                MediaLoaded = False
                                EndPos = 0
                                Timer_PlayerLoading.Start()
                            Else
                                LoadPlayer(True)
                            End If
                        Else
                            GoTo Buildclean
                        End If
                    Else
                        ShowRequest(GetText(116, 1, False), "&OK", "", "", False, 0)
                        OpenMediaFile()
                        Exit Sub
                    End If
                Else
                    Panel_YouTube.Hide()
                End If
            Else
                Panel_YouTube.Hide()
                Label_Example.Hide()
                ExShadow.Hide()
            End If
        Else
            Dim FileName As String = ""
            Dim TempName As String = GetText(409, 0, False)
            Dim Filter As String
            Dim Ext As String
            Dim Dialog As OpenFileDialog
            WasVideo = IsVideo
            If IsVideo = True Then
                OpenFileDialog2.Title = GetText(553, 0, False)
                Filter = OpenFileDialog2.Filter
                ' The designer filter loses its first 15 characters and gains a localized label.
                ' English and German put the type word before TempName, and other languages put
                ' the lowercased type after it.
                Filter = Filter.Substring(15, Filter.Length - 15)
                Ext = GetText(212, 0, False)
                Dialog = OpenFileDialog2
            Else
                OpenFileDialog3.Title = GetText(554, 0, False)
                Filter = OpenFileDialog3.Filter
                Filter = Filter.Substring(15, Filter.Length - 15)
                Ext = "Audio"
                Dialog = OpenFileDialog3
            End If
            With Dialog
                If InStr(DefaultLanguage, "ENGLISH") > 0 Or DefaultLanguage = "DEUTSCH" Then
                    Filter = Ext & " " & TempName & " " & Filter
                Else
                    Ext = Ext.ToLower
                    Filter = TempName & " " & Ext & " " & Filter
                End If


                .Filter = Filter
                ' Asks where the dialog should start: caption 389 chooses the teacher folder under
                ' saverep, and the other answer chooses OpenPersoFolder. Cancelling calls PutBack
                ' only while Button_Animation is hidden.
                Message = ShowRequest(GetText(387, 0, False), GetText(389, 0, False), GetText(390, 0, False), "", False, 0)
                If Message = "Cancel" Or Message = Nothing Then
                    If Not Button_Animation.Visible Then
                        PutBack()
                        Exit Sub
                    End If
                Else
                    If Message = GetText(389, 0, False) Then
                        .InitialDirectory = saverep & language & "\" & teacher
                    Else
                        .InitialDirectory = OpenPersoFolder
                    End If
                    If Message = "Cancel" Or Message = Nothing Then
                        If Not Button_Animation.Visible Then
                            PutBack()
                            Exit Sub
                        End If
                    Else
                        If Message = GetText(389, 0, False) Then
                            .InitialDirectory = saverep & language & "\" & teacher
                        Else
                            .InitialDirectory = OpenPersoFolder
                        End If
                        If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            FileName = .FileName
                            NewFileName = FileName
                            Dim Ext1 As String = FileName
                            ' The last four characters are taken as the extension, so
                            ' "C:\m\song.mp3" gives ".mp3" and Name1 "C:\m\song". This assumes a
                            ' dot followed by three letters.
                            Dim ExtX As String = Ext1.Substring(Ext1.Length - 4, 4)
                            Dim Name1 As String = Ext1.Substring(0, Ext1.Length - 4)
                            Dim Ct As Integer = Name1.Length - 1
                            Dim Iteration As Byte
                            ' Walks back from the end to the last path separator, counting characters.
                            ' For "C:\m\song", Ct stops at index 3 and Iteration reaches 4, so
                            ' Substring(4, 4) gives "song".
                            Do Until Name1(Ct) = Path.DirectorySeparatorChar
                                Ct = Ct - 1
                                Iteration = Iteration + 1
                            Loop
                            Name1 = Name1.Substring(Ct + 1, Iteration)

                            Dim SmallName As String = Name1
                            ' SmallName keeps the name as chosen for the message below, while
                            ' Name1 is cleaned by ReplaceForbidden and then passed through
                            ' NewName.
                            Name1 = ReplaceForbidden(Name1)

                            Name1 = NewName(saverep & language & "\" & teacher, Name1, True)
                            If Name1 = "Cancel" Or Name1 = Nothing Then
                                If Not Button_Animation.Visible Then
                                    PutBack()
                                    Exit Sub
                                End If
                            Else

                                ' For "song" this is saverep & language\teacher\song\. A creation
                                ' failure shows message 124 and calls PutBack.
                                FilesHome = saverep & language & "\" & teacher & "\" & Name1 & "\"
                                Try
                                    Directory.CreateDirectory(FilesHome)
                                    Sleep(500)
                                Catch ex As Exception
                                    ShowRequest(GetText(124, 0, False), "&OK", "", "", False, 0)
                                    PutBack()
                                    Exit Sub
                                End Try
                                ' When cleaning or NewName changed the name, the message also
                                ' names the file as Name1 plus ExtX.
                                If SmallName & ExtX <> Name1 & ExtX Then
                                    Message = ShowRequest(GetText(391, 0, False) & " " & SmallName & ExtX & " " & GetText(392, 0, False) & " " & language & "\" & teacher & "\" & Name1 & " " & GetText(393, 0, False) & " " & Name1 & ExtX, "&OK", GetText(334, 0, False), "", False, 0)
                                Else
                                    Message = ShowRequest(GetText(391, 0, False) & " " & SmallName & ExtX & " " & GetText(392, 0, False) & " " & language & "\" & teacher & "\" & Name1, "&OK", GetText(334, 0, False), "", False, 0)
                                End If
                                If Message = GetText(334, 0, False) Or Message = Nothing Or Message = "Cancel" Then
                                    ' Declining removes the folder created just above before
                                    ' backing out.
                                    Directory.Delete(FilesHome)
                                    If Not Button_Animation.Visible Then
                                        PutBack()
                                        Exit Sub
                                    End If
                                Else
                                    ' MediaHome becomes FilesHome & Name1 & ExtX, for example
                                    ' ...\song\song.mp3. Timer_PlayerLoading starts before the
                                    ' worker, and the worker's completion calls LoadPlayer.
                                    PrepNewEx(Name1, ExtX)
                                    DisableButtons()
                                    ShowPleaseWait(GetText(279, 0, False))
                                    Timer_PlayerLoading.Start()
                                    BackgroundWorkerCopyFile.RunWorkerAsync()
                                End If
                            End If
                        Else
                            If Not Button_Animation.Visible Then
                                PutBack()
                            End If
                        End If
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Resets per-exercise state and the layout for the exercise named TheName. The second argument
    ''' is either a link, recognised by "//", or an extension such as ".mp3" that is appended to
    ''' FilesHome &amp; TheName.
    ''' </summary>
    Private Sub PrepNewEx(ByVal TheName As String, ByVal TheExtension As String)
        ExName = TheName
        HideAll(True)
        ShowButtonHide(False)
        If InStr(TheExtension, "//") > 0 Then
            MediaHome = TheExtension
        Else
            MediaHome = FilesHome & TheName & TheExtension
        End If

        Marker.BringToFront()
        Button_ChangePos.BringToFront()
        R2L = 0
        ' HoldCode pairs the name with its distribution code as "name|code".
        Dim Distrib As String = CreateDistributionCode(ExName, False, Nothing)
        HoldCode = ExName & "|" & Distrib
        Me.Text = "Médiacours - " & ExName
        Dtype = 1
        Me.Update()
        MyPlayer.URL = MediaHome

        ExName = TheName
        TriggerTotal = 0
        ' The trigger table restarts empty: TriggerTotal is 0 and Triggers is resized to indices
        ' 0–255 by 0–4.
        ReDim Triggers(255, 4)
        StartPos = 0
        MediaLength = 0
        UseLanguage = False
        If IsVideo = True Then
            ExType = "video"
        Else
            ExType = "audio"
        End If
        ActionCode = False
        Panel_Bottom_Section.Hide()
        Object_Base.Show()
        Panel_Bottom_Section.Top = ScaleUp(800, True)
        Timer_Animation.Enabled = False
        Button_Animation.Hide()
        Speech.Hide()
        Panel_Buttons_Top.Show()
        Panel_Buttons_Bottom.Show()
        Button_Animation.Top = ScaleUp(800, True)
        ' Video shows VideoBase. A YouTube link moves Browser on screen to Left 13 and does not
        ' show MyPlayer, while the other cases park Browser at -600. Audio shows the round panel
        ' and hides the video controls.
        If IsVideo = True Then
            Panel_RoundShape.Hide()
            VideoBase.Show()
            If IsYT = False Then
                Browser.Left = -600
                MyPlayer.Show()
            Else
                Browser.Left = 13
            End If

            Button_Shadow.Show()
        Else
            Browser.Left = -600
            Panel_RoundShape.Show()
            VideoBase.Hide()
            MyPlayer.Hide()
            Button_Shadow.Hide()
        End If
        Panel_YouTube.Hide()
        ExShadow.Hide()
        Label_Example.Hide()
        ' The volume is remembered and then set to 0, so loading starts silent.
        CurrentVolume = MyPlayer.settings.volume
        MyPlayer.settings.volume = 0
    End Sub

    ''' <summary>
    ''' Raised on the UI thread once the copy worker finishes, and continues the local-file route
    ''' with LoadPlayer.
    ''' </summary>
    Private Sub BackgroundWorkerCopyFile_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerCopyFile.RunWorkerCompleted
        LoadPlayer()
    End Sub
    ''' <summary>
    ''' Final loading step shared by non-YouTube links and the copy completion. It clears
    ''' NewFileName, shows messages 500 and 169 in turn, masks the buttons, and then starts MyPlayer
    ''' and Timer_Media.
    ''' </summary>
    Private Sub LoadPlayer(Optional ByVal NoReply As Boolean = False)
        NewFileName = Nothing
        Instructions_Shadow.Hide()
        Instructions.Hide()
        EndProgress2()
        ShowRequest(GetText(500, 0, False), "&OK", "", "", False, 0)
        ShowRequest(GetText(169, 0, False), "&OK", "", "", False, 0)
        Button_Mask.BringToFront()
        Button_Mask.Show()
        Marker.Hide()
        Button_ChangePos.Hide()
        Me.Update()
        If AMPlayerRun = False Then
            Timer_PlayerLoading.Start()
            Dim osinfo As String = Environment.OSVersion.ToString
            ' When AMPlayerRun is False, Timer_PlayerLoading also starts and a loading message is
            ' shown, with its shadow resized to match. An OS version string containing "6.0" adds
            ' the second part of text 275.
            If InStr(osinfo, "6.0") > 0 Then
                Label_ShowMessage.Text = GetText(275, 0, False) & " " & GetText(275, 1, False)
            Else
                Label_ShowMessage.Text = GetText(275, 0, False)
            End If

            Label_ShowMessage_Shadow.Width = Label_ShowMessage.Width
            Label_ShowMessage_Shadow.Height = Label_ShowMessage.Height
            Label_ShowMessage.Show()
            Label_ShowMessage_Shadow.Show()
            Me.Update()
            Started = True
        End If
        GetMediaLength = False
        DisableButtons()
        ShowPleaseWait(GetText(279, 0, False))
        MyPlayer.Ctlcontrols.play()
        Timer_Media.Start()
    End Sub
    ''' <summary>
    ''' The Open button calls OpenFile, not OpenMediaFile.
    ''' </summary>
    Private Sub Button_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Open.Click
        OpenFile()
    End Sub
End Class
