' Lets the user drag the rows of the Images form around with the mouse. Each row is a panel GroupN
' holding text boxes nomN, wriN, obsN, numberN and recN. Pressing any of them starts a move drag
' that carries the pressed control itself. Before the drag starts, the row number is read from the
' last character of the control's name and stored in Nombre and DragNo. During the drag, every
' listed control accepts a move, entering one hides the instructions, and the source shows a
' custom move cursor. Focus that lands on the row boxes or the two counters is sent on to
' Details_Button, so the boxes act as drag handles rather than editable fields.
Option Explicit On 

Partial Public Class Images
    Inherits System.Windows.Forms.Form
    Dim Exercise As Boolean
    Dim CountDown As Integer
    Dim PhaseOver As Boolean
    Dim TheWidth As Integer

    ''' <summary>
    ''' The controls for the tenth row are declared WithEvents, which lets the Handles clauses below
    ''' attach to them next to rows one to nine.
    ''' </summary>
    Friend WithEvents Group10 As System.Windows.Forms.Panel
    Friend WithEvents nom10 As System.Windows.Forms.TextBox
    Friend WithEvents wri10 As System.Windows.Forms.TextBox
    Friend WithEvents obs10 As System.Windows.Forms.TextBox
    Friend WithEvents number10 As System.Windows.Forms.TextBox
    Friend WithEvents rec10 As System.Windows.Forms.TextBox
    Friend WithEvents Limits As System.Windows.Forms.Button
    Friend WithEvents Line_TopLeft As System.Windows.Forms.Button
    Friend WithEvents Line_ToolLeft As System.Windows.Forms.Button
    Friend WithEvents Line_Top As System.Windows.Forms.Button
    Friend WithEvents Line_TopRight As System.Windows.Forms.Button
    Friend WithEvents Group_Tools As System.Windows.Forms.Panel
    Friend WithEvents Button_CounterDown2 As System.Windows.Forms.Button
    Friend WithEvents Button_CounterUp2 As System.Windows.Forms.Button
    Friend WithEvents Label_AttemptsNo As System.Windows.Forms.Label
    Friend WithEvents Label_PreviewsNo As System.Windows.Forms.Label
    Friend WithEvents Line_Toolbase As System.Windows.Forms.Button
    Friend WithEvents Tcounter As System.Windows.Forms.TextBox
    Friend WithEvents Dcounter As System.Windows.Forms.TextBox
    Friend WithEvents Button_CounterUp As System.Windows.Forms.Button
    Friend WithEvents Button_CounterDown As System.Windows.Forms.Button
    Friend WithEvents Details_Button As System.Windows.Forms.Button
    Friend WithEvents Button_FrameLeft As System.Windows.Forms.Button
    Friend WithEvents Button_FrameRight As System.Windows.Forms.Button
    Friend WithEvents Panel_Backdrop As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Help2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer_ShowAV As System.Windows.Forms.Timer
    Friend WithEvents Timer_LoadExercise As System.Windows.Forms.Timer
    Friend WithEvents Timer_HideDoor As System.Windows.Forms.Timer
    Friend WithEvents Panel_TextDisplay As System.Windows.Forms.Panel
    Friend WithEvents Mask As System.Windows.Forms.Button
    Friend WithEvents LeftBorder As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_Base As System.Windows.Forms.Button

