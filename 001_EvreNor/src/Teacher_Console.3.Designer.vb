Partial Class Teacher_Console
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_CounterUp9 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown9 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total10 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark10 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Base As System.Windows.Forms.Button
    Friend WithEvents Button_DisplayText As System.Windows.Forms.Button
    Friend WithEvents ListBox_Spare As System.Windows.Forms.ListBox
    Friend WithEvents Button_Volume As System.Windows.Forms.Button
    Friend WithEvents ListBox_ConverterLetters As System.Windows.Forms.ListBox
    Friend WithEvents Button_OpenExercises As System.Windows.Forms.Button
    Friend WithEvents InstructionsList1 As System.Windows.Forms.ListBox
    Friend WithEvents Instructions As System.Windows.Forms.Label
    Friend WithEvents Instructions_Shadow As System.Windows.Forms.Button
    Friend WithEvents TextBox_Help As System.Windows.Forms.TextBox
    Friend WithEvents ListBox_USB As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_Perso As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_ClassList As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_Classes As System.Windows.Forms.ListBox
    Friend WithEvents Bin As System.Windows.Forms.Button
    Friend WithEvents Label_USB As System.Windows.Forms.Label
    Friend WithEvents Label_Perso As System.Windows.Forms.Label
    Friend WithEvents Label_ClassList As System.Windows.Forms.Label
    Friend WithEvents Label_Classes As System.Windows.Forms.Label
    Friend WithEvents Button_Back As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents Button_NewProject As System.Windows.Forms.Button
    Friend WithEvents Button_Quit2 As System.Windows.Forms.Button
    Friend WithEvents Button_Results As System.Windows.Forms.Button
    Friend WithEvents DisplayName_Shadow As System.Windows.Forms.Button
    Friend WithEvents DisplayName As System.Windows.Forms.Label
    Friend WithEvents Panel_Overlay2 As System.Windows.Forms.Panel
    Friend WithEvents ListBox_ConverterGerman As System.Windows.Forms.ListBox
    Friend WithEvents Label_ShowMessage As System.Windows.Forms.Label
    Friend WithEvents Label_ShowMessage_Shadow As System.Windows.Forms.Button
End Class
