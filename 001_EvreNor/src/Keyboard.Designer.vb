Partial Class Exploitation
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_CounterUp_1 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterUp_3 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown_1 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown_3 As System.Windows.Forms.Button
    Friend WithEvents Copier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cutter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Deleter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Paster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompleteText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectionOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDefaultPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureUp As System.Windows.Forms.Button
    Friend WithEvents PictureDown As System.Windows.Forms.Button
    Friend WithEvents PictureNumber As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Recording As System.Windows.Forms.CheckBox
    Friend WithEvents Button_PlayRecording As System.Windows.Forms.Button
    Friend WithEvents Button_Resize As System.Windows.Forms.Button
End Class
