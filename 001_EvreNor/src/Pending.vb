' Declarations whose behaviour a later issue writes; each throws NotImplementedException naming its issue.
Imports System.Xml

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
