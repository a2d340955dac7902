Partial Class Audio_Video
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Plus0_5 As System.Windows.Forms.Button
    Friend WithEvents Button_Minus0_5 As System.Windows.Forms.Button
    Friend WithEvents Button_Plus1 As System.Windows.Forms.Button
    Friend WithEvents Button_Minus1 As System.Windows.Forms.Button
    Friend WithEvents Button_ConfirmLength As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorkerCopyFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button_Last3Seconds As System.Windows.Forms.Button
    Friend WithEvents DoorCoverRight As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FrontDoor As System.Windows.Forms.Button
    Friend WithEvents Button_Start1 As System.Windows.Forms.Button
    Friend WithEvents Button_Start2 As System.Windows.Forms.Button
    Friend WithEvents InstructionsList As System.Windows.Forms.ListBox
    Friend WithEvents Instructions As System.Windows.Forms.Label
    Friend WithEvents Instructions_Shadow As System.Windows.Forms.Button
    Friend WithEvents TextBox_Help As System.Windows.Forms.TextBox
    Friend WithEvents Label_Actions As System.Windows.Forms.Label
    Friend WithEvents Label_ActionsShadow As System.Windows.Forms.Button
    Friend WithEvents Button_Replay As System.Windows.Forms.Button
    Friend WithEvents Panel_RoundShape As System.Windows.Forms.Panel
    Friend WithEvents Label_System As System.Windows.Forms.Label
    Friend WithEvents Button_Animation As System.Windows.Forms.Button
    Friend WithEvents Speech As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttons_Top As System.Windows.Forms.Panel
    Friend WithEvents Line_Bottom1 As System.Windows.Forms.Button
    Friend WithEvents Line_TopLeft As System.Windows.Forms.Button
    Friend WithEvents Line_Right1 As System.Windows.Forms.Button
    Friend WithEvents Line_Top As System.Windows.Forms.Button
    Friend WithEvents Button_New2 As System.Windows.Forms.Button
    Friend WithEvents Button_Open2 As System.Windows.Forms.Button
    Friend WithEvents Button_Reception As System.Windows.Forms.Button
    Friend WithEvents Button_Documents As System.Windows.Forms.Button
    Friend WithEvents Button_Test As System.Windows.Forms.Button
    Friend WithEvents Button_Details As System.Windows.Forms.Button
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttons_Bottom As System.Windows.Forms.Panel
    Friend WithEvents Line_Right2 As System.Windows.Forms.Button
    Friend WithEvents Line_Bottom3 As System.Windows.Forms.Button
    Friend WithEvents Line_BottomLeft As System.Windows.Forms.Button
    Friend WithEvents Button_Quit As System.Windows.Forms.Button
    Friend WithEvents Button_Volume As System.Windows.Forms.Button
    Friend WithEvents Button_Back2 As System.Windows.Forms.Button

End Class
