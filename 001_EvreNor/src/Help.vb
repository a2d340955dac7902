''' <summary>
''' Modal help box. Its callers fill Label_Txt and lay the box out from the label's height; the
''' notes and the student button they show are hidden again on close.
''' </summary>
Public Class Help

    Private Sub Help_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Text = GetText(10, 0, False).Replace("&", "")
        Button_Student.Text = GetText(440, 0, False)
    End Sub

    ''' <summary>
    ''' Images' student help, its TextBox_Help2 section in the same language order as its help.
    ''' </summary>
    Private Sub Button_Student_Click(sender As Object, e As System.EventArgs) Handles Button_Student.Click
        Dim Ar() As String = Images.TextBox_Help2.Text.Split("§"c)
        If DefaultLanguage = "FRANÇAIS" Then Label_Txt.Text = Ar(0) Else If DefaultLanguage = "ITALIANO" Then Label_Txt.Text = Ar(2) Else If DefaultLanguage = "ESPAÑOL" Then Label_Txt.Text = Ar(3) Else If DefaultLanguage = "DEUTSCH" Then Label_Txt.Text = Ar(4) Else Label_Txt.Text = Ar(1)
        Button_Student.Hide()
        Button_OK.Top = Label_Txt.Height + ScaleUp(30, True)
        Height = Label_Txt.Height + ScaleUp(130, True)
    End Sub

    Private Sub Help_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Label_Ctrl.Hide()
        Label_DragAndDrop.Hide()
        Button_Student.Hide()
    End Sub
End Class
