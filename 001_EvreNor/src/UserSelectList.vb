''' <summary>
''' The modal list the callers fill (subjects, drives, exercises) before ShowDialog. Cancel or the
''' close box hand back nothing.
''' </summary>
Public Class UserSelectList
    Public ListType As Byte

    ''' <summary>
    ''' ListType 3 opens the chosen exercise in Images and 4 in Audio_Video. Any other list hands
    ''' the chosen item back through Start.Label_Test.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click, ListBox_UserSelect.DoubleClick
        If ListBox_UserSelect.SelectedIndex < 0 Then
            Beep()
            Exit Sub
        End If
        Dim Choice As String = ListBox_UserSelect.SelectedItem
        Dim Kind As Byte = ListType
        Close()
        If Kind = 3 Then
            Images.OpenFile2(Choice)
        ElseIf Kind = 4 Then
            Audio_Video.OpenFile2(Choice)
        Else
            Start.Label_Test.Text = Choice
        End If
    End Sub
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Close()
    End Sub
    ''' <summary>
    ''' The first item is chosen in advance. A request the caller put in TextBox_Request is shown
    ''' once the list is on screen, then cleared.
    ''' </summary>
    Private Sub UserSelectList_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Button_Cancel.Text = GetText(334, 0, False)
        If ListBox_UserSelect.Items.Count > 0 Then ListBox_UserSelect.SelectedIndex = 0
        If TextBox_Request.Text <> Nothing Then
            ShowRequest(TextBox_Request.Lines(0), "&OK", "", "", False, 0)
            TextBox_Request.Text = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Only the callers that need a ListType set one, so it goes back to 0 for the next list.
    ''' </summary>
    Private Sub UserSelectList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ListType = 0
    End Sub
End Class
