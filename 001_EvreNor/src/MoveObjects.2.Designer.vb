Partial Class MoveObjects
    Inherits System.Windows.Forms.Form

    Friend WithEvents MoveRecording As System.Windows.Forms.Panel
    Friend WithEvents Button_Later1MR As System.Windows.Forms.Button
    Friend WithEvents Button_Later10MR As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1MR As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10MR As System.Windows.Forms.Button
    Friend WithEvents Timer_MoveObjects As System.Windows.Forms.Timer
    Friend WithEvents Button_CloseWindow As System.Windows.Forms.Button
    Friend WithEvents Time_DisplayMR As System.Windows.Forms.Label
    Friend WithEvents Label_TitleMR As System.Windows.Forms.Label
    Friend WithEvents Zones As System.Windows.Forms.Panel
    Friend WithEvents Time_DisplayZF As System.Windows.Forms.Label
    Friend WithEvents Label_TitleZF As System.Windows.Forms.Label
    Friend WithEvents Button_Later1ZF As System.Windows.Forms.Button
    Friend WithEvents Button_Later10ZF As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1ZF As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10ZF As System.Windows.Forms.Button
    Friend WithEvents Label_TitleZB As System.Windows.Forms.Label
    Friend WithEvents Time_DisplayZB As System.Windows.Forms.Label
    Friend WithEvents Button_Later1ZB As System.Windows.Forms.Button
    Friend WithEvents Button_Later10ZB As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1ZB As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10ZB As System.Windows.Forms.Button
    Friend WithEvents Fixed_Size_Objects As System.Windows.Forms.Panel
    Friend WithEvents Label_TitleFO As System.Windows.Forms.Label
    Friend WithEvents Time_DisplayFO As System.Windows.Forms.Label
    Friend WithEvents Button_Later1FO As System.Windows.Forms.Button
    Friend WithEvents Button_Later10FO As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier1FO As System.Windows.Forms.Button
    Friend WithEvents Button_Earlier10FO As System.Windows.Forms.Button
    Friend WithEvents Duration_Display As System.Windows.Forms.Label
    Friend WithEvents Label_Title_Duration As System.Windows.Forms.Label
    Friend WithEvents Button_Less0_5PA As System.Windows.Forms.Button

End Class