#Region "Déplacement des mots"

    ''' <summary>
    ''' Tcounter and Dcounter appear here but not in the drag handlers, so they only have their
    ''' focus redirected and are never drag sources.
    ''' </summary>
    Private Sub Shared_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nom5.GotFocus, nom6.GotFocus, nom8.GotFocus, nom7.GotFocus, nom9.GotFocus, wri1.GotFocus, wri4.GotFocus, wri5.GotFocus, wri6.GotFocus, wri7.GotFocus, wri8.GotFocus, wri9.GotFocus, obs4.GotFocus, obs5.GotFocus, obs6.GotFocus, obs7.GotFocus, obs8.GotFocus, obs9.GotFocus, number4.GotFocus, rec1.GotFocus, rec4.GotFocus, rec5.GotFocus, rec6.GotFocus, rec7.GotFocus, rec8.GotFocus, rec9.GotFocus, number5.GotFocus, number6.GotFocus, number7.GotFocus, number8.GotFocus, number9.GotFocus, _
        nom10.GotFocus, wri10.GotFocus, obs10.GotFocus, number10.GotFocus, rec10.GotFocus, Tcounter.GotFocus, Dcounter.GotFocus, _
        nom1.GotFocus, obs1.GotFocus, number1.GotFocus, nom2.GotFocus, wri2.GotFocus, obs2.GotFocus, number2.GotFocus, rec2.GotFocus, nom3.GotFocus, wri3.GotFocus, obs3.GotFocus, number3.GotFocus, rec3.GotFocus, nom4.GotFocus

        ' Moving focus away at once keeps the caret out of these boxes, so a click starts a drag
        ' instead of text editing.
        Details_Button.Focus()
    End Sub


    ''' <summary>
    ''' Every row panel and row text box shares this handler, so the row is worked out from the
    ''' sender's name rather than from which control raised the event.
    ''' </summary>
    Private Sub Shared_MouseDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nom5.MouseDown, nom6.MouseDown, nom8.MouseDown, nom7.MouseDown, nom9.MouseDown, wri1.MouseDown, wri4.MouseDown, wri5.MouseDown, wri6.MouseDown, wri7.MouseDown, wri8.MouseDown, wri9.MouseDown, obs4.MouseDown, obs5.MouseDown, obs6.MouseDown, obs7.MouseDown, obs8.MouseDown, obs9.MouseDown, number4.MouseDown, rec1.MouseDown, rec4.MouseDown, rec5.MouseDown, rec6.MouseDown, rec7.MouseDown, rec8.MouseDown, rec9.MouseDown, number5.MouseDown, number7.MouseDown, number8.MouseDown, number9.MouseDown, Group9.MouseDown, Group8.MouseDown, Group7.MouseDown, Group6.MouseDown, Group5.MouseDown, Group1.MouseDown, number6.MouseDown, _
        Group10.MouseDown, nom10.MouseDown, wri10.MouseDown, obs10.MouseDown, number10.MouseDown, rec10.MouseDown, _
        Group2.MouseDown, Group3.MouseDown, Group4.MouseDown, nom1.MouseDown, obs1.MouseDown, number1.MouseDown, nom2.MouseDown, wri2.MouseDown, obs2.MouseDown, number2.MouseDown, rec2.MouseDown, nom3.MouseDown, wri3.MouseDown, obs3.MouseDown, number3.MouseDown, rec3.MouseDown, nom4.MouseDown
        Dim DraggedObj As Object
        Dim AAA As String
        Dim BBB As String

        DraggedObj = sender

        ' The name is read by late binding on an Object, which works only because every sender in
        ' the Handles list is a control with a Name property.
        AAA = sender.name

        ' The last character is the row digit, for example "wri7" gives "7" and "Group3" gives
        ' "3".
        BBB = AAA.Substring(AAA.Length - 1)

        ' Only row 10 ends in "0", so "nom10" or "Group10" maps to "10" here; the single-character
        ' read cannot tell rows above ten apart.
        If BBB = "0" Then
            BBB = "10"
        End If

        ' Both globals receive the same row number, for example 10 for "rec10". CByte fails on
        ' text that is not a number from 0 to 255, and Val turns such text into 0.
        Nombre = CByte(BBB)
        DragNo = CByte(Val(BBB))

        ' DoDragDrop does not return until the drop finishes or is cancelled, so the row number
        ' must already be stored at this point.
        DraggedObj.DoDragDrop(DraggedObj, DragDropEffects.Move)

    End Sub


    ''' <summary>
    ''' The drop targets are the same set of controls as the drag sources in the handler above.
    ''' </summary>
    Private Sub Shared_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
        nom5.DragEnter, nom6.DragEnter, nom8.DragEnter, nom7.DragEnter, nom9.DragEnter, wri1.DragEnter, wri4.DragEnter, wri5.DragEnter, wri6.DragEnter, wri7.DragEnter, wri8.DragEnter, wri9.DragEnter, obs4.DragEnter, obs5.DragEnter, obs6.DragEnter, obs7.DragEnter, obs8.DragEnter, obs9.DragEnter, number4.DragEnter, rec1.DragEnter, rec4.DragEnter, rec5.DragEnter, rec6.DragEnter, rec7.DragEnter, rec8.DragEnter, rec9.DragEnter, number5.DragEnter, number7.DragEnter, number8.DragEnter, number9.DragEnter, Group9.DragEnter, Group8.DragEnter, Group7.DragEnter, Group6.DragEnter, Group5.DragEnter, Group1.DragEnter, number6.DragEnter, _
        Group10.DragEnter, nom10.DragEnter, wri10.DragEnter, obs10.DragEnter, number10.DragEnter, rec10.DragEnter, _
        Group2.DragEnter, Group3.DragEnter, Group4.DragEnter, nom1.DragEnter, obs1.DragEnter, number1.DragEnter, nom2.DragEnter, wri2.DragEnter, obs2.DragEnter, number2.DragEnter, rec2.DragEnter, nom3.DragEnter, wri3.DragEnter, obs3.DragEnter, number3.DragEnter, rec3.DragEnter, nom4.DragEnter


        ' The first time a drag passes over a row, the instructions and their shadow are removed
        ' from view.
        If Instructions.Visible = True Then
            Instructions_Shadow.Hide()
            Instructions.Hide()
        End If

        ' Move is granted no matter what data is being dragged. That is why GiveFeedback sees Move
        ' whenever the pointer is over one of these controls and None elsewhere.
        e.Effect = DragDropEffects.Move

    End Sub
    ''' <summary>
    ''' GiveFeedback runs on the drag source while the drag is in progress, so it controls the
    ''' cursor for the whole operation.
    ''' </summary>
    Private Sub Shared_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles _
        nom5.GiveFeedback, nom6.GiveFeedback, nom8.GiveFeedback, nom7.GiveFeedback, nom9.GiveFeedback, wri1.GiveFeedback, wri4.GiveFeedback, wri5.GiveFeedback, wri6.GiveFeedback, wri7.GiveFeedback, wri8.GiveFeedback, wri9.GiveFeedback, obs4.GiveFeedback, obs5.GiveFeedback, obs6.GiveFeedback, obs7.GiveFeedback, obs8.GiveFeedback, obs9.GiveFeedback, number4.GiveFeedback, rec1.GiveFeedback, rec4.GiveFeedback, rec5.GiveFeedback, rec6.GiveFeedback, rec7.GiveFeedback, rec8.GiveFeedback, rec9.GiveFeedback, number5.GiveFeedback, number7.GiveFeedback, number8.GiveFeedback, number9.GiveFeedback, Group9.GiveFeedback, Group8.GiveFeedback, Group7.GiveFeedback, Group6.GiveFeedback, Group5.GiveFeedback, Group1.GiveFeedback, number6.GiveFeedback, _
        Group10.GiveFeedback, nom10.GiveFeedback, wri10.GiveFeedback, obs10.GiveFeedback, number10.GiveFeedback, rec10.GiveFeedback, _
        Group2.GiveFeedback, Group3.GiveFeedback, Group4.GiveFeedback, nom1.GiveFeedback, obs1.GiveFeedback, number1.GiveFeedback, nom2.GiveFeedback, wri2.GiveFeedback, obs2.GiveFeedback, number2.GiveFeedback, rec2.GiveFeedback, nom3.GiveFeedback, wri3.GiveFeedback, obs3.GiveFeedback, number3.GiveFeedback, rec3.GiveFeedback, nom4.GiveFeedback

        e.UseDefaultCursors = False

        ' The Move bit is tested with a mask, so an effect that combines Move with other flags
        ' still gets the custom cursor.
        If (e.Effect And DragDropEffects.Move) = DragDropEffects.Move Then
            ' A new Cursor is built from the move resource's handle each time feedback is raised;
            ' any other effect falls back to the default arrow.
            Cursor.Current = New Cursor(My.Resources.move.Handle)
        Else : Cursor.Current = Cursors.Default
        End If

    End Sub

#End Region


End Class
