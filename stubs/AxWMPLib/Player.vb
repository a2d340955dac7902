' Stand-in for the Windows Media Player control (AxWMPLib.AxWindowsMediaPlayer and WMPLib): a plain
' control, since there is no COM and no sound card here. It opens the file, reads its length from the
' file itself and runs a clock: the position advances in real time while playing, and the state goes
' to Stopped at the end of the media.
Imports System.IO

Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum
End Namespace

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private MyUrl As String
        Private ReadOnly Clock As New Diagnostics.Stopwatch
        Private StartPosition As Double
        Private Playing As Boolean
        Private Paused As Boolean
        Public ReadOnly Ctlcontrols As Controls
        Public ReadOnly settings As New PlayerSettings
        Public ReadOnly currentMedia As New Media
        Public Property stretchToFit As Boolean
        Public Property OcxState As Object

        Public Sub New()
            Ctlcontrols = New Controls(Me)
            BackColor = Drawing.Color.Black
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property URL As String
            Get
                Return If(MyUrl, "")
            End Get
            Set(ByVal value As String)
                DoStop()
                MyUrl = value
                currentMedia.Load(value)
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                If Playing AndAlso Position() >= currentMedia.duration Then DoStop()
                If Playing Then Return WMPLib.WMPPlayState.wmppsPlaying
                If Paused Then Return WMPLib.WMPPlayState.wmppsPaused
                Return WMPLib.WMPPlayState.wmppsStopped
            End Get
        End Property

        Private Function Position() As Double
            Return StartPosition + Clock.Elapsed.TotalSeconds
        End Function

        Private Sub DoStop()
            Clock.Reset()
            StartPosition = 0
            Playing = False
            Paused = False
        End Sub

        Public Class Controls
            Private ReadOnly Owner As AxWindowsMediaPlayer
            Friend Sub New(ByVal Player As AxWindowsMediaPlayer)
                Owner = Player
            End Sub
            Public Sub play()
                If String.IsNullOrEmpty(Owner.MyUrl) Then Exit Sub
                If Owner.Position() >= Owner.currentMedia.duration Then Owner.DoStop()
                Owner.Playing = True
                Owner.Paused = False
                Owner.Clock.Start()
            End Sub
            Public Sub pause()
                If Not Owner.Playing Then Exit Sub
                Owner.Clock.Stop()
                Owner.Playing = False
                Owner.Paused = True
            End Sub
            Public Sub [stop]()
                Owner.DoStop()
            End Sub
            Public Property currentPosition As Double
                Get
                    Dim p As Double = Owner.Position()
                    Return Math.Min(p, Owner.currentMedia.duration)
                End Get
                Set(ByVal value As Double)
                    Owner.StartPosition = Math.Max(0, value)
                    If Owner.Clock.IsRunning Then Owner.Clock.Restart() Else Owner.Clock.Reset()
                End Set
            End Property
        End Class

        Public Class PlayerSettings
            Public Property volume As Integer = 50
        End Class

        Public Class Media
            Public Property duration As Double
            Public Property attributeCount As Integer

            Friend Sub Load(ByVal Url As String)
                duration = 0
                attributeCount = 0
                If String.IsNullOrEmpty(Url) Then Exit Sub
                Dim FileName As String = Url.Replace("\", Path.DirectorySeparatorChar)
                Try
                    If Not File.Exists(FileName) Then Exit Sub
                    Using Stream As New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        Select Case Path.GetExtension(FileName).ToLowerInvariant
                            Case ".wav"
                                duration = WavLength(Stream)
                            Case ".mp3"
                                duration = Mp3Length(Stream)
                        End Select
                    End Using
                    attributeCount = 5
                Catch ex As Exception
                    duration = 0
                End Try
            End Sub

            Private Shared Function WavLength(ByVal Stream As Stream) As Double
                Dim Reader As New BinaryReader(Stream)
                Stream.Position = 12
                Dim ByteRate As Integer
                Do While Stream.Position + 8 <= Stream.Length
                    Dim Id As String = New String(Reader.ReadChars(4))
                    Dim Size As Integer = Reader.ReadInt32()
                    If Id = "fmt " Then
                        Dim Here As Long = Stream.Position
                        Stream.Position += 8
                        ByteRate = Reader.ReadInt32()
                        Stream.Position = Here + Size
                    ElseIf Id = "data" Then
                        If ByteRate = 0 Then Return 0
                        Return Math.Min(Size, Stream.Length - Stream.Position) / ByteRate
                    Else
                        Stream.Position += Size + (Size And 1)
                    End If
                Loop
                Return 0
            End Function

            Private Shared Function Mp3Length(ByVal Stream As Stream) As Double
                Dim Seconds As Double
                Dim Frame As NAudio.Wave.Mp3Frame = NAudio.Wave.Mp3Frame.LoadFromStream(Stream)
                Do While Frame IsNot Nothing
                    Seconds += Frame.SampleCount / Frame.SampleRate
                    Frame = NAudio.Wave.Mp3Frame.LoadFromStream(Stream)
                Loop
                Return Seconds
            End Function
        End Class
    End Class
End Namespace
