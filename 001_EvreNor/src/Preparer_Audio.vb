' Drives media loading from a polling timer and wraps lame encoder progress output. For the
' embedded web player, it waits for readiness and then sends commands by writing script text into
' a page element. The first command loads the media under a random ten-character name, and later
' ticks start playback and a length timer. For the local player, it waits until the current media
' reports attributes and then starts an end-of-load timer. State kept between ticks (MyStartTime,
' Loaded, MediaLoaded, Done) decides which branch each tick takes.
Imports ManagedWinapi
Imports NAudio.Wave
Imports System.Threading
Imports Interop
Imports System.Text
Imports Interop.XZip
Imports System.Runtime.InteropServices
Imports WMPLib
Imports System.Text.RegularExpressions

Partial Public Class Audio_Video
    Inherits System.Windows.Forms.Form
    Dim FName As String
    ''' <summary>
    ''' Set to 1 once the start and end range has been sent, so it is sent only once;
    ''' Timer_EndLoad_Tick clears it.
    ''' </summary>
    Dim Done As Byte
    Dim Cmd As HtmlElement
    ''' <summary>
    ''' Whole seconds since midnight when the current waiting window began; 0 means no window is
    ''' open.
    ''' </summary>
    Dim MyStartTime As Long
    Dim Moving As Boolean
    Dim objRandom As New Random
#Region "Gets the video length in seconds"
    Private Sub Timer_PlayerLoading_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_PlayerLoading.Tick
        ' Reset to 100 ms on every tick, so the longer intervals set at the end of a tick delay
        ' only the next tick.
        Timer_PlayerLoading.Interval = 100
        Panel_Progress.Show()
        GetProgress2()
        If IsYT Then
            If MyStartTime = 0 Then
                ' Ticks count 100 ns units, so dividing by 10,000,000 gives whole seconds;
                ' 12:00:30 gives 43230.
                MyStartTime = TimeOfDay.Ticks \ 10000000
                Label2.Text = "" : Label3.Text = ""
            End If
            If PlayerReady Then
                If Not Loaded Then
                    Try
                        Cmd = Browser.Document.GetElementById("syspopupText")
                        Loaded = True
                    Catch ex As Exception
                    End Try
                Else
                    ' Each window lasts 15 seconds; after that the Else branch clears the state so
                    ' the next tick starts over.
                    Dim MySec = (TimeOfDay.Ticks \ 10000000) - MyStartTime
                    If MySec < 15 Then
                        If EndPos > 0 Then
                            If Done = 0 Then
                                Done += 1
                                BrowserExecute("tbfunction_htmlVideoControl('screen', 'unload');tbfunction_pgTBObjSet('sharedActions', 'user', '" & MediaHome & "|" & StartPos & "|" & EndPos & "');")
                            End If
                        Else
                            ' The first pass resets the length values and asks the page to load
                            ' the media under a new name. It then waits 6 seconds before the next
                            ' tick.
                            If Not MediaLoaded Then
                                MediaLoaded = True
                                TotalLength = 0
                                EndPos = 0
                                Unit = 0
                                FName = MakeACode()
                                Moving = False
                                Started = False
                                Label2.Text = "loading"
                                BrowserExecute("tbfunction_htmlVideoControl('screen', 'unload');tbfunction_pgTBObjSet('sharedActions', 'user', '" & MediaHome & "|" & FName & "');")
                                Timer_PlayerLoading.Stop()
                                Timer_PlayerLoading.Interval = 6000
                                Timer_PlayerLoading.Start()
                                Exit Sub
                            Else
                                ' Runs once the load command has been sent: it shows the wait
                                ' text, arms Timer_GetLength for 7 seconds and tells the page to
                                ' play.
                                Label3.Text = "playing"
                                Dim MyText = GetText(223, 1, False)    'Please wait for
                                ShowPleaseWait(MyText)
                                Timer_GetLength.Interval = 7000
                                Timer_GetLength.Start()
                                BrowserExecute("tbfunction_htmlVideoControl('screen', 'play');")
                            End If
                        End If
                    Else
                        ' Clearing these makes the next tick fetch the element again and send a
                        ' fresh load command.
                        MediaLoaded = False
                        Loaded = False
                        MyStartTime = 0
                        Timer_PlayerLoading.Interval = 1000
                        Exit Sub
                    End If
                End If
            End If  'ready
        Else    'not youtube
            Try
                ' An attribute count above zero means the media has been opened; an exception here
                ' is ignored so the next tick retries.
                If MyPlayer.currentMedia.attributeCount > 0 And Not MediaLoaded Then
                    MediaLoaded = True
                    Timer_EndLoad.Start()
                    ShowButtonHide(True)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Timer_EndLoad_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_EndLoad.Tick
        ' The Done flag is cleared after the reset so the range command can be sent again.
        ResetToStart()
        Done = 0
        Timer_EndLoad.Interval = 1000
    End Sub
