Public Class ShowActions

    ''' <summary>
    ''' The full list of six actions. ChooseNextAction1 and 2 shorten it before showing it.
    ''' </summary>
    Public Sub PrepareText()
        Label1.Text = GetText(402, 0, False)
        Label2.Text = GetText(403, 0, False)
        Label3.Text = GetText(404, 0, False)
        Label4.Text = GetText(405, 0, False)
        Label5.Text = GetText(406, 0, False)
        Label6.Text = GetText(407, 0, False)
        Label7.Text = GetText(408, 0, False)
        For Each Item As Control In Controls
            Item.Show()
        Next
        Height = ScaleUp(270, True)
    End Sub

    ' Button n is action n; the digit keys choose too, through the buttons' "&n".
    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click
        Audio_Video.ReplyNo = sender.Text.Substring(1)
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ShowActions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closed without a choice: no action.
        If DialogResult <> Windows.Forms.DialogResult.OK Then Audio_Video.ReplyNo = 0
    End Sub
End Class
