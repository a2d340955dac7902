Partial Public Class MoveObjects
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unit, MoveType, ToRight and IsFront are read at each call, so they must be set before
    ''' StartTimer; changing them while the timer runs changes later steps of the same press.
    ''' </summary>
    Private Sub MoveObjectsDependingOnType()

        '### This sub moves images, frames and sounds both back and forward
        Audio_Video.MoveObjectsLeftOrRight(Unit, MoveType, ToRight, IsFront)

    End Sub

    ''' <summary>
    ''' One step per tick, so how fast objects move while the button is held depends on the timer's
    ''' Interval.
    ''' </summary>
    Private Sub Timer_MoveObjects_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_MoveObjects.Tick

        '### Move images and frames continuously whilst the mouse button is pressed
        MoveObjectsDependingOnType()

    End Sub

    ''' <summary>
    ''' The timer is disabled first so that no further ticks repeat the move once the button is
    ''' released.
    ''' </summary>
    Private Sub MoveOnce()

        '### Move objects once when the mouse button is released

        Timer_MoveObjects.Enabled = False

        ' Called after the timer is stopped, so a press released before the first tick still moves
        ' objects once; holding the button moves once per tick plus this final step.
        MoveObjectsDependingOnType()

    End Sub

    ''' <summary>
    ''' Enabling the timer does not move anything at once; the first move comes one Interval later.
    ''' </summary>
    Private Sub StartTimer()

        '### Start the timer which moves objects continously

        Timer_MoveObjects.Enabled = True

    End Sub

    Private Sub Button_CloseWindow_Click(sender As Object, e As System.EventArgs) Handles Button_CloseWindow.Click

        '### Close the Move Objects window

        Me.Close()

    End Sub

    ''' <summary>
    ''' sender is late-bound, so every control listed here needs a Cursor property; all of them are
    ''' buttons.
    ''' </summary>
    Private Sub Shared_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Less1PA.MouseEnter, Button_More0_5PA.MouseEnter, Button_More1PA.MouseEnter, Button_CounterDown.MouseEnter, Button_CounterUp.MouseEnter, Button_Limit.MouseEnter, Button_NoLimit.MouseEnter, Button_Later1MR.MouseEnter, Button_Later10MR.MouseEnter, Button_Earlier1MR.MouseEnter, Button_Earlier10MR.MouseEnter, Button_CloseWindow.MouseEnter, Button_Later1ZF.MouseEnter, Button_Later10ZF.MouseEnter, Button_Earlier1ZF.MouseEnter, Button_Earlier10ZF.MouseEnter, Button_Later1ZB.MouseEnter, Button_Later10ZB.MouseEnter, Button_Earlier1ZB.MouseEnter, Button_Earlier10ZB.MouseEnter, Button_Later1FO.MouseEnter, Button_Later10FO.MouseEnter, Button_Earlier1FO.MouseEnter, Button_Earlier10FO.MouseEnter, Button_Less0_5PA.MouseEnter

        '### Show a hand cursor when the mouse enters a button

        sender.Cursor = Cursors.Hand

    End Sub

    Private Sub Shared_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Less1PA.MouseLeave, Button_More0_5PA.MouseLeave, Button_More1PA.MouseLeave, Button_CounterDown.MouseLeave, Button_CounterUp.MouseLeave, Button_Limit.MouseLeave, Button_NoLimit.MouseLeave, Button_Later1MR.MouseLeave, Button_Later10MR.MouseLeave, Button_Earlier1MR.MouseLeave, Button_Earlier10MR.MouseLeave, Button_CloseWindow.MouseLeave, Button_Later1ZF.MouseLeave, Button_Later10ZF.MouseLeave, Button_Earlier1ZF.MouseLeave, Button_Earlier10ZF.MouseLeave, Button_Later1ZB.MouseLeave, Button_Later10ZB.MouseLeave, Button_Earlier1ZB.MouseLeave, Button_Earlier10ZB.MouseLeave, Button_Later1FO.MouseLeave, Button_Later10FO.MouseLeave, Button_Earlier1FO.MouseLeave, Button_Earlier10FO.MouseLeave, Button_Less0_5PA.MouseLeave

        '### Set the button's cursor when the mouse leaves it

        sender.Cursor = Cursors.Hand

    End Sub

End Class