#End Region

#Region "Code to make a name for a video"
    Private Function RandomNumber(ByVal MaxNumber As Integer, Optional ByVal MinNumber As Integer = 0) As Integer
        ' The upper bound of Random.Next is exclusive, so RandomNumber(36, 0) returns 0 to 35,
        ' which covers every index of letts.
        Return objRandom.Next(MinNumber, MaxNumber)
    End Function

    'Description of MakeACode():  Make a string of random characters
    Private Function MakeACode()
        ' Each of the ten characters is a letter or digit, and letters have an even chance of
        ' being upper-cased; index 2 gives "c" or "C".
        Dim sb As New System.Text.StringBuilder
        Dim letts = "abcdefghijklmnopqrstuvwxyz0123456789"
        Dim i As Integer
        Dim it As Integer
        Dim lett As String
        For i = 1 To 10   'number of letters to genorate
            it = RandomNumber(36, 0)
            lett = letts.Chars(it)
            If RandomNumber(2, 0) = 1 Then
                lett = lett.ToUpper
            End If
            sb.Append(lett)
        Next
        Return sb.ToString
    End Function
#End Region

    Private Sub BrowserExecute(ByVal txt As String)
        Try
            ' Commands reach the page only as the InnerHtml of this element; a missing document or
            ' element is ignored silently.
            Cmd = Browser.Document.GetElementById("syspopupText")
            Cmd.InnerHtml = txt
        Catch ex As Exception
        End Try
    End Sub
End Class

#Region "The class to read lame.exe progression percents"
''' <summary>
''' Exposes capture groups 1 to 9 of a progress-line match as named values.
''' </summary>
Public Class LameProgress
    Private _m As Match
    Sub New(ByVal m As Match)
        _m = m
    End Sub

    Public ReadOnly Property FrameCurrent() As Integer
        Get
            ' CInt throws if the group is empty or not numeric, and so do the other integer
            ' properties.
            Return CInt(_m.Groups(1).Value)
        End Get
    End Property

    Public ReadOnly Property FrameMax() As Integer
        Get
            Return CInt(_m.Groups(2).Value)
        End Get
    End Property

    Public ReadOnly Property PercentDone() As Integer
        Get
            Return CInt(_m.Groups(3).Value)
        End Get
    End Property

    ''' <summary>
    ''' The time and estimate fields are returned exactly as captured, without parsing.
    ''' </summary>
    Public ReadOnly Property CPUTime() As String
        Get
            Return _m.Groups(4).Value
        End Get
    End Property

    Public ReadOnly Property CPUEstimate() As String
        Get
            Return _m.Groups(5).Value
        End Get
    End Property

    Public ReadOnly Property REALTime() As String
        Get
            Return _m.Groups(6).Value
        End Get
    End Property

    Public ReadOnly Property REALEstimate() As String
        Get
            Return _m.Groups(7).Value
        End Get
    End Property

    Public ReadOnly Property PlayCPU() As Single
        Get
            ' lame writes a point as the decimal separator, whatever the culture.
            Return Single.Parse(_m.Groups(8).Value, Globalization.CultureInfo.InvariantCulture)
        End Get
    End Property

    Public ReadOnly Property ETA() As String
        Get
            Return _m.Groups(9).Value
        End Get
    End Property
End Class

#End Region
