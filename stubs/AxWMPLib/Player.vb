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
        Public ReadOnly Ctlcontrols As PlayerControls
        Public ReadOnly settings As New PlayerSettings
        Public ReadOnly currentMedia As New Media
        Public Property stretchToFit As Boolean
        Public Property OcxState As Object

        Public Sub New()
            Ctlcontrols = New PlayerControls(Me)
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
                CheckEnd()
                If Playing Then Return WMPLib.WMPPlayState.wmppsPlaying
                If Paused Then Return WMPLib.WMPPlayState.wmppsPaused
                Return WMPLib.WMPPlayState.wmppsStopped
            End Get
        End Property

        Private Function Position() As Double
            Return StartPosition + Clock.Elapsed.TotalSeconds
        End Function

        ' At the end of the media the player stops and goes back to the start.
        Private Sub CheckEnd()
            If Playing AndAlso Position() >= currentMedia.duration Then DoStop()
        End Sub

        Private Sub DoStop()
            Clock.Reset()
            StartPosition = 0
            Playing = False
            Paused = False
        End Sub

        Public Class PlayerControls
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
                    Owner.CheckEnd()
                    Return Math.Min(Owner.Position(), Owner.currentMedia.duration)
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
                            Case ".aif", ".aiff"
                                duration = AiffLength(Stream)
                            Case ".mp4", ".m4a", ".m4v", ".mov"
                                duration = Mp4Length(Stream)
                            Case Else ' AVI, ASF (wmv, wma) and FLV give it in their first bytes
                                Dim Head(65535) As Byte
                                ReDim Preserve Head(Stream.Read(Head, 0, Head.Length) - 1)
                                duration = HeadLength(Head)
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

            Private Shared Function BigEndian(ByVal Bytes As Byte(), ByVal At As Integer, ByVal Count As Integer) As Double
                Dim Value As Double
                For i As Integer = At To At + Count - 1
                    Value = Value * 256 + Bytes(i)
                Next
                Return Value
            End Function

            ' AIFF: the COMM chunk's sample frames over its rate (an 80-bit float).
            Private Shared Function AiffLength(ByVal Stream As Stream) As Double
                Dim Chunk(7) As Byte
                Stream.Position = 12
                Do While Stream.Read(Chunk, 0, 8) = 8
                    Dim Size As Long = CLng(BigEndian(Chunk, 4, 4))
                    If System.Text.Encoding.ASCII.GetString(Chunk, 0, 4) = "COMM" Then
                        Dim Comm(17) As Byte
                        Stream.Read(Comm, 0, 18)
                        Dim Rate As Double = BigEndian(Comm, 10, 8) * 2 ^ ((BigEndian(Comm, 8, 2) And &H7FFF) - 16383 - 63)
                        Return If(Rate > 0, BigEndian(Comm, 2, 4) / Rate, 0)
                    End If
                    Stream.Position += Size + (Size And 1)
                Loop
                Return 0
            End Function

            ' MP4/MOV: the movie header (mvhd) in the moov box, its duration over its time scale.
            Private Shared Function Mp4Length(ByVal Stream As Stream) As Double
                Dim Box(15) As Byte
                Do While Stream.Read(Box, 0, 8) = 8
                    Dim Start As Long = Stream.Position - 8
                    Dim Size As Long = CLng(BigEndian(Box, 0, 4))
                    If Size = 1 AndAlso Stream.Read(Box, 8, 8) = 8 Then Size = CLng(BigEndian(Box, 8, 8))
                    If Size = 0 Then Size = Stream.Length - Start
                    Dim Kind As String = System.Text.Encoding.ASCII.GetString(Box, 4, 4)
                    If Kind = "mvhd" Then
                        Dim Header(31) As Byte
                        Stream.Read(Header, 0, 32)
                        If Header(0) = 1 Then Return BigEndian(Header, 24, 8) / BigEndian(Header, 20, 4)
                        Return BigEndian(Header, 16, 4) / BigEndian(Header, 12, 4)
                    End If
                    If Kind <> "moov" Then Stream.Position = Start + Size
                    If Size < 8 Then Exit Do
                Loop
                Return 0
            End Function

            Private Shared Function Find(ByVal Head As Byte(), ByVal Mark As Byte()) As Integer
                For i As Integer = 0 To Head.Length - Mark.Length
                    Dim j As Integer = 0
                    Do While j < Mark.Length AndAlso Head(i + j) = Mark(j)
                        j += 1
                    Loop
                    If j = Mark.Length Then Return i
                Next
                Return -1
            End Function

            ' AVI: main header (avih) frames times the frame time; ASF: file properties play duration
            ' less preroll; FLV: onMetaData's duration.
            Private Shared Function HeadLength(ByVal Head As Byte()) As Double
                Dim At As Integer = Find(Head, System.Text.Encoding.ASCII.GetBytes("avih"))
                If At >= 0 AndAlso At + 32 <= Head.Length Then Return BitConverter.ToInt32(Head, At + 8) * CDbl(BitConverter.ToInt32(Head, At + 24)) / 1000000.0
                At = Find(Head, {&HA1, &HDC, &HAB, &H8C, &H47, &HA9, &HCF, &H11, &H8E, &HE4, &H0, &HC0, &HC, &H20, &H53, &H65})
                If At >= 0 AndAlso At + 88 <= Head.Length Then Return BitConverter.ToInt64(Head, At + 64) / 10000000.0 - BitConverter.ToInt64(Head, At + 80) / 1000.0
                At = Find(Head, System.Text.Encoding.ASCII.GetBytes("duration"))
                If At >= 0 AndAlso At + 17 <= Head.Length AndAlso Head(0) = &H46 AndAlso Head(At + 8) = 0 Then
                    Dim Number(7) As Byte
                    Array.Copy(Head, At + 9, Number, 0, 8)
                    Array.Reverse(Number)
                    Return BitConverter.ToDouble(Number, 0)
                End If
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
