''' <summary>
''' Captions CheckBox1 on load, selects TextBox1's text and brings itself to the foreground when
''' shown, and resets TextBox1's width when closed.
''' </summary>
Public Class Request

    Private Sub Request_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TextBox1.Width = ScaleUp(255, False)
    End Sub

    Private Sub Request_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Text = GetText(79, 0, False)
    End Sub

    Private Sub Request_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Button1.Focus()
        If TextBox1.Text <> Nothing Then
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = TextBox1.Text.Length
        End If
        ' Button1 keeps focus when TextBox1 is hidden.
        If TextBox1.Visible Then TextBox1.Focus()
        SetForegroundWindow(Me.Handle)
    End Sub

End Class
