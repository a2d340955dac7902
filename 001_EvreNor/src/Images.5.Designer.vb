Partial Class Images
    Inherits System.Windows.Forms.Form

    Friend WithEvents nom7 As System.Windows.Forms.TextBox
    Friend WithEvents wri7 As System.Windows.Forms.TextBox
    Friend WithEvents obs7 As System.Windows.Forms.TextBox
    Friend WithEvents number7 As System.Windows.Forms.TextBox
    Friend WithEvents rec7 As System.Windows.Forms.TextBox
    Friend WithEvents Group8 As System.Windows.Forms.Panel
    Friend WithEvents nom8 As System.Windows.Forms.TextBox
    Friend WithEvents wri8 As System.Windows.Forms.TextBox
    Friend WithEvents obs8 As System.Windows.Forms.TextBox
    Friend WithEvents number8 As System.Windows.Forms.TextBox
    Friend WithEvents rec8 As System.Windows.Forms.TextBox
    Friend WithEvents Group9 As System.Windows.Forms.Panel
    Friend WithEvents nom9 As System.Windows.Forms.TextBox
    Friend WithEvents wri9 As System.Windows.Forms.TextBox
    Friend WithEvents obs9 As System.Windows.Forms.TextBox
    Friend WithEvents number9 As System.Windows.Forms.TextBox
    Friend WithEvents rec9 As System.Windows.Forms.TextBox
End Class
