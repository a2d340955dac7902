Partial Class Teacher_Console
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_CounterDown2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total3 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark3 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp3 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_Total4 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark4 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp4 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total5 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark5 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp5 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown5 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total6 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark6 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp6 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown6 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total7 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark7 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp7 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown7 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_Total8 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark8 As System.Windows.Forms.Label
    Friend WithEvents Button_CounterUp8 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown8 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label_Total9 As System.Windows.Forms.Label
    Friend WithEvents Label_Mark9 As System.Windows.Forms.Label
End Class
