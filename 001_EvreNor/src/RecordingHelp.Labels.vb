Option Explicit On

Partial Public Class RecordingHelp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positions are shifted relative to their current Left values, so each extra call with Spanish
    ''' selected moves the same labels another 32 pixels left.
    ''' </summary>
    Private Sub SetLabels()
        Dim spanish As Boolean
        ' Only a DefaultLanguage equal to ESPAÑOL sets spanish; any other value, including
        ' Nothing, leaves it at its False default.
        If DefaultLanguage = "ESPAÑOL" Then
            spanish = True
        End If

        ' Exactly one branch runs, so the labels of the other set keep whatever text they already
        ' had.
        If WinVerNo = 5 Then
            ' Key 56 goes to two labels here but only to Label_info2 in the other branch.
            Label_info.Text = Volume_Setup.GetVolText(56, 0, False)
            Label_info3.Text = Volume_Setup.GetVolText(56, 0, False)
            ' All Back labels share key 96 and all Next labels share key 32, so changing one key
            ' changes the caption of every label in that group.
            Label_XPBack1.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XPBack2.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XPBack3.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XPBack4.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XPBack5.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XPGoStart.Text = Volume_Setup.GetVolText(128, 0, False)
            Label_XRGoStart.Text = Volume_Setup.GetVolText(128, 0, False)
            ' Label_XPNext7 and Label_XRNext7 get the same text as the other Next labels but,
            ' unlike them, are never shifted for Spanish.
            Label_XPNext7.Text = Volume_Setup.GetVolText(32, 0, False)
            Label_XRNext7.Text = Volume_Setup.GetVolText(32, 0, False)
            Label_XPNext1.Text = Volume_Setup.GetVolText(32, 0, False)
            ' The shift runs after the text is set and only for Next labels, never Back labels;
            ' for example, a label at Left 200 ends at 168.
            If spanish = True Then Label_XPNext1.Left -= 32
            Label_XPNext2.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XPNext2.Left -= 32
            Label_XPNext3.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XPNext3.Left -= 32
            Label_XPNext4.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XPNext4.Left -= 32
            Label_XPNext5.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XPNext5.Left -= 32
            Label_XPNext6.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XPNext6.Left -= 32
            Label_XRBack1.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XRBack2.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XRBack3.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XRBack4.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XRBack5.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_XRNext1.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XRNext1.Left -= 32
            Label_XRNext2.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XRNext2.Left -= 32
            Label_XRNext3.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XRNext3.Left -= 32
            Label_XRNext4.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XRNext4.Left -= 32
            Label_XRNext5.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XRNext5.Left -= 32
            Label_XRNext6.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_XRNext6.Left -= 32
            ' Keys 68 to 74 map in order to Label_XP1 to Label_XP7, and keys 75 to 81 to Label_XR1
            ' to Label_XR7, so XPn uses key 67 + n and XRn uses key 74 + n.
            Label_XP1.Text = Volume_Setup.GetVolText(68, 0, False)
            Label_XP2.Text = Volume_Setup.GetVolText(69, 0, False)
            Label_XP3.Text = Volume_Setup.GetVolText(70, 0, False)
            Label_XP4.Text = Volume_Setup.GetVolText(71, 0, False)
            Label_XP5.Text = Volume_Setup.GetVolText(72, 0, False)
            Label_XP6.Text = Volume_Setup.GetVolText(73, 0, False)
            Label_XP7.Text = Volume_Setup.GetVolText(74, 0, False)
            Label_XR1.Text = Volume_Setup.GetVolText(75, 0, False)
            Label_XR2.Text = Volume_Setup.GetVolText(76, 0, False)
            Label_XR3.Text = Volume_Setup.GetVolText(77, 0, False)
            Label_XR4.Text = Volume_Setup.GetVolText(78, 0, False)
            Label_XR5.Text = Volume_Setup.GetVolText(79, 0, False)
            Label_XR6.Text = Volume_Setup.GetVolText(80, 0, False)
            Label_XR7.Text = Volume_Setup.GetVolText(81, 0, False)
        Else
            Label_info2.Text = Volume_Setup.GetVolText(56, 0, False)

            Label_Back1.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back2.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back3.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back4.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back5.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back6.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back7.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back8.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back9.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Back10.Text = Volume_Setup.GetVolText(96, 0, False)
            Label_Next1.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next1.Left -= 32
            Label_Next2.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next2.Left -= 32
            Label_Next3.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next3.Left -= 32
            Label_Next4.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next4.Left -= 32
            Label_Next5.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next5.Left -= 32
            Label_Next6.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next6.Left -= 32
            Label_Next7.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next7.Left -= 32
            Label_Next8.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next8.Left -= 32
            Label_Next9.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next9.Left -= 32
            Label_Next10.Text = Volume_Setup.GetVolText(32, 0, False)
            If spanish = True Then Label_Next10.Left -= 32
            ' Label_Next11 is the only label whose text depends on state: key 32 while
            ' Volume_Setup is visible, otherwise key 94, and the Spanish shift applies either way.
            If Volume_Setup.Visible Then Label_Next11.Text = Volume_Setup.GetVolText(32, 0, False) Else Label_Next11.Text = Volume_Setup.GetVolText(94, 0, False)
            If spanish = True Then Label_Next11.Left -= 32
            ' Keys 57 to 67 follow the order Label1, Label10, Label11, Label2 … Label9, so label
            ' numbers don't match key order: Label10 gets 58 and Label2 gets 60.
            Label1.Text = Volume_Setup.GetVolText(57, 0, False)
            Label10.Text = Volume_Setup.GetVolText(58, 0, False)
            Label11.Text = Volume_Setup.GetVolText(59, 0, False)
            Label2.Text = Volume_Setup.GetVolText(60, 0, False)
            Label3.Text = Volume_Setup.GetVolText(61, 0, False)
            Label4.Text = Volume_Setup.GetVolText(62, 0, False)
            Label5.Text = Volume_Setup.GetVolText(63, 0, False)
            Label6.Text = Volume_Setup.GetVolText(64, 0, False)
            Label7.Text = Volume_Setup.GetVolText(65, 0, False)
            Label8.Text = Volume_Setup.GetVolText(66, 0, False)
            Label9.Text = Volume_Setup.GetVolText(67, 0, False)
        End If
    End Sub

    Private Sub Button_HideServerClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' NormalClose is set before Close so that code running during the close already sees it
        ' True.
        NormalClose = True
        Me.Close()
    End Sub
End Class
