Partial Class Images
    Inherits System.Windows.Forms.Form

    Friend WithEvents wri4 As System.Windows.Forms.TextBox
    Friend WithEvents obs4 As System.Windows.Forms.TextBox
    Friend WithEvents number4 As System.Windows.Forms.TextBox
    Friend WithEvents rec4 As System.Windows.Forms.TextBox
    Friend WithEvents Group5 As System.Windows.Forms.Panel
    Friend WithEvents nom5 As System.Windows.Forms.TextBox
    Friend WithEvents wri5 As System.Windows.Forms.TextBox
    Friend WithEvents obs5 As System.Windows.Forms.TextBox
    Friend WithEvents number5 As System.Windows.Forms.TextBox
    Friend WithEvents rec5 As System.Windows.Forms.TextBox
    Friend WithEvents Group6 As System.Windows.Forms.Panel
    Friend WithEvents nom6 As System.Windows.Forms.TextBox
    Friend WithEvents wri6 As System.Windows.Forms.TextBox
    Friend WithEvents obs6 As System.Windows.Forms.TextBox
    Friend WithEvents number6 As System.Windows.Forms.TextBox
    Friend WithEvents rec6 As System.Windows.Forms.TextBox
    Friend WithEvents Group7 As System.Windows.Forms.Panel
End Class
