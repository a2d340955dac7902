' Declarations whose behaviour a later issue writes; each throws NotImplementedException naming its issue.
Imports System.Xml

Partial Public Class Volume_Setup
    Public Function GetVolText(ByVal LineNo As Integer, Optional ByVal ItemNo As Integer = 0, Optional ByVal IsDefaultLanguage As Boolean = False) As String
        Throw New NotImplementedException("[audio-setup]")
    End Function
    Public Sub SwitchTabs()
        Throw New NotImplementedException("[audio-setup]")
    End Sub
    Public Sub AbortInstall()
        Throw New NotImplementedException("[audio-setup]")
    End Sub
End Class

Public Class Volume_Controls
    Inherits System.Windows.Forms.Form
    Friend WithEvents VolPic As Panel
    Public Sub New()
        Throw New NotImplementedException("[audio-setup]")
    End Sub
    Public Sub ShowWin7Record()
        Throw New NotImplementedException("[audio-setup]")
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
