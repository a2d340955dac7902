' Declarations whose behaviour a later issue writes; each throws NotImplementedException naming its issue.
Imports System.Xml

Partial Public Class Images
    Public Function RemovePrefix(ByVal Text As String) As String
        Throw New NotImplementedException("[images]")
    End Function
    Public Sub ShowPicture()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub ShowWebPage(ByVal Address As String, ByVal IsTeacher As Boolean)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub ResetToStart()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub NewImageOrFolder(Optional ByVal IsImage As Boolean = True)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub DisplayTime(ByVal Seconds As Integer, ByVal Limited As Boolean)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub DisplayTimeLeft(ByVal Text As String)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub OpenDoors(ByVal Text As String)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub CloseDoors()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub ShowMyText()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub ResetTextDisplay()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub ResetImagesForm()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub StartSoundPlayer(ByVal FileName As String)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub StartSoundPlayer2(ByVal FileName As String)
        Throw New NotImplementedException("[images]")
    End Sub
End Class

Partial Public Class Exploitation
    Public Sub ShowEnabled(ByVal Phase As Byte)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub ShowDisabled(ByVal Phase As Byte)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub EnableWrite()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub DisableWrite()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub WritingActivation()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub EndChangeCounter()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub DisplayNewTime(ByVal CounterName As String)
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub SaveText()
        Throw New NotImplementedException("[images]")
    End Sub
    Public Sub SetButtons()
        Throw New NotImplementedException("[images]")
    End Sub
End Class

Public Class ShowActions
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label2, Label3, Label4, Label5, Label6, Label7 As Label
    Friend WithEvents Button4, Button5, Button6 As Button
    Public Sub New()
        Throw New NotImplementedException("[audio-video]")
    End Sub
    Public Sub PrepareText()
        Throw New NotImplementedException("[audio-video]")
    End Sub
End Class

Public Class Images2
    Inherits System.Windows.Forms.Form
    Friend WithEvents Panel_ShowPlayer As Panel
    Friend WithEvents Panel_TextDisplay As Panel
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer
    Public Sub New()
        Throw New NotImplementedException("[images]")
    End Sub
End Class
