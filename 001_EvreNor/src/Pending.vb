' Declarations whose behaviour a later issue writes; each throws NotImplementedException naming its issue.
Imports System.Xml

Module Pending
    Public Sub ShowVideo()
        Throw New NotImplementedException("[console]")
    End Sub
End Module

Partial Public Class Start
    Public Function Decrypt(ByVal Text As String, ByVal Key As String) As String
        Throw New NotImplementedException("[console]")
    End Function
    Public Function Encrypt(ByVal Text As String, ByVal Key As String) As String
        Throw New NotImplementedException("[console]")
    End Function
    Public Sub GoNextpage()
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub AddSubject()
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub KillSetup()
        Throw New NotImplementedException("[start]")
    End Sub
    Public Sub KillStarter()
        Throw New NotImplementedException("[start]")
    End Sub
End Class

Partial Public Class Teacher_Console
    Public Sub NewExercise(ByVal MediaType As Byte)
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub GetClasses()
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub getClassList(ByVal SelectedClass As String)
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub SetButtons1()
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub SetButtons2()
        Throw New NotImplementedException("[marking]")
    End Sub
    Public Sub RewriteFile(ByVal FileName As String, ByVal Mode As Byte)
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub ChangeExerciseName(ByVal Destination As String)
        Throw New NotImplementedException("[console]")
    End Sub
    Public Sub HideGradeLabels()
        Throw New NotImplementedException("[marking]")
    End Sub
    Public Sub UpdateGradesFile()
        Throw New NotImplementedException("[marking]")
    End Sub
End Class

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

Public Class UserSelectList
    Inherits System.Windows.Forms.Form
    Friend WithEvents ListBox_UserSelect As ListBox
    Friend WithEvents TextBox_Request As TextBox
    Public ListType As Byte
    Public Sub New()
        Throw New NotImplementedException("[console]")
    End Sub
End Class

Public Class Help
    Inherits System.Windows.Forms.Form
    Friend WithEvents Buttons_AV2 As Panel
    Friend WithEvents Buttons_AV5 As Panel
    Friend WithEvents Label_Txt As Label
    Friend WithEvents Label_Ctrl As Label
    Friend WithEvents Label_DragAndDrop As Label
    Friend WithEvents Button_OK As Button
    Friend WithEvents Button_Student As Button
    Public Sub New()
        Throw New NotImplementedException("[start]")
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

Public Class Teacher_Viewer
    Inherits System.Windows.Forms.Form
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents StudentName As Label
    Friend WithEvents ClassName As Label
    Friend WithEvents PreviousStudent, NextStudent, PreviousClass, NextClass As Button
    Public Sub New()
        Throw New NotImplementedException("[marking]")
    End Sub
End Class
