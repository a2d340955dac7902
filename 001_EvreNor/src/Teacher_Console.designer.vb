Partial Class Teacher_Console
    Inherits System.Windows.Forms.Form
    Public ExercisesToMark As Byte
    Public ShowGradeNo As Byte

    Friend WithEvents FrontDoor As System.Windows.Forms.Button
    Friend WithEvents SoundPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel_Overlay3 As System.Windows.Forms.Panel
    Friend WithEvents Label_MarkTitle As System.Windows.Forms.Label
    Friend WithEvents Label_Mark As System.Windows.Forms.Label
    Friend WithEvents Button_StudentBackground As System.Windows.Forms.Button
    Friend WithEvents Label_Student As System.Windows.Forms.Label
    Friend WithEvents Label_ExerciseName As System.Windows.Forms.Label
    Friend WithEvents Button_ExerciseNameBackground As System.Windows.Forms.Button
    Friend WithEvents Button_Quit3 As System.Windows.Forms.Button
    Friend WithEvents Button_Back3 As System.Windows.Forms.Button
    Friend WithEvents ListView_Recordings As System.Windows.Forms.ListView
    Friend WithEvents Exercises As System.Windows.Forms.ColumnHeader
    Friend WithEvents Marks As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label_RecordingMark As System.Windows.Forms.Label
    Friend WithEvents Label_Recordings As System.Windows.Forms.Label
    Friend WithEvents Label_WrittenWorkMark As System.Windows.Forms.Label
    Friend WithEvents Label_WrittenWork As System.Windows.Forms.Label
    Friend WithEvents ListView_WrittenWork As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cache2 As System.Windows.Forms.Button
    Friend WithEvents Cache1 As System.Windows.Forms.Button
    Friend WithEvents Panel_Overlay4 As System.Windows.Forms.Panel
    Friend WithEvents Button_Quit4 As System.Windows.Forms.Button
    Friend WithEvents Button_Back4 As System.Windows.Forms.Button
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents Button_NameBackground As System.Windows.Forms.Button
    Friend WithEvents Label_Task As System.Windows.Forms.Label
    Friend WithEvents Button_TaskBackground As System.Windows.Forms.Button
    Friend WithEvents Button_Mark As System.Windows.Forms.Button
    Friend WithEvents Button_Listen As System.Windows.Forms.Button
    Friend WithEvents Button_Help3 As System.Windows.Forms.Button
    Friend WithEvents ExName As System.Windows.Forms.Label
    Friend WithEvents ExFrame As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total1 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark1 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp1 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total2 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark2 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp2 As System.Windows.Forms.Button
End Class
