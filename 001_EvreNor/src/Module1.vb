' Shared state and helper routines for the rest of the program: localized text lookup, the
' reusable question dialog, file reading and writing, folder naming, sound recording, MP3
' conversion, exercise-file parsing with licence-code checks, grade conversion and INI settings.
' LoadXML must run before any call to GetText, and ScaleW and ScaleH must be set before any dialog
' is laid out, because ShowAsk, ShowRequest and ResetDialogue size every control through ScaleUp.
' ShowAsk and ShowRequest share the single Dialogue form, so only one question can be open at a
' time. Recording runs StartRecord, then optional PauseRecord and ResumeRecord, then EndRecord and
' PlayRecord, all keyed on the shared Temp counter and saverep folder. OpenExercise reads an
' exercise file, stores its text and code in HoldEx and HoldCode, and passes the code to
' CheckFile2 or CheckFile1 according to its first field.
Imports System.IO
Imports System.Xml

Module Module1
    ''' <summary>
    ''' Roaming application-data folder; the INI file that ShowLanguageTools, ChangeDefaultPage and
    ''' RestoreDefaultPage use lives in a subfolder of it.
    ''' </summary>
    Public ProgDataFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
    Public OpenPersoFolder As String
    ''' <summary>
    ''' Comma-separated list of the names NewName has handed out while Porting is True; NewName
    ''' treats a name as taken when InStr finds it anywhere in this list, so a name that is a
    ''' substring of a listed one also counts as taken.
    ''' </summary>
    Public NewNames As String
    ''' <summary>
    ''' When True, NewName adds each name it returns to NewNames, so names chosen in one batch don't
    ''' collide even before their folders exist.
    ''' </summary>
    Public Porting As Boolean
    Public HoldExerciseList As String
    ''' <summary>
    ''' Horizontal and vertical factors that ScaleUp multiplies design sizes by; every dialog
    ''' dimension in this module passes through them.
    ''' </summary>
    Public ScaleW As Double
    Public ScaleH As Double
    ''' <summary>
    ''' Its Progress and Done events are handled below and copied into PercentDone, which is how
    ''' callers follow a conversion started by ConvertToMP3.
    ''' </summary>
    Public WithEvents _Conversion As New Conversion
    ''' <summary>
    ''' The one question form that ShowAsk and ShowRequest lay out again on each call; both return
    ''' without a result while it is already visible.
    ''' </summary>
    Public Dialogue As New Request
    Public PersoFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
    Public CurrentYear As String
    ''' <summary>
    ''' Upper-case language names such as "FRANÇAIS"; GetText maps them to the element names in the
    ''' XML text file.
    ''' </summary>
    Public DefaultLanguage As String
    Public saverep As String
    ''' <summary>
    ''' saverep: root folder for recordings and exercises; StartRecord and EndRecord append Temp and
    ''' the extension straight to it, so it must end with a path separator for the files to land
    ''' inside the folder.
    ''' </summary>
    Public language As String
    Public teacher As String
    Public ComputerName As String
    Public ExName As String
    Public ExType As String
    Public FilesHome As String
    Public NewFileName As String
    Public Drive_Name As String
    Public DeviceRequired As String
    ''' <summary>
    ''' Path that SafeFileDelete works on; set it before calling that routine.
    ''' </summary>
    Public FileToDelete As String
    ''' <summary>
    ''' "name|code" pair set by OpenExercise and ExtractCode, where code is the licence field taken
    ''' from the exercise file.
    ''' </summary>
    Public HoldCode As String
    ''' <summary>
    ''' Full text of the exercise file last read by OpenExercise.
    ''' </summary>
    Public HoldEx As String
    Public FileOut As String
    Public Name2 As String
    ''' <summary>
    ''' First character of the current culture's decimal separator; GetDoHenTotal and GetSolHenTotal
    ''' put it in place of "." so CDbl parses marks such as "12.5" under any culture.
    ''' </summary>
    Public TheSeparator As Char = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
    Private MyDoc As System.Xml.XmlDocument
    Public RecStart As Long
    Public PauseStart As Long
    Public PauseLength As Long
    Public CharPos As Integer
    ''' <summary>
    ''' Recording counter: StartRecord increments it and EndRecord and PlayRecord use its current
    ''' value for the file name; several functions below declare a local Temp that hides this field.
    ''' </summary>
    Public Temp As Integer
    Public TheLeft As Integer
    Public TheTop As Integer
    Public UseLanguage As Boolean
    Public ToLeft As Boolean
    Public CompletedExercise As Boolean
    Public IsVideo As Boolean
    Public FileSaved As Boolean
    Public TSPlayerRun As Boolean
    Public AMPlayerRun As Boolean
    ''' <summary>
    ''' Declared with no type, so these two hold Object values.
    ''' </summary>
    Public ASPlayerRun
    Public ISPlayerRun
    Public IsImages As Boolean
    Public WinVerNo As Byte
    Public GradeSystem As Byte
    Public Dtype As Byte
    Public Attempts As Byte
    Public Previews As Byte
    Public ActionCode As Byte
    Public USB_OK As Boolean
    Public LastWindowState As Byte
    Public IsExercise As Boolean
    Public NoUSBFound As Boolean
    Public DistributionOK As Boolean
    Public VolumeDoneSPK As Boolean
    Public VolumeDoneMic As Boolean
    Public ExerciseListDone As Boolean
    Public ShutDown As Boolean
    Public Transitioning As Boolean
    Public NewExercise As Boolean
    Public LoadExercise As Boolean
    Public Beeped As Boolean
    Public CefInit As Boolean
    Public PlayerReady As Boolean
    Public PercentDone As Byte
    Public R2L As Byte
    Public SubjectTotal As Byte
    ''' <summary>
    ''' Numeric values OpenExercise puts first in its "type,status" result.
    ''' </summary>
    Public Enum ExerciseType
        IsImage = 1
        IsAudio = 2
        IsVideo = 3
    End Enum
    ''' <summary>
    ''' Initialisation vector shared by psEncrypt and psDecrypt; both must use the same bytes, or
    ''' text encrypted by one can't be read by the other.
    ''' </summary>
    Public lbtVector As Byte() = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
    'Random Class
    Private objRandom As Random = New Random(System.DateTime.Now.Ticks Mod Integer.MaxValue)
    Public Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Short) As Integer
    ''' <summary>
    ''' Blocks the calling thread for the given number of milliseconds; on the UI thread the windows
    ''' stop responding meanwhile.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32.dll" (ByVal WaitTime As Int32)
    Public Declare Auto Function SetForegroundWindow Lib "user32.dll" (ByVal Hwnd As IntPtr) As Boolean
    ''' <summary>
    ''' Entry points of the native volume library; each works on a channel number as that library
    ''' numbers them.
    ''' </summary>
    Public Declare Auto Function dmm_SetSelect Lib "dmm_volume.dll" (ByVal chanel As Integer, ByVal value As Boolean) As Boolean
    Public Declare Auto Function dmm_GetSelect Lib "dmm_volume.dll" (ByVal chanel As Integer) As Boolean
    Public Declare Auto Function dmm_GetVolume Lib "dmm_volume.dll" (ByVal chanel As Integer) As Integer
    Public Declare Auto Function dmm_SetVolume Lib "dmm_volume.dll" (ByVal chanel As Integer, ByVal value As Integer) As Integer
    Public Declare Auto Function dmm_IsSoundCard Lib "dmm_volume.dll" () As Boolean
    Public Declare Auto Function dmm_GetMute Lib "dmm_volume.dll" (ByVal chanel As Integer) As Boolean
    Public Declare Auto Function dmm_SetMute Lib "dmm_volume.dll" (ByVal chanel As Integer, ByVal value As Boolean) As Boolean


    Public Declare Ansi Sub dmm_RegVolume Lib "dmm_volume.dll" (ByVal code As String)
    ''' <summary>
    ''' ANSI MCI command interface used by the recording routines; they pass Nothing and zero for
    ''' the reply buffer, so no reply text or error code is read back.
    ''' </summary>
    Public Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpstrReturnString As String, ByVal uReturnLength As Int32, ByVal hwndCallback As Int32) As Int32


    ''' <summary>
    ''' Loads the localized text file that sits beside the executable into MyDoc; GetText fails
    ''' until this has run, and Load throws if the file is missing or malformed.
    ''' </summary>
    Public Sub LoadXML()
        MyDoc = New System.Xml.XmlDocument
        MyDoc.Load(Application.StartupPath + "\MDCP.xml")
    End Sub

    ''' <summary>
    ''' Returns localized text entry LineNo. The language is chosen from which forms are visible:
    ''' with Images shown, the user language applies only when UseLanguage is set, Exploitation is
    ''' hidden and IsDefaultLanguage is False; with Audio_Video shown, only when UseLanguage and its
    ''' Test flag are both set; otherwise only in image mode with UseLanguage. Note that
    ''' IsDefaultLanguage is honoured only in the Images case. The chosen name becomes an XML
    ''' element name, and the LineNo-th element (zero-based) with that name supplies the text.
    ''' </summary>
    Public Function GetText(ByVal LineNo As Integer, Optional ByVal ItemNo As Integer = 0, Optional ByVal IsDefaultLanguage As Boolean = False)
        Dim TheText As String
        If Images.Visible Then
            If Not Exploitation.Visible And Not IsDefaultLanguage Then
                If UseLanguage Then
                    TheText = language
                Else
                    TheText = DefaultLanguage
                End If
            Else
                TheText = DefaultLanguage
            End If
        ElseIf Audio_Video.Visible Then
            If UseLanguage And Audio_Video.Test Then
                TheText = language
            Else
                TheText = DefaultLanguage
            End If
        Else
            If Not IsImages Then
                TheText = DefaultLanguage
            Else
                If UseLanguage Then
                    TheText = language
                Else
                    TheText = DefaultLanguage
                End If
            End If
        End If
        ' Maps the upper-case names kept in language and DefaultLanguage to element names; any
        ' other value is used unchanged as the element name.
        If TheText = "FRANÇAIS" Then
            TheText = "French"
        ElseIf TheText = "ENGLISH" Then
            TheText = "English"
        ElseIf TheText = "ITALIANO" Then
            TheText = "Italian"
        ElseIf TheText = "ESPAÑOL" Then
            TheText = "Spanish"
        ElseIf TheText = "DEUTSCH" Then
            TheText = "German"
        ElseIf TheText = "ENGLISH_US" Then
            TheText = "English_US"
        End If
        Dim ReturnText As String = ""
        Dim ChildList As XmlNodeList
        Dim Child As XmlNode
        Dim Part() As String
        ' GetElementsByTagName returns matching elements in document order, and Item returns
        ' Nothing when LineNo is past the end, which makes the next line throw and leaves
        ' ReturnText empty.
        ChildList = MyDoc.GetElementsByTagName(TheText)
        Child = ChildList.Item(LineNo)
        Try
            ReturnText = Child.ChildNodes(0).InnerText
        Catch ex As Exception

        End Try
        ' An entry can hold two variants separated by "§". ItemNo 0 picks the first, any other
        ' value the second, falling back to the first when there is no "§". Example: "Save§Save
        ' as" with ItemNo 1 gives "Save as".
        Part = ReturnText.Split("§")

        If ItemNo = 0 Then
            Try
                ReturnText = Part(0).Trim
            Catch ex As Exception
                ReturnText = Part(1).Trim
            End Try
        Else
            Try
                ReturnText = Part(1).Trim
            Catch ex As Exception
                ReturnText = Part(0).Trim
            End Try
        End If
        ' "#" marks a line break in the stored text, so "Line one#Line two" comes back on two
        ' lines.
        ReturnText = ReturnText.Replace("#", vbCrLf)
        Return ReturnText
    End Function

    ''' <summary>
    ''' Deletes an exercise folder and everything in it permanently. The player is first pointed at
    ''' a default sound so it is no longer holding media that may sit in that folder.
    ''' </summary>
    Public Sub DeleteExercise(ByVal DirectoryToDelete As String)
        Audio_Video.MyPlayer.URL = Application.StartupPath & "\defaultA.mp3"
        If System.IO.File.Exists(DirectoryToDelete & "\Thumbs.db") Then
            Try
                ' Attributes are reset first because File.Delete refuses read-only files; any
                ' failure here is ignored and left for DeleteDirectory to report.
                File.SetAttributes(DirectoryToDelete & "\Thumbs.db", FileAttributes.Normal)
                File.Delete(DirectoryToDelete & "\Thumbs.db")
            Catch ex As Exception

            End Try
        End If
        ' DeletePermanently skips the Recycle Bin; OnlyErrorDialogs shows UI only when something
        ' can't be deleted.
        My.Computer.FileSystem.DeleteDirectory(DirectoryToDelete, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
    End Sub

    Public Sub ShowLanguageTools()
        ' Opens the language tool window on the page stored under Internet/Site in the INI file,
        ' with a built-in page used when the key is missing.
        Dim Ini As New IniFile(ProgDataFolder & "\branelio\branelio.ini")
        LangTool.Text = GetText(507)
        LangTool.WebBrowser1.Url = New System.Uri(Ini.GetString("Internet", "Site", "https://www.lexilogos.com/keyboard/index.htm"))
        LangTool.Show()

    End Sub

    ''' <summary>
    ''' F1 and the "Internet VIDEO" links ask for the help video. The code names no address for it,
    ''' so there is nothing to open.
    ''' </summary>
    Public Sub ShowVideo()
        Beep()
    End Sub

    Public Sub ChangeDefaultPage()
        Dim Ansr As String
        Dim LanguageTool As String = GetText(251)
        Dim TranslateText As String = GetText(593)
        TranslateText = "http:// " & TranslateText & " https:// "
        LanguageTool = LanguageTool.Replace("http://", TranslateText)
        Dim Message1 As String = LanguageTool & vbCrLf & GetText(2)
        Ansr = ShowAsk(Message1, Nothing, "http://")
        ' An empty answer compares equal to Nothing in VB, so cancelling, clearing the box, or a
        ' dialog that is already open all leave the INI file unchanged.
        If Ansr <> Nothing And Ansr <> "Cancel" Then
            Dim INI As New IniFile(ProgDataFolder & "\branelio\branelio.ini")
            INI.WriteString("Internet", "Site", Ansr)
        End If

    End Sub

    Public Sub RestoreDefaultPage()
        ' Button2 is the default, so pressing Enter answers No and keeps the current page.
        Dim Result As DialogResult = MessageBox.Show(GetText(140), "Médiacours", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Result = Windows.Forms.DialogResult.Yes Then
            If WebTool.Visible Then WebTool.Close()
            Dim Ini As New IniFile(ProgDataFolder & "\branelio\branelio.ini")
            ' Only a French default language gets the French page; every other language gets the
            ' English page and key.
            If DefaultLanguage = "FRANÇAIS" Then
                Ini.WriteString("Internet", "Site", "https://www.lexilogos.com/clavier/multilingue.htm")
                Ini.WriteString("Internet", "Key", "Clavier")
            Else
                Ini.WriteString("Internet", "Site", "https://www.lexilogos.com/keyboard/index.htm")
                Ini.WriteString("Internet", "Key", "keyboard")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads a whole file as text, in UTF-8 unless IsDefault asks for the system ANSI code page.
    ''' Returns Nothing on IOException, which includes a missing file or folder; other exceptions,
    ''' such as denied access, reach the caller.
    ''' </summary>
    Public Function ReadThisFile(ByVal FileName As String, Optional ByVal IsDefault As Boolean = False)
        Dim Stream As FileStream
        Dim Reader As StreamReader
        Dim Buffer As String = ""
        Dim Coding As System.Text.Encoding
        Try
            If Not IsDefault Then
                Coding = System.Text.Encoding.UTF8
            Else
                Coding = System.Text.Encoding.Default
            End If
            Stream = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            ' This StreamReader constructor also detects byte-order marks, so a file that starts
            ' with one is read in that encoding whatever Coding says.
            Reader = New StreamReader(Stream, Coding)
            Buffer = Reader.ReadToEnd
            Stream.Close()
            Reader.Close()
            Return Buffer
        Catch ex As IOException
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Replaces a file with the given text and returns 1, or shows message 126 and returns 0 on
    ''' IOException. Encoding.UTF8 writes a byte-order mark, which ReadThisFile recognises when it
    ''' reads the file back.
    ''' </summary>
    Public Function WriteThisFile(ByVal FileName As String, Optional ByVal Contents As String = "", Optional ByVal IsDefault As Boolean = False)
        Dim Stream As FileStream
        Dim Writer As StreamWriter
        Dim Coding As System.Text.Encoding
        Try
            If Not IsDefault Then
                Coding = System.Text.Encoding.UTF8
            Else
                Coding = System.Text.Encoding.Default
            End If
            ' The old file has to go first because FileMode.CreateNew throws when the file exists;
            ' its attributes are cleared so a read-only file can be deleted.
            If File.Exists(FileName) Then
                File.SetAttributes(FileName, FileAttributes.Normal)
                File.Delete(FileName)
            End If
            Stream = New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
            Writer = New StreamWriter(Stream, Coding)
            Writer.Write(Contents)
            Writer.Close()
            Stream.Close()
            Return 1
        Catch ex As IOException
            ShowRequest(GetText(126), "&OK")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Gets a folder name that is free in DirectoryName and not already in NewNames. It first loops
    ''' until CheckForbidden accepts the name: 1 goes on, 0 asks again, and -1 gives up. A taken
    ''' name then gets a numbered suffix. The user confirms or edits the proposal, and a name that
    ''' is still taken is refused and offered again. The result is the name, or "Cancel" when the
    ''' user backs out.
    ''' </summary>
    Public Function NewName(ByVal DirectoryName As String, ByVal nom As String, Optional ByVal IsExercise As Boolean = False)
        Dim iNamb As Integer = 1
        Dim SepChar As String
        Dim FindOK As Boolean
        Dim step5 As Integer = 2
        Do
            Select Case step5
                Case 2
                    step5 = CheckForbidden(nom)
                Case -1
                    Return "Cancel"
                Case 0
                    nom = ShowAsk(GetText(2, 1), GetText(334), nom)
                    If nom = "Cancel" Or nom = Nothing Then Return "Cancel"
                    step5 = CheckForbidden(nom)
                Case Else
                    GoTo exitdo
            End Select
        Loop
