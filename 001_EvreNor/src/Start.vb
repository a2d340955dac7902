' Runs the start screen's access flow: the click handler copies the language's scheme files if
' they are missing, lists each folder under saverep as a subject, and adds a CurrentYear folder to
' each subject that lacks one, with an optional purge of last year's. The user then picks a
' subject, which becomes language, and GetUSBFolder checks removable or mounted media for a
' Branelio folder, sets USB_OK and, with the user's consent, builds teacher and language folders
' through Choose_USBDrive. Each path that reaches the console goes through GoNextpage, which
' records this window's placement, shows Teacher_Console and hides this form. UserSelectList's
' list box is shared: it is filled first with subjects and then with drives, and the chosen entry
' comes back through Label_Test.
Imports System.IO

Partial Public Class Start
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox_Sorter As System.Windows.Forms.ListBox
    Friend WithEvents Button_Access As System.Windows.Forms.Button
    ''' <summary>
    ''' Carries the UserSelectList dialog's answer: after ShowDialog the chosen entry is read from
    ''' its Text, and empty text means no choice. It is cleared after each read so a stale choice is
    ''' not taken the next time.
    ''' </summary>
    Friend WithEvents Label_Test As System.Windows.Forms.Label
    Friend WithEvents Instructions_Shadow As System.Windows.Forms.Button
    Friend WithEvents Instructions As System.Windows.Forms.Label

    ''' <summary>
    ''' Hides the instruction overlay and shows a wait cursor while folders are scanned and copied.
    ''' </summary>
    Private Sub Button_Access_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Access.Click
        Instructions_Shadow.Hide()
        Instructions.Hide()
        Button_Access.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.WaitCursor


        'Check if the scheme file exists
        If Not System.IO.File.Exists(ProgDataFolder & "\branelio\rscheme.hen") Then
            ' A failed copy is swallowed, so the subject listing below still runs.
            Try
                If DefaultLanguage = "FRANÇAIS" Then
                    System.IO.File.Copy(Application.StartupPath & "\Headings\rschemeFR.hen", ProgDataFolder & "\branelio\rscheme.hen", True)
                    System.IO.File.Copy(Application.StartupPath & "\Headings\sschemeFR.hen", ProgDataFolder & "\branelio\sscheme.hen", True)
                ElseIf DefaultLanguage = "ENGLISH" Or DefaultLanguage = "ENGLISH_US" Then
                    System.IO.File.Copy(Application.StartupPath & "\Headings\rschemeEN.hen", ProgDataFolder & "\branelio\rscheme.hen", True)
                    System.IO.File.Copy(Application.StartupPath & "\Headings\sschemeEN.hen", ProgDataFolder & "\branelio\sscheme.hen", True)
                ElseIf DefaultLanguage = "ITALIANO" Then
                    System.IO.File.Copy(Application.StartupPath & "\Headings\rschemeIT.hen", ProgDataFolder & "\branelio\rscheme.hen", True)
                    System.IO.File.Copy(Application.StartupPath & "\Headings\sschemeIT.hen", ProgDataFolder & "\branelio\sscheme.hen", True)
                ElseIf DefaultLanguage = "ESPAÑOL" Then
                    System.IO.File.Copy(Application.StartupPath & "\Headings\rschemeES.hen", ProgDataFolder & "\branelio\rscheme.hen", True)
                    System.IO.File.Copy(Application.StartupPath & "\Headings\sschemeES.hen", ProgDataFolder & "\branelio\sscheme.hen", True)
                ElseIf DefaultLanguage = "DEUTSCH" Then
                    System.IO.File.Copy(Application.StartupPath & "\Headings\rschemeDE.hen", ProgDataFolder & "\branelio\rscheme.hen", True)
                    System.IO.File.Copy(Application.StartupPath & "\Headings\sschemeDE.hen", ProgDataFolder & "\branelio\sscheme.hen", True)
                End If
            Catch ex As Exception

            End Try
        End If


        ' Each subfolder of saverep is one subject, and the chosen name is later stored in
        ' language. With zero folders the Else branch offers to add a subject instead.
        UserSelectList.ListBox_UserSelect.Items.Clear()
        Dim subdirectoryEntries As String() = System.IO.Directory.GetDirectories(saverep)
        If subdirectoryEntries.Length > 0 Then
            ' The year from GetLastYear names the folder to look for in each subject when offering
            ' deletion.
            Dim thisyear As String = GetLastYear()
            ' response starts as Nothing, so the deletion question is asked at most once, and the
            ' first answer is reused for every later subject in the loop.
            Dim response As String = Nothing
            Button_Access.Cursor = Cursors.WaitCursor
            Me.Cursor = Cursors.WaitCursor

            'Add all user names Into the collection
            UserSelectList.ListBox_UserSelect.Items.Clear()
            Dim i As Integer

            For i = 0 To subdirectoryEntries.Length - 1
                Dim thissize1 As String = subdirectoryEntries(i).Trim()
                ' Keeps only the last path segment, so saverep\Math gives "Math".
                thissize1 = System.IO.Path.GetFileName(thissize1)

                UserSelectList.ListBox_UserSelect.Items.Add(thissize1)

                ' Only subjects without a CurrentYear folder get one and a deletion check, so
                ' subjects already rolled over are left alone. The cursor is reset first because a
                ' dialog may follow.
                If Not System.IO.Directory.Exists(saverep & "\" & thissize1 & "\" & CurrentYear) Then
                    Button_Access.Cursor = Cursors.Hand
                    Me.Cursor = Cursors.Default
                    System.IO.Directory.CreateDirectory(saverep & "\" & thissize1 & "\" & CurrentYear)

                    'Delete last year
                    If System.IO.Directory.Exists(saverep & "\" & thissize1 & "\" & thisyear) Then
                        If response = Nothing Then
                            Dim line1 As String = GetText(276, 1, False)
                            ' Puts the year into the question text at the "$" marker.
                            line1 = line1.Replace("$", thisyear)
                            response = ShowRequest(line1, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                        End If
                        ' Deletes only when the answer equals the text passed as the first choice.
                        ' The folder is removed permanently, not sent to the recycle bin.
                        If response = GetText(190, 0, False) Then
                            My.Computer.FileSystem.DeleteDirectory(saverep & "\" & thissize1 & "\" & thisyear, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        End If
                    End If
                End If

            Next
            ' The cursor is reset and Label_Test is emptied before the dialog, so old text cannot
            ' be read as a choice.
            Button_Access.Cursor = Cursors.Hand
            Me.Cursor = Cursors.Default
            Label_Test.Text = Nothing

            ' With two or more subjects the user picks one. Closing the picker without a choice
            ' exits here, without going to the console.
            If UserSelectList.ListBox_UserSelect.Items.Count > 1 Then

                UserSelectList.Text = GetText(74, 1, False)
                UserSelectList.ShowDialog()

                If Label_Test.Text <> Nothing Then
                    language = Label_Test.Text
                    Label_Test.Text = Nothing
                Else
                    Exit Sub
                End If

            Else
                ' Exactly one subject, which exists because the loop added one entry per folder
                ' and Length > 0, is taken without asking.
                language = UserSelectList.ListBox_UserSelect.Items(0)
                UserSelectList.ListBox_UserSelect.Items.Clear()
            End If
            Teacher_Console.Panel_Overlay2.Show()

            GetUSBFolder()
        Else
            'Show add subjects screen
            Dim addResponse As String = ShowRequest(GetText(75, 1, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
            ' No subject folders exist yet, so AddSubject runs only if the user gives the first
            ' answer.
            If addResponse = GetText(190, 0, False) Then
                AddSubject()
            Else
                Button_Access.Cursor = Cursors.Hand
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub


    ''' <summary>
    ''' Looks for a portable drive carrying this teacher's data, sets USB_OK and Drive_Name, and
    ''' syncs the year and grade settings from the drive before always ending in GoNextpage.
    ''' </summary>
    Private Sub GetUSBFolder()

        Button_Access.Cursor = Cursors.Hand
        Me.Cursor = Cursors.Default

        Dim inifile As New IniFile(ProgDataFolder & "\branelio\branelio.ini")

        ' The drive check runs when the ini value is "Yes" or Nothing. VB's string comparison with
        ' Nothing also matches "", so an empty value counts too. Any other value goes straight to
        ' the console without touching USB_OK.
        If inifile.GetString("Settings", "USB", Nothing) = "Yes" Or inifile.GetString("Settings", "USB", Nothing) = Nothing Then
            Dim Response As String = Nothing
            Dim label As String = Nothing
            UserSelectList.ListBox_UserSelect.Items.Clear()
            ListBox_Sorter.Items.Clear()

            'Get USB Drive letter
            Dim allMyDrives As DriveInfo() = DriveInfo.GetDrives()
            Dim dr As DriveInfo
            Dim Partition_Found As Boolean
            Dim Folder_Found As Boolean
            Dim Folder_Drive As String = Nothing
            For Each dr In allMyDrives
                ' Under Linux a removable drive is mounted under /media or /run/media, and Mono
                ' reports it as fixed.
                If (dr.DriveType = DriveType.Removable Or dr.Name.StartsWith("/media/") Or dr.Name.StartsWith("/run/media/")) And dr.IsReady = True Then
                    ' 1474560 bytes is 1440 × 1024, a 1.44 MB floppy. Drives with less free space
                    ' are neither listed nor counted as found.
                    If dr.AvailableFreeSpace > 1474560 Then ' > 1.44Mb
                        ' Partition_Found is set before anything that can throw, so a drive that
                        ' fails later in this block still counts as found.
                        Try
                            Partition_Found = True
                            'get volume label
                            label = Nothing
                            If dr.VolumeLabel <> Nothing Then
                                label = dr.VolumeLabel
                            End If
                            ' After the loop, Drive_Name holds the first drive with a Branelio folder,
                            ' or else the last qualifying drive, and that is the letter shown in the
                            ' prompt when no Branelio folder is found.
                            Drive_Name = dr.Name
                            ' Keeps the root with its separator, e.g. "E:\" or "/media/u/KEY/",
                            ' because later paths append "Branelio" directly after it.
                            Drive_Name = Drive_Name.TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
                            ' An entry reads like "E:\ (LABEL)", and Choose_USBDrive later cuts it
                            ' back to the root.
                            If label <> Nothing Then
                                UserSelectList.ListBox_UserSelect.Items.Add(Drive_Name & " (" & label & ")")
                            Else
                                UserSelectList.ListBox_UserSelect.Items.Add(Drive_Name)
                            End If

                            If System.IO.Directory.Exists(Drive_Name & "Branelio") Then
                                ' Folder_Drive keeps only the first drive that has the folder,
                                ' even if later drives also have one.
                                If Folder_Found = False Then
                                    Folder_Drive = Drive_Name
                                End If
                                Folder_Found = True
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next
            ' Restores Drive_Name, which the loop left on the last qualifying drive, to the first
            ' drive with a Branelio folder.
            If Folder_Found = True Then
                Drive_Name = Folder_Drive
            End If

            'if no Drive is found
            If Partition_Found = False Then

                ' No usable drive: the console opens with USB_OK False and nothing is created.
                USB_OK = False
                GoNextpage()
                Exit Sub
            End If

            'If Branelio directory is not present
            If Folder_Found = False Then

                Dim line As String = GetText(76, 1, False)
                ' Strips trailing separators and colons for the message, so "E:\" shows as "E" and
                ' "/media/u/KEY/" as "/media/u/KEY".
                Dim letter = Drive_Name.TrimEnd("\"c, "/"c, ":"c)
                line = line.Replace("$", letter)
                Response = ShowRequest(line, GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                If Response = GetText(190, 0, False) Then
                    'Choose USB Drive
                    Dim i As Byte
                    ' With several drives listed the user chooses one; with a single entry it is
                    ' used directly.
                    If UserSelectList.ListBox_UserSelect.Items.Count > 1 Then
                        i = Choose_USBDrive(False)
                    Else
                        i = Choose_USBDrive(True)
                    End If
                    ' For a Byte, Nothing means 0, so a cancelled choice from Choose_USBDrive
                    ' gives USB_OK False.
                    If i = Nothing Then
                        USB_OK = False
                    Else
                        USB_OK = True
                    End If
                    GoNextpage()
                Else
                    GoNextpage()
                End If
                Exit Sub
            End If

            ' The drive has a Branelio folder but none for this teacher, so the user is asked
            ' before one is created.
            If System.IO.Directory.Exists(Drive_Name & "Branelio\" & teacher) = False Then

                ' Declining here sets USB_OK False, while accepting creates the folders through
                ' Choose_USBDrive.
                Response = ShowRequest(GetText(77, 1, False), GetText(190, 0, False), GetText(180, 0, False), "", False, 0)
                If Response = GetText(190, 0, False) Then
                    'Choose USB Drive
                    Dim i As Byte
                    If UserSelectList.ListBox_UserSelect.Items.Count > 1 Then
                        i = Choose_USBDrive(False)
                    Else
                        i = Choose_USBDrive(True)
                    End If
                    If i = Nothing Then
                        USB_OK = False
                    Else
                        USB_OK = True
                    End If
                    GoNextpage()
                Else
                    USB_OK = False
                    GoNextpage()
                End If

            Else

                ' A drive that already has this teacher's folder is accepted without asking.
                USB_OK = True

                ' The preps folder is created only together with a missing language folder, not on
                ' its own.
                If System.IO.Directory.Exists(Drive_Name & "Branelio\" & teacher & "\" & language) = False Then
                    System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher & "\" & language)
                    System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher & "\" & language & "\preps")
                End If

                'Try getting Grade from USB
                Dim Grade As String = Nothing
                ' With no CurrentYear yet, the year comes from the drive's month1.dat. The grade
                ' comes from its Grade.dat, and both are written to the ini so local settings
                ' follow the drive.
                If CurrentYear = Nothing Then
                    If System.IO.File.Exists(Drive_Name & "Branelio\" & teacher & "\" & language & "\month1.dat") Then
                        Dim thismonth1 As String = ReadThisFile(Drive_Name & "Branelio\" & teacher & "\" & language & "\month1.dat", False)

                        thismonth1 = thismonth1.Trim()
                        GetCurrentYear(thismonth1)
                        System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear)
                        Grade = ReadThisFile(Drive_Name & "Branelio\" & teacher & "\" & language & "\Grade.dat", False)
                        Grade = Grade.Trim()
                        GradeSystem = Grade
                        inifile.WriteString("Settings", "month1", thismonth1)
                        inifile.WriteString("Settings", "grade", Grade)
                    End If
                Else
                    'Check last year
                    Dim thisyear = CurrentYear
                    ' thisyear keeps the year from before GetCurrentYear runs. If the drive's
                    ' month1 yields a different CurrentYear, the new year folder is made and
                    ' month1 and grade are copied into the ini.
                    Dim thismonth1 As String = ReadThisFile(Drive_Name & "Branelio\" & teacher & "\" & language & "\month1.dat", False)
                    ' Empty text from month1.dat leaves CurrentYear and the ini untouched.
                    If thismonth1 <> Nothing Then
                        thismonth1 = thismonth1.Trim()
                        GetCurrentYear(thismonth1)

                        If thisyear <> CurrentYear Then
                            System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear)
                            Grade = ReadThisFile(Drive_Name & "Branelio\" & teacher & "\" & language & "\Grade.dat", False)
                            Grade = Grade.Trim()
                            GradeSystem = Grade
                            inifile.WriteString("Settings", "month1", thismonth1)
                            inifile.WriteString("Settings", "grade", Grade)
                        End If

                    End If
                End If


                'Check last year
                Dim thisyear2 As String = GetLastYear()
                ' Unlike the local purge in the click handler, last year's folder on the drive is
                ' deleted without asking.
                Dim path As String = Drive_Name & "Branelio\" & teacher & "\" & language & "\" & thisyear2

                If System.IO.Directory.Exists(path) Then

                    My.Computer.FileSystem.DeleteDirectory(path, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)

                End If

                'Check for differences between saverep and USB drive

                Dim subdirectoryEntries As String() = System.IO.Directory.GetDirectories(saverep)
                Dim subdirectoryEntries2 As String() = System.IO.Directory.GetDirectories(Drive_Name & "Branelio\" & teacher)
                Dim i As Integer
                Dim size As Integer
                Dim currentUser As String
                Dim currentUser2 As String
                Dim Also_Found As Boolean

                ' Reduces each local subject path to its bare folder name, in place, so it can be
                ' compared with names from the drive.
                For i = 0 To subdirectoryEntries.Length - 1
                    currentUser = subdirectoryEntries(i).Trim()
                    currentUser = System.IO.Path.GetFileName(currentUser)
                    subdirectoryEntries(i) = currentUser
                Next
                ' For each folder under the teacher on the drive, searches the local subject names
                ' and stops at the first match.
                For size = 0 To subdirectoryEntries2.Length - 1
                    Also_Found = False
                    currentUser2 = subdirectoryEntries2(size).Trim()
                    currentUser2 = System.IO.Path.GetFileName(currentUser2)
                    For i = 0 To subdirectoryEntries.Length - 1

                        If currentUser2 = subdirectoryEntries(i).Trim() Then
                            Also_Found = True
                            Exit For
                        End If
                    Next
                Next
                GoNextpage()
            End If
        Else
            ' The drive check is off in the ini, so the console opens directly.
            GoNextpage()
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 if the user cancels the drive choice. Otherwise it builds the
    ''' Branelio\teacher\language\preps chain on the drive and returns 1.
    ''' </summary>
    Private Function Choose_USBDrive(ByVal OneDriveOnly As Boolean)

        ' With several drives, the picker dialog is titled and prompted for a drive choice.
        ' Closing it without a choice returns 0 and creates nothing.
        If OneDriveOnly = False Then
            UserSelectList.Text = GetText(482, 0, False)
            UserSelectList.ListType = 1
            UserSelectList.TextBox_Request.Text = GetText(481, 0, False)
            Label_Test.Text = Nothing
            UserSelectList.ShowDialog()

            If Label_Test.Text <> Nothing Then
                Drive_Name = Label_Test.Text
                Label_Test.Text = Nothing
            Else
                Return 0
            End If
        Else
            ' A single drive is taken from the list without a dialog, and the list is cleared.
            Drive_Name = UserSelectList.ListBox_UserSelect.Items(0)
            UserSelectList.ListBox_UserSelect.Items.Clear()
        End If

        ' Entries in the list may read "E:\ (LABEL)" (under Mono the label is the mount path), and
        ' cutting before the " (" that follows the root strips the label so only the root remains.
        Drive_Name = Drive_Name.Substring(0, InStr(Drive_Name & " (", IO.Path.DirectorySeparatorChar & " ("))
        ' Cursor.Current shows a wait cursor only while the folders below are being created.
        Cursor.Current = Cursors.WaitCursor

        ' Builds Branelio\teacher\language\preps one level at a time, creating only the levels
        ' that are missing.
        If Not System.IO.Directory.Exists(Drive_Name & "Branelio") Then
            System.IO.Directory.CreateDirectory(Drive_Name & "Branelio")
        End If

        If Not System.IO.Directory.Exists(Drive_Name & "Branelio\" & teacher) Then
            System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher)
        End If

        If Not System.IO.Directory.Exists(Drive_Name & "Branelio\" & teacher & "\" & language) Then
            System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher & "\" & language)
        End If

        If Not System.IO.Directory.Exists(Drive_Name & "Branelio\" & teacher & "\" & language & "\preps") Then
            System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher & "\" & language & "\preps")
        End If


        ' A year folder is added only when CurrentYear is known. An empty CurrentYear skips it.
        If CurrentYear <> Nothing Then
            If Not System.IO.Directory.Exists(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear) Then
                System.IO.Directory.CreateDirectory(Drive_Name & "Branelio\" & teacher & "\" & language & "\" & CurrentYear)
            End If
        End If

        Cursor.Current = Cursors.Default
        ' The function has no As clause, so it returns Object, and callers compare it with 0 or
        ' assign it to a Byte.
        Return 1

    End Function

    ''' <summary>
    ''' Shows the teacher console where this window is. This window is only hidden, because it stays
    ''' the main form; Teacher_Console.Transition(0) shows it again.
    ''' </summary>
    Public Sub GoNextpage()
        ' The start screen's animation is stopped before the form is hidden.
        Timer_Animation.Stop()
        ' Stores Left, Top and whether the window is maximized (1) or not (0) before it is hidden.
        TheLeft = Left
        TheTop = Top
        If WindowState = FormWindowState.Maximized Then
            LastWindowState = 1
        Else
            LastWindowState = 0
        End If
        ' The console lists this folder, so it must exist.
        Directory.CreateDirectory(saverep & language & "\" & teacher)
        Teacher_Console.Show()
        Teacher_Console.Update()
        Hide()
    End Sub

    ''' <summary>
    ''' Prepares a portable drive for every subject. The drive is chosen once, then Choose_USBDrive
    ''' makes its folders for each subject in turn.
    ''' </summary>
    Private Sub Button_USB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_USB.Click
        ' Each folder under saverep is a subject that will get its own folder chain on the drive.
        Dim Subjects As String() = Directory.GetDirectories(saverep)
        UserSelectList.ListBox_UserSelect.Items.Clear()
        For Each dr As DriveInfo In DriveInfo.GetDrives()
            ' Uses the same drive filter as GetUSBFolder, but with no free-space limit and no
            ' label, so entries are bare roots.
            If (dr.DriveType = DriveType.Removable Or dr.Name.StartsWith("/media/") Or dr.Name.StartsWith("/run/media/")) And dr.IsReady = True Then
                UserSelectList.ListBox_UserSelect.Items.Add(dr.Name.TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar)
            End If
        Next
        ' With no drive or no subject there is nothing to prepare, so the handler only beeps.
        If UserSelectList.ListBox_UserSelect.Items.Count = 0 Or Subjects.Length = 0 Then
            Beep()
            Exit Sub
        End If
        For Each Subject As String In Subjects
            ' language is reassigned for each subject because Choose_USBDrive builds its path from
            ' it. After the loop it holds the last subject's name.
            language = System.IO.Path.GetFileName(Subject)
            ' Only the first pass can show the drive picker. A cancel there stops the handler
            ' before any folders are made and before PlayOnList.
            If Choose_USBDrive(UserSelectList.ListBox_UserSelect.Items.Count = 1) = 0 Then Exit Sub
            UserSelectList.ListBox_UserSelect.Items.Clear()
            ' The list is reduced to the chosen root, so later subjects use the single-drive path
            ' with no dialog. For "E:\", InStr finds "\ (" at position 3 and Substring(0, 3) keeps
            ' "E:\" unchanged.
            UserSelectList.ListBox_UserSelect.Items.Add(Drive_Name)
        Next
        PlayOnList()
    End Sub

    ''' <summary>
    ''' Pressing any of these buttons hides the instruction label and its shadow button.
    ''' </summary>
    Private Sub Shared_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Access.MouseDown, Button_AddSubject.MouseDown, Button_Help.MouseDown, Button_Language.MouseDown, Button_Branelio.MouseDown, Button_Audio_Setup.MouseDown, Button_Import_Export.MouseDown, Button_USB.MouseDown, Button_Quit.MouseDown
        Instructions_Shadow.Hide()
        Instructions.Hide()
    End Sub

    Private Sub Shared_MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Access.MouseLeave, Button_AddSubject.MouseLeave, Button_Help.MouseLeave, Button_Language.MouseLeave, Button_Branelio.MouseLeave, Button_Audio_Setup.MouseLeave, Button_Import_Export.MouseLeave, Button_USB.MouseLeave, Button_Quit.MouseLeave
        Instructions_Shadow.Hide()
        Instructions.Hide()
        ' Update repaints at once, so the hidden instructions vanish before any further work.
        Me.Update()
    End Sub


End Class
