Public Class Keyboards

    Public Sub New()
        InitializeComponent()
        ' One key for each special character of the language, small letters first, then capitals.
        ' The keys exist before Pad.ShowKeyboard recolours them.
        AddKeys(Panel_D, "äöüßÄÖÜ")
        AddKeys(Panel_E, "áéíóúüñ¡¿ÁÉÍÓÚÜÑ")
        AddKeys(Panel_F, "àâæçéèêëîïôœùûüÿ«»ÀÂÆÇÉÈÊËÎÏÔŒÙÛÜŸ")
        AddKeys(Panel_I, "àèéìíîòóùúÀÈÉÌÍÎÒÓÙÚ")
    End Sub

    Private Sub AddKeys(ByVal Keyboard As Panel, ByVal Characters As String)
        For Each Character As Char In Characters
            Dim Key As New Button
            Key.Text = Character
            Key.Size = New Size(30, 30)
            Key.Cursor = Cursors.Hand
            AddHandler Key.Click, AddressOf Key_Click
            Keyboard.Controls.Add(Key)
        Next
    End Sub

    ''' <summary>
    ''' The character goes into the owner's text (Pad or Exploitation) at CharPos, the caret position
    ''' the owner last saw, and CharPos moves past it. The focus goes back to the text.
    ''' </summary>
    Private Sub Key_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Box As RichTextBox = Owner.Controls.Find("RichTextBox1", True)(0)
        If Box.ReadOnly Then Exit Sub
        Box.SelectionStart = CharPos
        Box.SelectionLength = 0
        Box.SelectedText = sender.Text
        CharPos = Box.SelectionStart
        Owner.Activate()
        Box.Focus()
    End Sub

End Class