exitdo:
        SepChar = nom
        ' Builds a free numbered variant: a trailing single-digit suffix such as "-1" is removed
        ' first, so "Lesson-1" being taken leads to trying "Lesson-1", then "Lesson-2". A
        ' two-digit suffix is not removed: "Lesson-12" becomes "Lesson-12-1".
        If System.IO.Directory.Exists(DirectoryName & "\" & nom) Or InStr(NewNames, nom) > 0 Then

            If nom.Length > 1 Then
                If IsNumeric(nom(nom.Length - 1)) And nom(nom.Length - 2) = "-" Then
                    nom = nom.Substring(0, nom.Length - 2)
                    SepChar = nom
                End If
            End If
            Do While Not FindOK
                FindOK = False
                nom = SepChar & "-" & iNamb
                If System.IO.Directory.Exists(DirectoryName & "\" & nom) Or InStr(NewNames, nom) > 0 Then
                    FindOK = 0
                    iNamb = iNamb + 1
                    nom = SepChar & "-" & iNamb
                Else
                    FindOK = 1
                End If
            Loop

        End If

        FindOK = False
        Dim Temp As String = nom
        ' Each pass starts again from the proposal in Temp. Exercises and other folders get
        ' different prompts, and an answer equal to the second button's caption counts as
        ' cancelling.
        Do While Not FindOK
            nom = Temp
            FindOK = False
            Dim AnsTemp As String
            If IsExercise Then
                AnsTemp = ShowAsk(GetText(273), GetText(334), nom)
            Else
                AnsTemp = ShowAsk(GetText(519), GetText(334), nom)
            End If
            If AnsTemp = "Cancel" Or AnsTemp = GetText(334) Or AnsTemp = Nothing Then
                nom = "Cancel"
                Exit Do
            Else
                nom = AnsTemp
            End If

            ' A taken answer shows text 268 with "$" replaced by the name, then the loop offers
            ' the proposal again.
            If System.IO.Directory.Exists(DirectoryName & "\" & nom) Or InStr(NewNames, nom) > 0 Then
                FindOK = 0
                Dim Question As String = GetText(268)
                Question = Question.Replace("$", nom)
                ShowRequest(Question)
            Else
                FindOK = 1
            End If
            If FindOK Then
                ' A second check on the directory name joined to nom lets the user choose OK to
                ' try again or the second button to give up.
                If System.IO.Directory.Exists(DirectoryName & nom) Or InStr(NewNames, nom) > 0 Then
                    Dim Question As String = GetText(268)
                    Question = Question.Replace("$", nom)
                    FindOK = False
                    nom = Temp
                    AnsTemp = ShowRequest(Question, "&OK", GetText(334))
                    If AnsTemp = "&OK" Then
                        Continue Do
                    Else
                        nom = "Cancel"
                        Exit Do
                    End If
                Else
                    FindOK = True
                End If
            End If
        Loop
        ' "Cancel" also leaves the loop through here, so while Porting it is added to NewNames
        ' like a real name.
        If Porting Then
            If NewNames = "" Then
                NewNames = nom
            Else
                NewNames = NewNames & "," & nom
            End If
        End If
        Return nom
    End Function

    ''' <summary>
    ''' Starts recording from the default input. Files numbered Temp and Temp - 1 are removed first,
    ''' with errors ignored, and only then is Temp incremented. Example: with Temp at 4, files 4 and
    ''' 3 are deleted, Temp becomes 5, and EndRecord will save 5.wav.
    ''' </summary>
    Public Sub StartRecord()
        Try
            If File.Exists(saverep & Temp & ".wav") Then File.Delete(saverep & Temp & ".wav")
            If File.Exists(saverep & Temp & ".mp3") Then
                ' MP3 files may have been marked read-only by MP3ReadOnly, so the attribute is
                ' cleared before deleting.
                File.SetAttributes(saverep & Temp & ".mp3", FileAttributes.Normal)
                File.Delete(saverep & Temp & ".mp3")
            End If
            If File.Exists(saverep & Temp - 1 & ".wav") Then File.Delete(saverep & Temp - 1 & ".wav")
            If File.Exists(saverep & Temp - 1 & ".mp3") Then
                File.SetAttributes(saverep & Temp - 1 & ".mp3", FileAttributes.Normal)
                File.Delete(saverep & Temp - 1 & ".mp3")
            End If
        Catch ex As Exception
        End Try
        Temp = Temp + 1
        ' Opens a new wave-audio device under the alias "nouveau"; every other recording command
        ' addresses the device by this alias.
        mciSendString("open new type waveAudio alias nouveau buffer 6 wait", Nothing, 0, 0)
        ' 16-bit mono at 44100 samples per second: 44100 × 2 bytes gives the 88200 bytes per
        ' second, and one 2-byte channel gives the alignment of 2.
        mciSendString("set nouveau bitspersample 16 channels 1 samplespersec 44100 bytespersec 88200 alignment 2 wait", Nothing, 0, 0)
        ' Without "wait" this returns at once and recording carries on in the background until
        ' EndRecord.
        mciSendString("record nouveau", Nothing, 0, 0)
    End Sub

    ''' <summary>
    ''' Stops the recording, saves it as saverep, Temp and ".wav", and closes the device, showing
    ''' the wait cursor meanwhile. Temp must not change between StartRecord and this call.
    ''' </summary>
    Public Sub EndRecord()
        Using New HourGlass
            mciSendString("stop nouveau wait", Nothing, 0, 0)
            ' The path is wrapped in quotes inside the MCI command so folders whose names contain
            ' spaces still work.
            mciSendString("save nouveau """ & saverep & Temp & ".wav"" wait", Nothing, 0, 0)
            mciSendString("close nouveau wait", Nothing, 0, 0)
        End Using
    End Sub

    Public Sub PlayRecord()
        ' WaitToComplete blocks the caller until the whole recording has played.
        My.Computer.Audio.Play(saverep & Temp & ".wav", Microsoft.VisualBasic.AudioPlayMode.WaitToComplete)
    End Sub

    Public Sub PauseRecord()
        ' Only has an effect on an open "nouveau" device, that is, between StartRecord and
        ' EndRecord; ResumeRecord below continues from the same point.
        mciSendString("pause nouveau", Nothing, 0, 0)
    End Sub

    Public Sub ResumeRecord()
        mciSendString("resume nouveau", Nothing, 0, 0)
    End Sub

    ''' <summary>
    ''' Derives a recording name from an image reference. A local path loses its folder and
    ''' extension, while anything containing "http" or "/" is kept whole. Names starting "P-" or
    ''' "$-" are cut to three characters. Otherwise every character with a code above 122 becomes
    ''' "-" and spaces become "_". Example: "Élève 2.jpg" gives "-l-ve_2". The name needs at least
    ''' two characters for the first test.
    ''' </summary>
    Public Function RecNameFromImageName(ByVal FileName As String)
        FileName = FileName.Trim
        If InStr(FileName, "http") = 0 And InStr(FileName, "/") = 0 Then
            FileName = Path.GetFileNameWithoutExtension(FileName)
        End If
        ' And binds tighter than Or in VB, so this reads as ("P" and "-") or ("$" and "-").
        If FileName(0) = "P" And FileName(1) = "-" Or FileName(0) = "$" And FileName(1) = "-" Then
            FileName = FileName.Substring(0, 3)
        Else 'clean accents and other special characters
            Dim Code As Integer
            Dim Txt As String
            Dim Letter As Char
            Dim EndOfName As Integer = FileName.Length - 1
            Txt = FileName
            Dim outText As New System.Text.StringBuilder()
            For i As Integer = 0 To EndOfName
                Letter = FileName(i)
                Code = Convert.ToInt32(Letter)
                ' Code 122 is "z", so accented letters and the characters "{", "|", "}" and "~"
                ' are collected; the loop below then replaces every occurrence of each of them.
                If Code > 122 Then outText.Append(Letter)
            Next
            Txt = outText.ToString
            For k As Integer = 0 To Txt.Length - 1
                Letter = Txt(k)
                FileName = FileName.Replace(Letter, "-")
            Next
            FileName = FileName.Replace(" ", "_")
        End If
        Return FileName
    End Function

    Public Function IsWhole(ByVal Value As String) As Boolean
        ' With Option Strict off, the string is converted to Double for the comparison, so "3.0"
        ' is whole, "3.5" is not, and AndAlso keeps Int from ever seeing text that isn't numeric.
        IsWhole = IsNumeric(Value) AndAlso (Value = Int(Value))
    End Function

    ''' <summary>
    ''' Gives an AutoSize label its text, wrapped at the width the text takes up to the label's
    ''' MaximumSize: Mono wraps such a label at its minimum width only.
    ''' </summary>
    Public Sub SetWrappedText(ByVal TheLabel As Label, ByVal Text As String)
        ' The minimum width is cleared before the new text goes in, so the label can shrink when
        ' this text is shorter than the last one.
        TheLabel.MinimumSize = New Size(0, TheLabel.MinimumSize.Height)
        TheLabel.Text = Text
        TheLabel.MinimumSize = New Size(TheLabel.Width, TheLabel.MinimumSize.Height)
    End Sub

    ''' <summary>
    ''' Shows Dialogue as a one-line input box and returns the typed text. Cancel or any other close
    ''' returns "Cancel", and a dialog already on screen returns Nothing. When the check box is
    ''' shown and ticked, ";" is added to the result and the box is reset. Label width is capped at
    ''' 255 design units, and Button3 is hidden, so only OK and the second button are shown.
    ''' </summary>
    Public Function ShowAsk(ByVal Question As String, Optional ByVal ButtonText2 As String = "", Optional ByVal Answer As String = "", Optional ByVal ShowCheckBox As Boolean = False, Optional ByVal IsPassword As Boolean = False)
        If Dialogue.Visible Then Exit Function
        Dim LabelWidth As Point = New System.Drawing.Point(ScaleUp(255, False), ScaleUp(10000, True))
        ResetDialogue()
        Dialogue.Label1.MaximumSize = LabelWidth
        Dialogue.TextBox1.Show()
        ' Password mode masks typing with a dot; otherwise the mask is cleared so text from an
        ' earlier password prompt doesn't stay hidden.
        If IsPassword Then Dialogue.TextBox1.PasswordChar = "●"c Else Dialogue.TextBox1.PasswordChar = ""
        SetWrappedText(Dialogue.Label1, Question)
        If Answer <> Nothing Then Dialogue.TextBox1.Text = Answer
        Dialogue.Button1.Text = "&OK"
        Dialogue.Button2.Show()
        If ButtonText2 <> Nothing Then
            Dialogue.Button2.Text = ButtonText2
        Else
            Dialogue.Button2.Text = "&Cancel"
        End If
        Dialogue.Button3.Hide()
        Dim hght As Integer
        Dim wedth As Integer
        ' Both buttons take the wider of the two widths, so captions of different lengths still
        ' line up as a pair.
        If Dialogue.Button1.Width > Dialogue.Button2.Width Then
            wedth = Dialogue.Button1.Width
            Dialogue.Button2.Width = wedth
        Else
            wedth = Dialogue.Button2.Width
            Dialogue.Button1.Width = wedth
        End If
        ' A label wider than the text box sets the form width with a 15-unit margin on each side;
        ' otherwise the form is 290 units wide and the label lines up with the text box.
        If Dialogue.Label1.Width > Dialogue.TextBox1.Width Then
            Dialogue.Width = Dialogue.Label1.Width + ScaleUp(30, False)
            Dialogue.Label1.Left = ScaleUp(15, False)
        Else
            Dialogue.Width = ScaleUp(290, False)
            Dialogue.Label1.Left = Dialogue.TextBox1.Left
        End If
        Dialogue.TextBox1.Show()
        ' Height covers label, text box and buttons, plus 90 units for the gaps and the window
        ' frame.
        Dialogue.Height = Dialogue.Label1.Height + ScaleUp(90, True) + Dialogue.Button1.Height + Dialogue.TextBox1.Height
        Dialogue.TextBox1.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        Dialogue.Button1.Top = Dialogue.TextBox1.Bottom + ScaleUp(15, True)
        Dialogue.Button2.Top = Dialogue.TextBox1.Bottom + ScaleUp(15, True)
        If ShowCheckBox Then
            Dialogue.Height = Dialogue.Height + ScaleUp(15, True)
        Else
            Dialogue.CheckBox1.Hide()
        End If
        ' Places Button1 so its right edge sits 7 units left of the form's centre, with Button2 15
        ' units to its right. Example at scale 1: width 290 and 75-wide buttons put Button1 at 145
        ' - 7 - 75 = 63 and Button2 at 153.
        hght = Dialogue.Width / 2
        hght = hght - ScaleUp(7, False) - Dialogue.Button1.Width
        ' Under 5 units of room means the buttons no longer fit, so the label text is replaced by
        ' an error message instead.
        If hght < ScaleUp(5, False) Then
            Dialogue.Label1.Text = "ERROR: one or more captions too long."
        End If
        Dialogue.Button1.Left = hght
        Dialogue.Button2.Left = Dialogue.Button1.Left + Dialogue.Button1.Width + ScaleUp(15, False)
        Dialogue.Button3.Left = Dialogue.Button2.Left + Dialogue.Button2.Width + ScaleUp(15, False)
        ' Selecting the proposed answer lets the user type over it straight away.
        If Dialogue.TextBox1.Text <> Nothing Then
            Dialogue.TextBox1.SelectionStart = 0
            Dialogue.TextBox1.SelectionLength = Dialogue.TextBox1.Text.Length
        End If
        If ShowCheckBox Then
            Dialogue.CheckBox1.Top = Dialogue.Button1.Bounds.Bottom + ScaleUp(15, True)
            Dialogue.CheckBox1.Text = GetText(79)
            Dialogue.CheckBox1.Show()
            Dialogue.Height = Dialogue.Height + ScaleUp(50, True)
        End If
        Dialogue.ShowDialog()
        ' A typed answer that is empty still comes back as the empty string, which callers that
        ' compare with Nothing treat as cancelling.
        If Dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            Answer = Dialogue.TextBox1.Text
        ElseIf Dialogue.DialogResult = Windows.Forms.DialogResult.Yes Then
            Answer = "Cancel"
        Else
            Answer = "Cancel"
        End If
        If Dialogue.CheckBox1.Checked Then
            Dialogue.CheckBox1.Checked = False
            Dialogue.CheckBox1.Hide()
            Answer = Answer + ";" 'used for burn to CD option: Copy one exercise or multiple exercises "=Cancel,;"
        End If
        Return Answer
    End Function

    ''' <summary>
    ''' Shows Dialogue as a message with one to three buttons and returns the caption of the button
    ''' pressed, for example "&amp;OK", so callers compare against the exact text they passed in.
    ''' Any other close returns "Cancel". Custom 1 places the form near the top-left corner, Custom
    ''' 2 centres it and keeps it on top, and any other value centres it. The placement is applied
    ''' even when the form is already visible and Nothing is returned.
    ''' </summary>
    Public Function ShowRequest(ByVal Question As String, Optional ByVal text1 As String = "", Optional ByVal text2 As String = "", Optional ByVal text3 As String = "", Optional ByVal ShowCheckBox As Boolean = False, Optional ByVal Custom As Byte = 0)
        If Custom = 1 Then
            Dialogue.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            Dialogue.Left = ScaleUp(20, False)
            Dialogue.Top = ScaleUp(20, True)
            Dialogue.TopMost = False
        ElseIf Custom = 2 Then
            Dialogue.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Dialogue.TopMost = True
        Else
            Dialogue.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Dialogue.TopMost = False
        End If
        If Dialogue.Visible Then Exit Function
        Dim LabelWidth As Point = New System.Drawing.Point(ScaleUp(350, False), ScaleUp(10000, True))
        ResetDialogue()
        Dim ButtonText1 As String
        Dim wedth As Integer
        Dim hght As Integer
        Dim Answer As String
        Dim OneButton As Boolean
        Dim MoreButtons As Boolean
        Dim ButtonsLeft As Integer, ButtonsRight As Integer
        Dialogue.TextBox1.Hide()
        Dialogue.Label1.MaximumSize = LabelWidth
        SetWrappedText(Dialogue.Label1, Question)
        ' Button1 always shows, with "&OK" as its caption by default; Button2 and Button3 appear
        ' only when their captions are given.
        If text1 <> Nothing Then
            Dialogue.Button1.Text = text1
        Else
            Dialogue.Button1.Text = "&OK"
        End If
        If text2 <> Nothing Then
            Dialogue.Button2.Show()
            Dialogue.Button2.Text = text2
        Else
            Dialogue.Button2.Hide()
            OneButton = True
        End If
        If text3 <> Nothing Then
            MoreButtons = True
            Dialogue.Button3.Show()
            Dialogue.Button3.Text = text3
        Else
            Dialogue.Button3.Hide()
        End If
        ' The widest button sets the width of the others. With three buttons, a tie for widest
        ' matches no branch, so all widths stay as they are.
        If Not MoreButtons Then
            If Dialogue.Button1.Width > Dialogue.Button2.Width Then
                wedth = Dialogue.Button1.Width
                Dialogue.Button2.Width = wedth
            Else
                wedth = Dialogue.Button2.Width
                Dialogue.Button1.Width = wedth
            End If
        Else
            If Dialogue.Button1.Width > Dialogue.Button2.Width And Dialogue.Button1.Width > Dialogue.Button3.Width Then
                wedth = Dialogue.Button1.Width
                Dialogue.Button2.Width = wedth
                Dialogue.Button3.Width = wedth
            ElseIf Dialogue.Button2.Width > Dialogue.Button1.Width And Dialogue.Button2.Width > Dialogue.Button3.Width Then
                wedth = Dialogue.Button2.Width
                Dialogue.Button1.Width = wedth
                Dialogue.Button3.Width = wedth
            ElseIf Dialogue.Button3.Width > Dialogue.Button1.Width And Dialogue.Button3.Width > Dialogue.Button2.Width Then
                wedth = Dialogue.Button3.Width
                Dialogue.Button1.Width = wedth
                Dialogue.Button2.Width = wedth
            End If
        End If
        ' Buttons are chained 15 units apart first, so their total span can be measured from the
        ' leftmost to the rightmost visible button.
        Dialogue.Button2.Left = Dialogue.Button1.Bounds.Right + ScaleUp(15, False)
        Dialogue.Button3.Left = Dialogue.Button2.Bounds.Right + ScaleUp(15, False)
        If text3 <> Nothing Then
            ButtonsLeft = Dialogue.Button1.Left
            ButtonsRight = Dialogue.Button3.Bounds.Right
        ElseIf text2 <> Nothing Then
            ButtonsLeft = Dialogue.Button1.Left
            ButtonsRight = Dialogue.Button2.Bounds.Right
        Else
            ButtonsLeft = Dialogue.Button1.Left
            ButtonsRight = Dialogue.Button1.Bounds.Right
        End If
        ' The form is the button span plus 60 units, or the label width plus 60 units when that is
        ' wider.
        Dialogue.Width = ButtonsRight - ButtonsLeft + ScaleUp(60, False)
        If Dialogue.Width < Dialogue.Label1.Width + 60 Then Dialogue.Width = Dialogue.Label1.Width + ScaleUp(60, False)
        ' ButtonText1 holds the numeric span as a string, and implicit conversion turns it back
        ' into a number for the halving below.
        ButtonText1 = ButtonsRight - ButtonsLeft
        hght = Dialogue.Width / 2
        wedth = ButtonText1 / 2

        ' Centres the button group. Example at scale 1 with three 75-wide buttons: span 255, form
        ' width 315, Button1 at about 158 - 128 = 30, which leaves 30 units on each side.
        hght = hght - wedth
        Dialogue.Button1.Left = hght
        Dialogue.Button2.Left = Dialogue.Button1.Bounds.Right + ScaleUp(15, False)
        Dialogue.Button3.Left = Dialogue.Button2.Bounds.Right + ScaleUp(15, False)
        ' The label is centred and then moved 7 units left, the same offset ShowAsk uses for its
        ' buttons.
        Dialogue.Label1.Left = (Dialogue.Width - Dialogue.Label1.Width) / 2
        Dialogue.Label1.Left = Dialogue.Label1.Left - ScaleUp(7, False)
        Dialogue.Height = Dialogue.Label1.Height + ScaleUp(75, True) + Dialogue.Button1.Height
        Dialogue.Button1.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        Dialogue.Button2.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        Dialogue.Button3.Top = Dialogue.Label1.Bottom + ScaleUp(15, True)
        If ShowCheckBox Then
            Dialogue.CheckBox1.Top = Dialogue.Button1.Bounds.Bottom + ScaleUp(15, True)
            Dialogue.CheckBox1.Text = GetText(79)
            Dialogue.CheckBox1.Show()
            Dialogue.Height = Dialogue.Height + ScaleUp(50, True)
        End If
        Dialogue.ShowDialog()
        ' OK, Yes and No map to Button1, Button2 and Button3; any other result, such as closing
        ' the window, gives "Cancel".
        If Dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            Answer = Dialogue.Button1.Text
        ElseIf Dialogue.DialogResult = Windows.Forms.DialogResult.Yes Then
            Answer = Dialogue.Button2.Text
        ElseIf Dialogue.DialogResult = Windows.Forms.DialogResult.No Then
            Answer = Dialogue.Button3.Text
        Else
            Answer = "Cancel"
        End If
        If Dialogue.CheckBox1.Checked Then
            Dialogue.CheckBox1.Checked = False
            Dialogue.CheckBox1.Hide()
            Answer = Answer + ";" 'used for burn to CD option: (copy one exercise or multiple exercises) "=cancel;"
        End If
        Return Answer
    End Function

    ''' <summary>
    ''' Puts text, captions, sizes and positions back to defaults so nothing from the previous
    ''' question carries over; the three buttons start 75 wide at 15, 105 and 195, which leaves
    ''' 15-unit gaps. The check box and password mask are left to the callers.
    ''' </summary>
    Public Sub ResetDialogue()
        Dialogue.TextBox1.Text = Nothing
        Dialogue.Label1.Text = Nothing
        Dialogue.Button1.Text = "&Yes"
        Dialogue.Button1.Width = ScaleUp(75, False)
        Dialogue.Button1.Height = ScaleUp(23, True)
        Dialogue.Button1.Left = ScaleUp(15, False)
        Dialogue.Button1.Top = ScaleUp(90, True)
        Dialogue.Button2.Text = "&No"
        Dialogue.Button2.Width = ScaleUp(75, False)
        Dialogue.Button2.Height = ScaleUp(23, True)
        Dialogue.Button2.Left = ScaleUp(105, False)
        Dialogue.Button2.Top = ScaleUp(90, True)
        Dialogue.Button3.Text = "&Cancel"
        Dialogue.Button3.Width = ScaleUp(75, False)
        Dialogue.Button3.Height = ScaleUp(23, True)
        Dialogue.Button3.Left = ScaleUp(195, False)
        Dialogue.Button3.Top = ScaleUp(90, True)
    End Sub

    Public Function SecondsToMinSec(ByVal Seconds As Double)
        Dim Heures As Integer
        ' Formats as hh:mm:ss, then drops the first three characters, leaving minutes and seconds
        ' of the current hour. Example: 3725 seconds gives "01:02:05", which becomes "02:05".
        ' Format rounds the seconds, so 59.6 seconds shows as "00:60".
        Dim Temp As String = Format((Int(Seconds / 3600)), "0#") & ":" & Format((Int(Seconds / 60) Mod 60), "0#") & ":" & Format(Seconds Mod 60, "0#")
        Heures = Temp.Length
        Temp = Temp.Substring(3)
        Return Temp
    End Function

    ''' <summary>
    ''' Starts converting InFile to OutFile through _Conversion after removing any old output, even
    ''' a read-only one. PercentDone starts at 0, follows the Progress events, and reaches 100 when
    ''' Done is raised, so callers can poll it.
    ''' </summary>
    Public Sub ConvertToMP3(ByVal InFile As String, ByVal OutFile As String)
        If System.IO.File.Exists(OutFile) Then
            File.SetAttributes(OutFile, FileAttributes.Normal)
            File.Delete(OutFile)
        End If
        PercentDone = 0
        _Conversion.InFile = InFile
        _Conversion.OutFile = OutFile
        _Conversion.Options = "-b 32"
        _Conversion.Start()
    End Sub

    Private Sub _Conversion_Progress(ByVal e As LameProgress) Handles _Conversion.Progress
        PercentDone = e.PercentDone
    End Sub

    Private Sub _Conversion_Done() Handles _Conversion.Done
        PercentDone = 100
    End Sub

    ''' <summary>
    ''' Random.Next excludes its upper bound, so RandomNumber(10) returns 0 to 9, and equal bounds
    ''' return that value. Reversed bounds are swapped first: RandomNumber(2, 8) draws from 2 to 7.
    ''' </summary>
    Public Function RandomNumber(ByVal MaxNumber As Integer, Optional ByVal MinNumber As Integer = 0) As Integer
        'This function borrowed from Microsoft's Optimizer
        ' by default, set the lower bound to 0.

        ' if the MinNumber parameter is greater than MaxNumber, assume the two
        ' parameters are reversed and swap them.
        If MinNumber > MaxNumber Then
            Dim t As Integer = MinNumber
            MinNumber = MaxNumber
            MaxNumber = t
        End If
        ' Return a random Integer between min and max.
        Return objRandom.Next(MinNumber, MaxNumber)
    End Function

    ''' <summary>
    ''' Replaces each character from the list with a space, keeping the length, so "a.b_c" becomes
    ''' "a b c".
    ''' </summary>
    Public Function ReplaceForbidden(ByVal TheName As String)
        Dim ForbiddenChar As String = "()=+,.:;\/?*<>_"""
        Dim outText As New System.Text.StringBuilder()
        For i As Integer = 0 To TheName.Length - 1
            If InStr(ForbiddenChar, TheName(i)) > 0 Then
                outText.Append(" ")
            Else
                outText.Append(TheName(i))
            End If
        Next
        Return outText.ToString
    End Function

    ''' <summary>
    ''' Returns 1 when the name holds none of the characters in the list. Otherwise it reports only
    ''' the first such character with message 32 and returns 0 when the user presses OK, or -1 when
    ''' the dialog is closed any other way or was already open. An empty name returns 1.
    ''' </summary>
    Public Function CheckForbidden(ByVal TheName As String)
        Dim iAns As Integer = 1
        Dim ForbiddenChar As String = "()=+,.:;\/?*<>_"""
        Dim L As Char
        Dim OK As String
        For i As Integer = 0 To TheName.Length - 1
            If InStr(ForbiddenChar, TheName(i)) > 0 Then
                L = TheName(i)
                OK = ShowRequest(GetText(32) & " " & L, "&OK")
                If OK = "&OK" Then
                    iAns = 0
                Else
                    iAns = -1
                End If
                Exit For
            End If
        Next
        Return iAns
    End Function

    ''' <summary>
    ''' True when at least one running process has this name, given without the ".exe" extension.
    ''' </summary>
    Public Function LookForProg(ByVal ProgName As String)
        Dim MyProcs() As Process = Process.GetProcessesByName(ProgName)
        Dim Found As Boolean
        Dim pProcess As Process
        For Each pProcess In MyProcs
            Found = True
        Next
        Return Found
    End Function

    ''' <summary>
    ''' Reads and writes Windows INI files through the ANSI profile functions; the path given to the
    ''' constructor should be a full path, since these functions look for a bare file name in the
    ''' Windows folder.
    ''' </summary>
    Public Class IniFile
        Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Private Declare Ansi Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Integer
        Private Declare Ansi Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
        ''' <summary>
        ''' The same Windows function under a second declaration, so that Flush can pass null for
        ''' section, key and value; with those three null the function flushes its cached copy of
        ''' the named file to disk.
        ''' </summary>
        Private Declare Ansi Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Int32, ByVal lpKeyName As Int32, ByVal lpString As Int32, ByVal lpFileName As String) As Integer
        Private strFilename As String
        Public Sub New(ByVal Filename As String)
            strFilename = Filename
        End Sub
        ReadOnly Property FileName() As String
            Get
                Return strFilename
            End Get
        End Property
        Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String) As String
            Dim intCharCount As Integer
            Dim objResult As New System.Text.StringBuilder(256)
            ' The 256-character buffer limits a value to 255 characters; when the key is missing,
            ' the Windows function copies Default into the buffer, and that is what comes back.
            intCharCount = GetPrivateProfileString(Section, Key, [Default], objResult, objResult.Capacity, strFilename)
            If intCharCount > 0 Then GetString = Left(objResult.ToString, intCharCount)
            Return objResult.ToString
        End Function
        Public Function GetInteger(ByVal Section As String, ByVal Key As String, ByVal [Default] As Integer) As Integer
            Return GetPrivateProfileInt(Section, Key, [Default], strFilename)
        End Function
        Public Function GetBoolean(ByVal Section As String, ByVal Key As String, ByVal [Default] As Boolean) As Boolean
            ' The value is read as an integer and any non-zero number counts as True; WriteBoolean
            ' stores 1 or 0 to match.
            Return GetPrivateProfileInt(Section, Key, CInt([Default]), strFilename) <> 0
        End Function
        Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
            WritePrivateProfileString(Section, Key, Value, strFilename)
            ' Each write is flushed at once, so another process reading the file sees the change
            ' straight away.
            Flush()
        End Sub
        Public Sub WriteInteger(ByVal Section As String, ByVal Key As String, ByVal Value As Integer)
            WriteString(Section, Key, CStr(Value))
            Flush()
        End Sub
        Public Sub WriteBoolean(ByVal Section As String, ByVal Key As String, ByVal Value As Boolean)
            WriteString(Section, Key, If(Value, "1", "0"))
            Flush()
        End Sub
        Private Sub Flush()
            FlushPrivateProfileString(0, 0, 0, strFilename)
        End Sub
    End Class

    Public Class WebFileDownloader
        ''' <summary>
        ''' The event that is raised when the amount of content from the file that has been downloaded from the internet has changed. 
        ''' </summary>
        ''' <param name="iNewProgress">
        ''' The new total number of bytes that have been downloaded from the internet.
        ''' </param>
        Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)

        ''' <summary>
        ''' The event that is raised when the size of the file that we are downloading is figured out.
        ''' </summary>
        ''' <param name="iFileSize">
        ''' Size of the file that we are downloading
        ''' </param>
        Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)

        ''' <summary>
        ''' The event that is raised when the download of the file from the internet has completed.
        ''' </summary>
        Public Event FileDownloadComplete()
    End Class

    ''' <summary>
    ''' Wait-cursor helper for Using blocks: the constructor turns the application-wide wait cursor
    ''' on and Dispose turns it off, even when the block throws. The state is a single shared flag
    ''' with no count, so an inner Using block switches the cursor off for an outer one too.
    ''' </summary>
    Public Class HourGlass

        Implements IDisposable

        Public Sub New()
            MyClass.Enabled = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            MyClass.Enabled = False
        End Sub

        Public Shared Property Enabled() As Boolean
            Get
                Return Application.UseWaitCursor
            End Get
            Set(ByVal value As Boolean)
                ' Unchanged values return early, so repeated sets don't send the message again.
                If value = Application.UseWaitCursor Then Return
                Application.UseWaitCursor = value
                Dim f As Form = Form.ActiveForm
                If f IsNot Nothing AndAlso f.Handle <> IntPtr.Zero Then
                    ' Sends WM_SETCURSOR (&H20) for the client area (1) to the active form, so the
                    ' cursor changes at once instead of on the next mouse move.
                    SendMessage(f.Handle, &H20, f.Handle, CType(1, IntPtr))
                End If
            End Set
        End Property

        <System.Runtime.InteropServices.DllImport("user32.dll")> _
        Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, _
            ByVal wp As IntPtr, ByVal lp As IntPtr) As IntPtr
        End Function
    End Class

    ''' <summary>
    ''' Checks a licence code in the four-part layout whose first field is "***", as made by
    ''' CreateDistributionCode, against TheName, which OpenExercise passes as the exercise name.
    ''' Returns 1 when it matches. Any failure or exception gives 0, after which CheckFile1 gets the
    ''' same code. When Path is given, the code is read from the exercise file instead of TheCode.
    ''' </summary>
    Public Function CheckFile2(ByVal TheCode As String, ByVal TheName As String, Optional ByVal Path As String = Nothing) As Object
        Dim Return1 As Byte
        Dim HoldString As String
        Dim Lines() As String
        Dim Part() As String
        Dim TrialCode As String
        Dim empty As String
        Dim LicenseeId As String
        Dim LicenseeName As String
        Dim decryptionKey As String
        If Not Path = Nothing Then
            HoldString = ReadThisFile(Path)
            HoldString = HoldString.Trim
            Lines = HoldString.Split(Microsoft.VisualBasic.vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            If InStr(Lines(1), "images") > 0 Then
                TheCode = Lines(8).Trim
                Part = TheCode.Split(",")
                TheCode = Part(1).Trim
            Else
                TheCode = Lines(16).Trim
            End If
            Part = TheCode.Split(",")
            If Part.Length > 1 Then TheCode = Part(1).Trim
        End If
        Try
            Part = TheCode.Split("§")
            ' Parts 1 to 3 are used, so a code with exactly three parts throws on Part(3) and ends
            ' in the catch below with 0.
            If Part.Length < 3 Then
                Return1 = 0
                Exit Try
            Else
                empty = Part(1).Trim
                LicenseeId = Part(2).Trim
                LicenseeName = Part(3).Trim
            End If


            TrialCode = "Trial_Version§Médiacours Edition Personnelle§Médiacours Personal Edition§Médiacours Edizione Personale§Médiacours Edición Personal"
            LicenseeId = Start.Decrypt(LicenseeId, "")
            ' First route: part 2 decrypted with an empty key must equal TheName. Part 1,
            ' decrypted with a key built from the name, must appear inside TrialCode, and part 3,
            ' decrypted with an empty key, must give the name again.
            If LicenseeId <> "" And LicenseeId = TheName Then
                If LicenseeId.Length > 3 Then
                    ' The name key is the first four characters of the name; shorter names give
                    ' first character, "N", first character, "a", so "Lab" gives "LNLa".
                    decryptionKey = LicenseeId.Substring(0, 4)
                Else
                    decryptionKey = TheName(0) & "N" & TheName(0) & "a"
                End If
                empty = Start.Decrypt(empty, decryptionKey)
                If InStr(TrialCode, empty) > 0 Then
                    If Start.Decrypt(LicenseeName, "") = LicenseeId Then
                        Return1 = 1
                    Else
                        Return1 = 0
                    End If
                Else
                    Return1 = 0
                End If
            Else
                ' Second route: part 1 decrypted with an empty key supplies the key for part 2
                ' from its characters 3, 4, 1, 0 and 2, so "abcdef" gives "debac". Part 2 must
                ' decrypt to TheName, and then decrypt again, with the name key, to the same name.
                empty = Start.Decrypt(empty, "")
                LicenseeId = Part(2).Trim
                If empty <> "" Then
                    If empty.Length > 4 Then
                        decryptionKey = empty(3) & empty(4) & empty(1) & empty(0) & empty(2)
                    Else
                        decryptionKey = "FALLBACK_KEY_PLACEHOLDER"
                    End If
                    LicenseeId = Start.Decrypt(LicenseeId, decryptionKey)
                    If LicenseeId <> "" Then
                        If LicenseeId = TheName Then
                            LicenseeName = Part(2).Trim
                            If LicenseeId.Length > 3 Then
                                decryptionKey = LicenseeId.Substring(0, 4)
                            Else
                                decryptionKey = TheName(0) & "N" & TheName(0) & "a"
                            End If
                            LicenseeName = Start.Decrypt(LicenseeName, decryptionKey)
                            If LicenseeName = LicenseeId Then
                                Return1 = 1
                            Else
                                Return1 = 0
                            End If
                        Else
                            Return1 = 0
                        End If
                    Else
                        Return1 = 0
                    End If
                Else
                    Return1 = 0
                End If
            End If
        Catch ex As Exception
            Return1 = 0
        End Try
        ' Anything not accepted here is tried again in the three-part layout that CheckFile1
        ' reads.
        If Return1 = 0 Then Return1 = CheckFile1(TheCode, TheName)
        Return Return1
    End Function

    ''' <summary>
    ''' Checks a licence code in the three-part layout against TheName with psDecrypt, whose failure
    ''' marker is "0". Returns 1 on a match and 0 otherwise, including on any exception. The file
    ''' reading with Path and the two routes are the same as in CheckFile2, with every part index
    ''' one lower.
    ''' </summary>
    Public Function CheckFile1(ByVal TheCode As String, ByVal TheName As String, Optional ByVal Path As String = Nothing) As Object
        Dim HoldString As String
        Dim Lines() As String
        Dim Part() As String
        Dim TrialCode As String
        Dim empty As String
        Dim LicenseeId As String
        Dim LicenseeName As String
        Dim decryptionKey As String
        If Not Path = Nothing Then
            HoldString = ReadThisFile(Path)
            HoldString = HoldString.Trim
            Lines = HoldString.Split(Microsoft.VisualBasic.vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            If InStr(Lines(1), "images") > 0 Then
                TheCode = Lines(8).Trim
                Part = TheCode.Split(",")
                TheCode = Part(1).Trim
            Else
                TheCode = Lines(16).Trim
            End If
            Part = TheCode.Split(",")
            If Part.Length > 1 Then TheCode = Part(1).Trim
        End If
        Try
            Part = TheCode.Split("§")
            If Part.Length < 3 Then
                Return 0
            Else
                empty = Part(0).Trim
                LicenseeId = Part(1).Trim
                LicenseeName = Part(2).Trim
            End If


            TrialCode = "Trial_Version§Médiacours Edition Personnelle§Médiacours Personal Edition§Médiacours Edizione Personale§Médiacours Edición Personal"
            LicenseeId = psDecrypt(LicenseeId, "")
            If LicenseeId <> "0" And LicenseeId = TheName Then
                If LicenseeId.Length > 3 Then
                    decryptionKey = LicenseeId.Substring(0, 4)
                Else
                    decryptionKey = TheName(0) & "N" & TheName(0) & "a"
                End If
                empty = psDecrypt(empty, decryptionKey)
                ' Inside this test the trial text has already matched, so the ElseIf below is
                ' always true: any name part that fails the first comparison returns 2.
                If InStr(TrialCode, empty) > 0 Then
                    If psDecrypt(LicenseeName, "") = LicenseeId Then
                        Return 1
                    ElseIf InStr(TrialCode, psDecrypt(LicenseeName, "")) > 0 Or InStr(TrialCode, empty) > 0 Then
                        Return 2
                    Else
                        Return 0
                    End If
                Else
                    Return 0
                End If
            Else
                empty = psDecrypt(empty, "")
                LicenseeId = Part(1).Trim
                If empty <> "0" Then
                    If empty.Length > 4 Then
                        decryptionKey = empty(3) & empty(4) & empty(1) & empty(0) & empty(2)
                    Else
                        decryptionKey = "FALLBACK_KEY_PLACEHOLDER"
                    End If

                    LicenseeId = psDecrypt(LicenseeId, decryptionKey)
                    If LicenseeId <> "0" Then
                        If LicenseeId = TheName Then
                            LicenseeName = Part(2).Trim
                            If LicenseeId.Length > 3 Then
                                decryptionKey = LicenseeId.Substring(0, 4)
                            Else
                                decryptionKey = TheName(0) & "N" & TheName(0) & "a"
                            End If
                            LicenseeName = psDecrypt(LicenseeName, decryptionKey)
                            If LicenseeName = LicenseeId Then
                                Return 1
                            Else
                                Return 0
                            End If
                        Else
                            Return 0
                        End If
                    Else
                        Return 0
                    End If
                Else
                    Return 0
                End If
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Builds the exercise file path from a folder path: "C:\x\Lesson" gives
    ''' "C:\x\Lesson\Lesson.jrd". A trailing separator leaves the last part empty, so the file name
    ''' becomes just ".jrd".
    ''' </summary>
    Public Function FileInDirectory(ByVal DirectoryName As String)
        Dim HoldName As String
        Dim Temp As Byte
        Dim Part() As String
        Part = DirectoryName.Split("\")
        Temp = Part.Length
        Temp = Temp - 1
        HoldName = Part(Temp) & ".jrd"
        DirectoryName = DirectoryName & "\" & HoldName
        Return DirectoryName
    End Function

    ''' <summary>
    ''' Opens an exercise file and returns "type,status": the ExerciseType number, then 0, 1 or 2
    ''' from the licence check. "2,1" means an audio exercise whose code matched. The code line and
    ''' the whole text are left in HoldCode and HoldEx.
    ''' </summary>
    Public Function OpenExercise(ByVal ExerciseFile As String)
        Dim TypeNo As Integer
        Dim FileSaveOK As Integer
        Dim FinalReturn As String
        Dim Holdstring As String
        Dim Lines() As String
        Dim OKLines() As String
        Dim ActionName As String
        Dim Temp As String
        Dim Part3() As String
        Dim Oldname As String
        Dim Newname As String
        ' A missing .jrd file is taken to exist under the .prj extension and is renamed.
        ' RenameFile wants only the new file name, not a path, which is why the last path
        ' component is split off.
        If Not File.Exists(ExerciseFile) Then
            Oldname = ExerciseFile.Replace(".jrd", ".prj")
            Dim PP() As String = Oldname.Split("\")
            Dim Number As Integer = PP.Length
            Number = Number - 1
            Newname = PP(Number)
            Newname = Newname.Replace(".prj", ".jrd")
            My.Computer.FileSystem.RenameFile(Oldname, Newname)
        End If
        Holdstring = ReadThisFile(ExerciseFile)
        ' Both CR and LF count as separators and empty entries are dropped, so line indexes count
        ' only non-empty lines.
        Lines = Holdstring.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
        ActionName = Path.GetFileNameWithoutExtension(ExerciseFile)
        If InStr(Lines(1), "images") > 0 Then
            TypeNo = ExerciseType.IsImage
        ElseIf InStr(Lines(1), "audio") > 0 Then
            TypeNo = ExerciseType.IsAudio
        Else
            TypeNo = ExerciseType.IsVideo
        End If
        If TypeNo = 1 Then
            Temp = Lines(8).Trim
            Part3 = Temp.Split(",")
            Temp = Part3(1).Trim
        Else
            Temp = Lines(16).Trim
            Part3 = Temp.Split(",")
            ' Lines for audio and video may hold the code alone or after a comma; image lines
            ' always carry it in the second comma field.
            If Part3.Length = 1 Then
                Temp = Part3(0).Trim
            Else
                Temp = Part3(1).Trim
            End If
        End If
        HoldCode = ActionName & "|" & Temp
        OKLines = Temp.Split("§")
        ' Codes with fewer than three "§" parts can't be valid. A first part containing "***"
        ' marks the four-part layout that CheckFile2 reads; all others go to CheckFile1.
        If OKLines.Length < 3 Then
            FileSaveOK = 0
        ElseIf InStr(OKLines(0).Trim, "***") > 0 Then
            FileSaveOK = CheckFile2(Temp, ActionName)
        Else
            FileSaveOK = CheckFile1(Temp, ActionName)
        End If
        HoldEx = Holdstring
        FinalReturn = TypeNo & "," & FileSaveOK
        Return FinalReturn
    End Function

    ''' <summary>
    ''' Sets every MP3 in the folder to read-only, replacing its other attributes; this is why
    ''' routines that delete MP3s reset attributes first.
    ''' </summary>
    Public Sub MP3ReadOnly(ByVal FilesHome As String)
        Dim FileArray() As String
        Dim i As Integer
        FileArray = Directory.GetFiles(FilesHome, "*.mp3")
        For i = 0 To FileArray.Length - 1
            File.SetAttributes(FileArray(i), FileAttributes.ReadOnly)
        Next
    End Sub

    ''' <summary>
    ''' Copies a document into the current exercise's docs folder (saverep, language, teacher,
    ''' ExName), replacing an earlier copy, then marks it read-only and plays the on-list sound.
    ''' Files whose extension is in the blocked list are refused with message 284. The path must
    ''' contain a dot and be shorter than 256 characters, since the scan uses Byte counters.
    ''' </summary>
    Public Sub AddDoc(ByVal CompleteFileName As String)
        Dim i As Byte
        Dim Large As Byte
        Dim ExtName As String
        Dim SaveDir As String
        Dim NewDocPath As String
        Dim FileToAdd As String
        Dim FileToDelete As String
        Dim Found As Boolean
        Dim DOCS As String = "EXE BAT COM CMD INF IPA OSX PIF RUN WSH"
        Dim docs2 As String = DOCS.ToLower
        Large = CompleteFileName.Length
        ' Scans back from the end for the last dot while i counts the characters covered. Example:
        ' "C:\a\notes.pdf" (14 characters) stops at index 10 with i = 4, so the substring is
        ' ".pdf" and ExtName becomes "pdf".
        Do While Not Found
            Large = Large - 1
            i = i + 1
            If CompleteFileName(Large) = "." Then
                Found = True
                Exit Do
            End If
        Loop
        ExtName = CompleteFileName.Substring(Large, i)
        ExtName = ExtName.Replace(".", "")
        ' Only all-upper or all-lower forms are checked, and InStr matches any part of the list,
        ' so a short extension found inside a listed one is also refused.
        If InStr(DOCS, ExtName) Or InStr(docs2, ExtName) Then
            ShowRequest(GetText(284, 1), "OK")
            Exit Sub
        End If
        SaveDir = saverep & language & "\" & teacher & "\" & ExName
        NewDocPath = SaveDir & "\docs"
        Directory.CreateDirectory(NewDocPath)
        FileToAdd = Path.GetFileName(CompleteFileName)
        FileToDelete = saverep & language & "\" & teacher & "\" & ExName & "\docs\" & FileToAdd
        If System.IO.File.Exists(FileToDelete) Then
            File.SetAttributes(FileToDelete, FileAttributes.Normal)
            File.Delete(FileToDelete)
        End If
        My.Computer.FileSystem.CopyFile(CompleteFileName, saverep & language & "\" & teacher & "\" & ExName & "\docs\" & FileToAdd)
        ' FileToDelete is the local path built above, which equals the copy's destination, so the
        ' new copy is what becomes read-only.
        File.SetAttributes(FileToDelete, FileAttributes.ReadOnly)
        PlayOnList()
        ShowRequest(GetText(466))
    End Sub

    ''' <summary>
    ''' Stores "name|code" in HoldCode without checking the code. Lines are split on CR only, so
    ''' blank lines count toward the fixed indexes, and Trim removes the LF left at the start of
    ''' each line.
    ''' </summary>
    Public Sub ExtractCode(ByVal TheName As String, ByVal PathAndFile As String)
        Dim HoldString As String
        Dim Lines() As String
        Dim TheCode As String
        Dim Part() As String
        HoldString = ReadThisFile(PathAndFile)
        Lines = HoldString.Split(vbCr)
        If InStr(Lines(1), "images") > 0 Then
            TheCode = Lines(8).Trim
            Part = TheCode.Split(",")
            TheCode = Part(1).Trim
        Else
            TheCode = Lines(16).Trim
        End If
        HoldCode = TheName & "|" & TheCode
    End Sub

    ''' <summary>
    ''' Upper-cases text for display and turns the listed French accented small letters into plain
    ''' capitals, so "élève" becomes "ELEVE". Other characters go through ToUpper, which keeps their
    ''' accents: "ë" becomes "Ë".
    ''' </summary>
    Public Function FrenchToCapitals(ByVal txt As String)
        Dim L As String
        Dim outText As New System.Text.StringBuilder()
        For i As Integer = 0 To txt.Length - 1
            If txt(i) = "à" Then
                outText.Append("A")
            ElseIf txt(i) = "ç" Then
                outText.Append("C")
            ElseIf txt(i) = "è" Then
                outText.Append("E")
            ElseIf txt(i) = "é" Then
                outText.Append("E")
            ElseIf txt(i) = "ù" Then
                outText.Append("U")
            ElseIf txt(i) = "â" Then
                outText.Append("A")
            ElseIf txt(i) = "ê" Then
                outText.Append("E")
            ElseIf txt(i) = "î" Then
                outText.Append("I")
            ElseIf txt(i) = "ô" Then
                outText.Append("O")
            ElseIf txt(i) = "û" Then
                outText.Append("U")
            Else
                L = txt(i)
                L = L.ToUpper
                outText.Append(L)
            End If
        Next
        txt = outText.ToString
        Return txt
    End Function

    ''' <summary>
    ''' Deletes the file named in FileToDelete, trying up to ten times with no pause in between: i
    ''' starts at 1 and rises on each failure until it passes 10. If every attempt fails, it gives
    ''' up without reporting anything.
    ''' </summary>
    Public Sub SafeFileDelete()
        Dim i As Byte = 1
        If File.Exists(FileToDelete) Then
            Do Until i > 10
                Try
                    File.SetAttributes(FileToDelete, FileAttributes.Normal)
                    File.Delete(FileToDelete)
                    Exit Do
                Catch ex As Exception
                    i = i + 1
                End Try
            Loop
        End If
    End Sub

    Public Function ScaleUp(ByVal Dimension As Integer, Optional ByVal IsHeight As Boolean = False) As Integer
        ' Assigning the Double product back to the Integer rounds it, so with ScaleW at 1.25 a
        ' 75-unit button becomes 93.75, then 94.
        If Not IsHeight Then Dimension = Dimension * ScaleW Else Dimension = Dimension * ScaleH
        Return Dimension
    End Function

    ''' <summary>
    ''' Makes text fit for transfer names: spaces become "_", the text is URL-encoded as UTF-8 with
    ''' lowercase hex, and "%" becomes "+". Example: "été 2" becomes "+c3+a9t+c3+a9_2".
    ''' FTPTextToText reverses the steps.
    ''' </summary>
    Public Function TextToFTPText(ByVal txt As String)
        If txt <> Nothing Then
            txt = txt.Replace(" ", "_")
            txt = System.Web.HttpUtility.UrlEncode(txt)
            txt = txt.Replace("%", "+")
        End If
        Return txt
    End Function

    Public Function FTPTextToText(ByVal txt As String)
        'BEWARE: DO NOT USE HERE Gtext function to read from Xml file or the requested answer is lost!
        'Convert back to normal text
        If txt <> Nothing Then
            ' Undoes TextToFTPText in reverse order. Underscores turn into spaces at the end, so
            ' an underscore in the original text comes back as a space; a literal "+" survives,
            ' because encoding stored it as "+2b".
            txt = txt.Replace("+", "%")
            txt = System.Web.HttpUtility.UrlDecode(txt)
            txt = txt.Replace("_", " ")
        End If
        Return txt
    End Function

    ''' <summary>
    ''' Position of the character in a 62-entry table of A–Z, 0–9 and a–z: "A" is 0, "0" is 26 and
    ''' "a" is 36. The comparison is case-sensitive, and characters outside the table give -1.
    ''' </summary>
    Public Function CharToNumber(ByVal TheCharacter As Char)
        Dim Letters As String = "A;B;C;D;E;F;G;H;I;J;K;L;M;N;O;P;Q;R;S;T;U;V;W;X;Y;Z;0;1;2;3;4;5;6;7;8;9;a;b;c;d;e;f;g;h;i;j;k;l;m;n;o;p;q;r;s;t;u;v;w;x;y;z"
        Dim Result As Boolean
        Dim TheNumber As Integer
        Dim Part() As String = Letters.Split(";")
        For i As Integer = 0 To 61
            If Part(i).Trim = TheCharacter Then
                Result = 1
                TheNumber = i
                Exit For
            End If
        Next
        If Not Result Then TheNumber = -1
        Return TheNumber
    End Function

    Public Function NumberToChar(ByVal TheNumber As Byte) As Char
        Dim Letters As String = "A;B;C;D;E;F;G;H;I;J;K;L;M;N;O;P;Q;R;S;T;U;V;W;X;Y;Z;0;1;2;3;4;5;6;7;8;9;a;b;c;d;e;f;g;h;i;j;k;l;m;n;o;p;q;r;s;t;u;v;w;x;y;z"
        Dim TheCharacter As Char
        Dim Part() As String = Letters.Split(";")
        ' Inverse of CharToNumber; numbers above 61 are outside the table and throw.
        TheCharacter = Part(TheNumber).Trim
        Return TheCharacter
    End Function

    ''' <summary>
    ''' Shifts each of the first eight characters down the CharToNumber table by a fixed amount per
    ''' position. Example: "Z" (25) in position 0 with shift 13 becomes index 12, "M". The input
    ''' needs at least eight table characters, each with an index no smaller than its shift, and
    ''' characters past the eighth are ignored.
    ''' </summary>
    Public Function SimpleEncryption(ByVal StrToEncrypt As String) As String
        Dim Result As String
        Dim Encr As New System.Text.StringBuilder()
        Dim HoldingChar As Char
        Dim Key As Byte
        Dim No As Byte
        For ComputerLetter As Integer = 0 To 7
            If ComputerLetter = 0 Then
                Key = 13
            ElseIf ComputerLetter = 1 Then
                Key = 11
            ElseIf ComputerLetter = 2 Then
                Key = 5
            ElseIf ComputerLetter = 3 Then
                Key = 11
            ElseIf ComputerLetter = 4 Then
                Key = 17
            ElseIf ComputerLetter = 5 Then
                Key = 21
            ElseIf ComputerLetter = 6 Then
                Key = 7
            ElseIf ComputerLetter = 7 Then
                Key = 15
            End If
            No = CharToNumber(StrToEncrypt.Chars(ComputerLetter))
            HoldingChar = NumberToChar(No - Key)
            Encr.Append(HoldingChar)
        Next
        Result = Encr.ToString()
        Return Result
    End Function

    ''' <summary>
    ''' Mirror of SimpleEncryption with the same per-position shifts added back: "M" (12) in
    ''' position 0 gives 25, "Z". Each sum must stay within 61 for the lookup to succeed.
    ''' </summary>
    Public Function SimpleDecryption(ByVal StrToEncrypt As String) As String
        Dim Result As String
        Dim Encr As New System.Text.StringBuilder()
        Dim HoldingChar As Char
        Dim Key As Byte
        Dim No As Byte
        For ComputerLetter As Integer = 0 To 7
            If ComputerLetter = 0 Then
                Key = 13
            ElseIf ComputerLetter = 1 Then
                Key = 11
            ElseIf ComputerLetter = 2 Then
                Key = 5
            ElseIf ComputerLetter = 3 Then
                Key = 11
            ElseIf ComputerLetter = 4 Then
                Key = 17
            ElseIf ComputerLetter = 5 Then
                Key = 21
            ElseIf ComputerLetter = 6 Then
                Key = 7
            ElseIf ComputerLetter = 7 Then
                Key = 15
            End If
            No = CharToNumber(StrToEncrypt.Chars(ComputerLetter))
            HoldingChar = NumberToChar(No + Key)
            Encr.Append(HoldingChar)
        Next
        Result = Encr.ToString()
        Return Result
    End Function

    ''' <summary>
    ''' Builds an eight-letter random lowercase string, each letter drawn with RandomNumber(25, 0)
    ''' as an index into the alphabet list.
    ''' </summary>
    Public Function MakeCodeFolderName() As String
        Dim MyString As String
        Dim ThisChar As Char
        Dim NewList() As String
        Dim MyComputerCode As String
        Dim No As Byte
        Dim outText As New System.Text.StringBuilder()
        MyString = "a;b;c;d;e;f;g;h;i;j;k;l;m;n;o;p;q;r;s;t;u;v;w;x;y;z"
        NewList = MyString.Split(";")
        For ComputerLetter As Integer = 0 To 7
            No = RandomNumber(25, 0)
            ThisChar = NewList(No)
            outText.Append(ThisChar)
        Next
        MyComputerCode = outText.ToString
        Return MyComputerCode
    End Function

    ''' <summary>
    ''' True when a line of txt, trimmed, exactly equals LineToFind; lines are split on CR, and Trim
    ''' removes the LF left on each. Otherwise the function ends without a Return and gives False.
    ''' </summary>
    Public Function InList(ByVal txt As String, ByVal LineToFind As String) As Boolean
        If txt <> Nothing Then
            Dim TheLines() As String = txt.Split(vbCr)
            Dim ThisLine As String
            For i As Integer = 0 To TheLines.Length - 1
                ThisLine = TheLines(i).Trim
                If ThisLine = LineToFind Then Return 1
            Next
        End If
    End Function

    ''' <summary>
    ''' Keeps the last 19 characters as they are and decodes everything before them with
    ''' FTPTextToText. The name must be at least 19 characters long, or Substring throws.
    ''' </summary>
    Public Function ExtractDashFromNameOnly(ByVal CompleteName As String)
        Dim NA As String
        Dim locLen As Integer = CompleteName.Length
        NA = CompleteName.Substring(0, locLen - 19)
        NA = FTPTextToText(NA)
        CompleteName = CompleteName.Substring(locLen - 19, 19)
        Return NA & CompleteName
    End Function

    ''' <summary>
    ''' Sets CurrentYear. With StartMonth 0 it is just the year. Otherwise it becomes a "year_yy"
    ''' label for a period that starts after StartMonth: in a month up to and including StartMonth,
    ''' the period started the year before, and the suffix is that start year's last two digits plus
    ''' one.
    ''' </summary>
    Public Sub GetCurrentYear(ByVal StartMonth As Integer)
        Dim Temp As String
        Dim MyDate As Date = Date.Now
        Temp = MyDate.Year
        If StartMonth > 0 Then
            Dim i As Integer
            Dim Month As String = Temp.Substring(2, 2)
            i = MyDate.Month
            If i <= StartMonth Then Temp = Temp - 1
            Month = Temp.Substring(2, 2)
            ' The string "07" plus 1 is numeric addition under Option Strict off and gives 8,
            ' which is stored as "8" and padded to "08". A start year ending in 99 gives 100, and
            ' Substring(1, 2) keeps "00".
            Month = Month + 1
            If Month.Length = 1 Then
                Month = "0" & Month
            ElseIf Month.Length = 3 Then
                Month = Month.Substring(1, 2)
            End If
            CurrentYear = Temp & "_" & Month
        Else
            CurrentYear = Temp
        End If
    End Sub

    ''' <summary>
    ''' Gives the label of the period before CurrentYear. Both halves of a "year_yy" label drop by
    ''' one, suffix "00" wraps to "99", and a one-digit suffix is padded, so "10" becomes "09". A
    ''' plain year label is just decremented as a number.
    ''' </summary>
    Public Function GetLastYear()
        Dim Previous As String = CurrentYear
        Dim Part() As String
        Dim Year1 As String
        Dim Year2 As String
        If InStr(Previous, "_") > 0 Then
            Part = Previous.Split("_")
            Year1 = Part(0).Trim
            Year2 = Part(1).Trim
            Year1 = Year1 - 1
            Year2 = Year2 - 1
            If Year2 = -1 Then Year2 = "99"
            If Year2.Length = 1 Then Year2 = "0" & Year2
            Previous = Year1 & "_" & Year2
        Else
            Previous = Previous - 1
        End If
        Return Previous
    End Function

    ''' <summary>
    ''' Adds up the marks in the second comma field of every row, skipping rows with no comma. "00",
    ''' "(F)", "(E)" and "(6)" count as zero. Grade systems 1, 3 and 5 read plain numbers with the
    ''' culture's separator, 2 uses LetterToNumber, 4 uses GermanToNumber, and every other system
    ''' uses USToNumber. Example in system 1: "a,12.5" and "b,(F)" total 12.5.
    ''' </summary>
    Public Function GetDoHenTotal(ByVal MarksDetail() As String)
        Dim Marks As String
        Dim MarkValue() As String
        Dim Found2 As String
        Dim HenTotal As Single
        For Row As Integer = 0 To MarksDetail.Length - 1
            Marks = MarksDetail(Row).Trim
            MarkValue = Marks.Split(",")
            If MarkValue.Length > 1 Then
                Found2 = MarkValue(1).Trim
                If Found2 = "00" Or Found2 = "(F)" Or Found2 = "(E)" Or Found2 = "(6)" Then
                    Found2 = 0
                Else
                    If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                        Found2 = Found2.Replace(".", TheSeparator)
                    ElseIf GradeSystem = 2 Then
                        Found2 = LetterToNumber(Found2)
                    ElseIf GradeSystem = 4 Then
                        Found2 = GermanToNumber(Found2)
                    Else
                        Found2 = USToNumber(Found2)
                    End If
                End If
                ' Nothing here catches a failed conversion, so a mark that CDbl can't read stops
                ' the whole total with an exception.
                HenTotal = HenTotal + CDbl(Found2)
            End If
        Next
        Return HenTotal
    End Function

    ''' <summary>
    ''' Like GetDoHenTotal, but reads only rows 9, 19, 29 and so on, with no zero markers. A row
    ''' that fails to convert is skipped by the catch and adds nothing, so a 25-row array totals
    ''' rows 9 and 19.
    ''' </summary>
    Public Function GetSolHenTotal(ByVal MarksDetail() As String)
        Dim Marks As String
        Dim MarkValue() As String
        Dim Found2 As String
        Dim HenTotal As Single
        For Row As Integer = 9 To MarksDetail.Length - 1 Step 10
            Try
                Marks = MarksDetail(Row).Trim
                MarkValue = Marks.Split(",")
                If MarkValue.Length > 1 Then
                    Found2 = MarkValue(1).Trim
                    If GradeSystem = 1 Or GradeSystem = 3 Or GradeSystem = 5 Then
                        Found2 = Found2.Replace(".", TheSeparator)
                    ElseIf GradeSystem = 2 Then
                        Found2 = LetterToNumber(Found2)
                    ElseIf GradeSystem = 4 Then
                        Found2 = GermanToNumber(Found2)
                    Else
                        Found2 = USToNumber(Found2)
                    End If
                    HenTotal = HenTotal + CDbl(Found2)
                End If
            Catch ex As Exception

            End Try
        Next
        Return HenTotal
    End Function

    ''' <summary>
    ''' Builds a licence code in the four-part layout: "***", the trial text (message 176) encrypted
    ''' with the key from the name, then the name encrypted twice with two different keys.
    ''' OpenExercise sends codes of this layout to CheckFile2.
    ''' </summary>
    Public Function CreateDistributionCode(ByVal TheName As String, Optional ByVal Saleable As Boolean = False, Optional ByVal Purchaser As String = Nothing)
        Dim IsTrial As String
        Dim UserName As String
        Dim UserId As String
        Dim DecryptionKey As String = ""
        ' Same name key rule as in the checks: first four characters, or first character, "N",
        ' first character, "a" for names shorter than four.
        If TheName.Length > 3 Then
            DecryptionKey = TheName.Substring(0, 4)
        Else
            DecryptionKey = TheName(0) & "N" & TheName(0) & "a"
        End If
        IsTrial = Start.Encrypt(GetText(176), DecryptionKey)
        UserName = Start.Encrypt(TheName, "NAME_KEY_PLACEHOLDER")
        UserId = Start.Encrypt(TheName, "ID_KEY_PLACEHOLDER")
        Return "***" & "§" & IsTrial & "§" & UserName & "§" & UserId
    End Function

    ''' <summary>
    ''' Checks the licence code in an exercise file. Returns 1 when the decrypted name and id parts
    ''' match, 0 when a step fails or they differ, and 2 on an exception such as a short or
    ''' malformed file. Each decrypted part supplies the key for the next: trial part, then name
    ''' part, then id part. TheName serves only to build the first key.
    ''' </summary>
    Public Function CheckForLicense(ByVal TheName As String, ByVal PathAndFile As String)
        Dim HoldString As String
        Dim Lines() As String
        Dim Part() As String
        Dim TheCode As String
        Dim IsTrial As String
        Dim UserName As String
        Dim UserId As String
        Dim DecryptionKey As String
        Dim Decrypted As String
        HoldString = ReadThisFile(PathAndFile)
        HoldString = HoldString.Trim
        Try
            ' Split on CR only, so blank lines count toward the fixed indexes, as in ExtractCode.
            Lines = HoldString.Split(vbCr)
            If InStr(Lines(1), "images") > 0 Then
                TheCode = Lines(8).Trim
                Part = TheCode.Split(",")
                TheCode = Part(1).Trim
            Else
                TheCode = Lines(16).Trim
            End If
            Part = TheCode.Split("§")
            ' A first part containing "***" shifts the fields one place and selects Start.Decrypt;
            ' otherwise the three-part layout is read with psDecrypt, which reports failure as
            ' "0".
            If InStr(Part(0), "***") > 0 Then
                IsTrial = Part(1)
                UserName = Part(2)
                UserId = Part(3)
            Else
                IsTrial = Part(0)
                UserName = Part(1)
                UserId = Part(2)

            End If
            If TheName.Length > 3 Then
                DecryptionKey = TheName.Substring(0, 4)
            Else
                DecryptionKey = TheName(0) & "N" & TheName(0) & "a"
            End If
            If InStr(Part(0), "***") > 0 Then
                Decrypted = Start.Decrypt(IsTrial, DecryptionKey)
            Else
                Decrypted = psDecrypt(IsTrial, DecryptionKey)
            End If
            ' A trial part that won't decrypt with the name key is tried again with an empty key;
            ' if that fails too, the check stops with 0.
            If Decrypted = "0" Or Decrypted = Nothing Then
                If InStr(Part(0), "***") > 0 Then
                    Decrypted = Start.Decrypt(IsTrial, "")
                Else
                    Decrypted = psDecrypt(IsTrial, "")
                End If
                If Decrypted = "0" Or Decrypted = Nothing Then Return 0
            End If
            IsTrial = Decrypted
            If IsTrial.Length > 4 Then
                ' Same derivation as in the checks: characters 3, 4, 1, 0 and 2 of the decrypted
                ' trial text form the key for the name part.
                DecryptionKey = Decrypted(3) & Decrypted(4) & Decrypted(1) & Decrypted(0) & Decrypted(2)
            Else
                DecryptionKey = "FALLBACK_KEY_PLACEHOLDER"
            End If
            If InStr(Part(0), "***") > 0 Then
                Decrypted = Start.Decrypt(UserName, DecryptionKey)
            Else
                Decrypted = psDecrypt(UserName, DecryptionKey)
            End If
            If Decrypted = "0" Or Decrypted = Nothing Then Return 0
            UserName = Decrypted
            If UserName.Length > 3 Then
                DecryptionKey = Decrypted.Substring(0, 4)
            Else
                DecryptionKey = Decrypted(0) & "N" & Decrypted(0) & "a"
            End If
            If InStr(Part(0), "***") > 0 Then
                Decrypted = Start.Decrypt(UserId, DecryptionKey)
            Else
                Decrypted = psDecrypt(UserId, DecryptionKey)
            End If
            If Decrypted = "0" Or Decrypted = Nothing Then Return 0
            UserId = Decrypted
            If UserName = UserId Then Return 1
            Return 0
        Catch ex As Exception
            Return 2
        End Try
    End Function

#Region " Enhanced Encryption and Decryption Methods "
    ''' <summary>
    ''' Decodes Base64 and decrypts with TripleDES. The key is the MD5 hash of the key string's
    ''' UTF-16 bytes, and 16 bytes give two-key TripleDES; the IV comes from lbtVector, with the
    ''' default CBC mode and PKCS7 padding. The result is read as UTF-16. Any failure, such as bad
    ''' Base64, a wrong key or a key TripleDES rejects as weak, returns "0", the marker callers test
    ''' for.
    ''' </summary>
    Public Function psDecrypt(ByVal sQueryString As String, Optional ByVal lscryptoKey As String = "DEFAULT_KEY_PLACEHOLDER") As String
        '========================================================================
        ' Purpose        : Function to Decript a String 
        ' Arguments      : 1. EncryptedString- Encrypted String 
        '                : 2. Cryptic key (Default value set), to use other key pass otherthan default
        ' Return Type    : Decripted String
        '========================================================================
        Dim ByteIn As Byte()
        Dim TDESCrypt As New System.Security.Cryptography.TripleDESCryptoServiceProvider()
        Dim MD5Security As New System.Security.Cryptography.MD5CryptoServiceProvider()
        Try
            ByteIn = Convert.FromBase64String(sQueryString)
            TDESCrypt.Key = MD5Security.ComputeHash(System.Text.Encoding.Unicode.GetBytes(lscryptoKey))
            TDESCrypt.IV = lbtVector
            ' Reading the plaintext as UTF-16 matches psEncrypt, which encodes its input the same
            ' way before encrypting.
            Return System.Text.Encoding.Unicode.GetString(TDESCrypt.CreateDecryptor().TransformFinalBlock(ByteIn, 0, ByteIn.Length))
        Catch ex As Exception
            Return "0"
        Finally
            ' Clear releases the key material held by both providers, whether the decryption
            ' succeeded or not.
            TDESCrypt.Clear()
            MD5Security.Clear()
            TDESCrypt = Nothing
            MD5Security = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Encrypts with the same key derivation, IV and encoding as psDecrypt and returns Base64.
    ''' Cryptographic and format errors are thrown on to the caller, while any other exception
    ''' returns "0".
    ''' </summary>
    Public Function psEncrypt(ByVal sInputVal As String, Optional ByVal lscryptoKey As String = "DEFAULT_KEY_PLACEHOLDER") As String
        '========================================================================
        ' Purpose        : Function to Encrypt a String 
        ' Arguments      : 1. sInputVal - Input String 
        '                : 2. Cryptic key (Default value set), to use other key pass otherthan default
        ' Return Type    : Encripted String
        '========================================================================
        Dim ByteIn As Byte()
        Dim TDESCrypt As New System.Security.Cryptography.TripleDESCryptoServiceProvider()
        Dim MD5Security As New System.Security.Cryptography.MD5CryptoServiceProvider()
        Try
            ByteIn = System.Text.Encoding.Unicode.GetBytes(sInputVal)
            TDESCrypt.Key = MD5Security.ComputeHash(System.Text.Encoding.Unicode.GetBytes(lscryptoKey))
            TDESCrypt.IV = lbtVector
            sInputVal = Convert.ToBase64String(TDESCrypt.CreateEncryptor().TransformFinalBlock(ByteIn, 0, ByteIn.Length))
            Return sInputVal

        Catch Ex As Security.Cryptography.CryptographicException
            Throw Ex

        Catch FormatEx As System.FormatException

            Throw FormatEx
        Catch Ex2 As Exception
            Return "0"
        Finally
            TDESCrypt.Clear()
            MD5Security.Clear()
            TDESCrypt = Nothing
            MD5Security = Nothing
        End Try
    End Function

#End Region

    Public Sub PlayOnList()
        ' Plays in the background and returns at once; starting another sound through
        ' My.Computer.Audio stops the one still playing.
        My.Computer.Audio.Play(Application.StartupPath & "\onlist.wav", AudioPlayMode.Background)
    End Sub

    Public Sub PlayBinned()
        My.Computer.Audio.Play(Application.StartupPath & "\binned.wav", AudioPlayMode.Background)
    End Sub

    ''' <summary>
    ''' Reverses removeCRLF: "##" becomes CRLF and "¤" becomes a comma. A lone LF stored by
    ''' removeCRLF comes back as CRLF, and text that already held "##" or "¤" doesn't return
    ''' unchanged.
    ''' </summary>
    Public Function restoreCRLF(ByVal txt As String)
        If txt <> Nothing Then
            txt = txt.Replace("##", vbCrLf)
            txt = txt.Replace("¤", ",")
            Return txt
        Else
            Return Nothing
        End If
    End Function

    Public Function removeCRLF(ByVal txt As String)
        If txt <> Nothing Then
            ' CRLF is replaced before lone LF so a Windows line break becomes one "##" rather than
            ' a CR followed by "##"; commas are swapped out so the text can sit inside a
            ' comma-separated line.
            txt = txt.Replace(vbCrLf, "##")
            txt = txt.Replace(vbLf, "##")
            txt = txt.Replace(",", "¤")
            Return txt
        Else
            Return Nothing
        End If
    End Function

    Public Function NumberToLetter(ByVal TheNumber As Integer)
        Dim TheLetter As String
        ' Grade number to text via the position in the teacher console's letter list; the number
        ' must be a valid index in that list.
        TheLetter = Teacher_Console.ListBox_ConverterLetters.Items(TheNumber)
        Return TheLetter
    End Function

    Public Function LetterToNumber(ByVal TheLetter As String)
        Dim TheNumber As Integer
        ' Plus and minus forms of F count as plain F. FindStringExact ignores case and returns -1
        ' when no item matches.
        If TheLetter = "F-" Or TheLetter = "F+" Or TheLetter = "f-" Or TheLetter = "f+" Then TheLetter = "F"
        TheNumber = Teacher_Console.ListBox_ConverterLetters.FindStringExact(TheLetter)
        Return TheNumber
    End Function

    Public Function NumberToGerman(ByVal TheNumber As Integer)
        Dim TheLetter As String
        TheLetter = Teacher_Console.ListBox_ConverterGerman.Items(TheNumber)
        Return TheLetter
    End Function

    Public Function GermanToNumber(ByVal TheLetter As String)
        Dim TheNumber As Integer
        ' "6-" and "6+" count as plain "6" before the lookup in the German list; a mark not in the
        ' list gives -1.
        If TheLetter = "6-" Or TheLetter = "6+" Then TheLetter = "6"
        TheNumber = Teacher_Console.ListBox_ConverterGerman.FindStringExact(TheLetter)
        Return TheNumber
    End Function

    Public Function NumberToUS(ByVal TheNumber As Integer)
        Dim TheLetter As String
        TheLetter = Teacher_Console.ListBox_ConverterUS.Items(TheNumber)
        ' Grade system 7 shows the lowest US mark as "E" instead of "F"; USToNumber maps it back.
        If GradeSystem = 7 And TheLetter = "F" Then TheLetter = "E"
        Return TheLetter
    End Function

    Public Function USToNumber(ByVal TheLetter As String)
        Dim TheNumber As Integer
        ' Outside grade system 6, "E" and its plus and minus forms are read as "F". System 6
        ' instead folds "F-" and "F+" into "F". The lookup then ignores case.
        If Not GradeSystem = 6 Then
            If TheLetter = "E" Or TheLetter = "e" Then
                TheLetter = "F"
            ElseIf TheLetter = "E-" Or TheLetter = "E+" Or TheLetter = "e-" Or TheLetter = "e+" Then
                TheLetter = "F"
            End If
        Else
            If TheLetter = "F-" Or TheLetter = "F+" Or TheLetter = "f-" Or TheLetter = "f+" Then TheLetter = "F"
        End If
        TheNumber = Teacher_Console.ListBox_ConverterUS.FindStringExact(TheLetter)
        Return TheNumber
    End Function

    ''' <summary>
    ''' True when language exactly matches one of the six names GetText knows how to map, including
    ''' case; any other value makes GetText look for an element named after the raw value.
    ''' </summary>
    Public Function LanguageIsOnList()
        Dim AllLanguages As String = "FRANÇAIS;ENGLISH;ITALIANO;ESPAÑOL;DEUTSCH;ENGLISH_US"
        Dim Found As Boolean
        Dim aLanguages() As String = AllLanguages.Split(";")
        For i As Integer = 0 To 5
            If aLanguages(i).Trim = language Then
                Found = True
                Exit For
            End If
        Next
        Return Found
    End Function

End Module
