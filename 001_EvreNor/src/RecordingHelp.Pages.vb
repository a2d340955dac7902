' Drives a paged recording-help window whose pages sit side by side and are shown by scrolling
' horizontally. The shared Pos value holds the scroll offset. The Next and Back handlers move it
' one scaled 635-pixel page at a time, and Timer_Position copies it into the horizontal scrollbar.
' The last button of each route minimizes this form and rearranges Volume_Setup's controls for the
' next setup step, while NormalClose tells the close handler whether help was left through
' QuitHelp. ScaleUp is passed False for horizontal values and True for vertical ones.
Option Explicit On


Partial Public Class RecordingHelp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If the form closes while Volume_Setup is visible and QuitHelp has not set NormalClose,
    ''' Volume_Setup is told through HelpClosed that the user dismissed help; otherwise NormalClose
    ''' is cleared so the next close is judged afresh.
    ''' </summary>
    Private Sub RecordingHelp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        BackColor = Color.LightSteelBlue


        If Volume_Setup.Visible And NormalClose = False Then
            Volume_Setup.HelpClosed = True
        Else
            NormalClose = False
        End If
        AutoScroll = True

    End Sub

    Private Sub Button_Next1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next1.Click
        ' Unlike the other Next buttons, this one also switches Volume_Setup's tabs, and it
        ' advances Pos without the upper bound check.
        Volume_Setup.SwitchTabs()
        Pos += ScaleUp(635, False)
    End Sub

    Private Sub Next_Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next2.Click, Button_Next3.Click, Button_Next4.Click, Button_Next5.Click, Button_Next6.Click, Button_Next10.Click, Button_XPNext1.Click, Button_XPNext2.Click, Button_XPNext3.Click, Button_XPNext4.Click, Button_XPNext5.Click, Button_XPNext6.Click, Button_XRNext6.Click, Button_XRNext5.Click, Button_XRNext4.Click, Button_XRNext3.Click, Button_XRNext2.Click, Button_XRNext1.Click, Button_Next7.Click, Button_Next9.Click, Button_Next8.Click
        ' Pos stops at ten page widths; if ScaleUp returned values unchanged, Pos would step 0,
        ' 635, 1270 and so on up to 6350, after which further clicks leave it as it is.
        If Pos < ScaleUp(6350, False) Then Pos += ScaleUp(635, False)
    End Sub

    Private Sub Back_Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Back1.Click, Button_Back2.Click, Button_Back4.Click, Button_Back3.Click, Button_Back9.Click, Button_Back6.Click, Button_Back5.Click, Button_Back10.Click, Button_XPBack1.Click, Button_XPBack2.Click, Button_XPBack3.Click, Button_XPBack4.Click, Button_XPBack5.Click, Button_XPGoStart.Click, Button_XRGoStart.Click, Button_XRBack5.Click, Button_XRBack4.Click, Button_XRBack3.Click, Button_XRBack2.Click, Button_XRBack1.Click, Button_Back8.Click, Button_Back7.Click
        ' Button_XPGoStart and Button_XRGoStart are also wired here, and their own handlers set
        ' Pos to 0. If the reset runs first, the Pos > 0 test skips the step back; if it runs
        ' second, it overwrites the step back. Either way the first page is shown.
        If Pos > 0 Then Pos -= ScaleUp(635, False)
    End Sub

    Private Sub Button_Next11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next11.Click
        QuitHelp()
    End Sub

    ''' <summary>
    ''' Runs when the user finishes the help: it first moves the window above the volume window,
    ''' then prepares Volume_Setup's mixer selection step.
    ''' </summary>
    Public Sub QuitHelp()
        Dim CurrentProc As Object
        Try
            ' CurrentProc is late-bound, so a missing member or a Nothing WindowAbove raises at
            ' run time, and the Catch lets the rest of QuitHelp still run.
            CurrentProc = Volume_Setup.VolWindow.WindowAbove
            Dim CurProcess As Point
            Dim ScaLeft As Integer = ScaleUp(550, False)
            Dim ScaTop As Integer = ScaleUp(400, True)
            CurProcess = New Point
            CurProcess.X = ScaLeft
            CurProcess.Y = ScaTop
            ' Only a window whose process text contains rundll32 is moved, to the scaled point
            ' (550, 400).
            If InStr(CurrentProc.Process.ToString, "rundll32") > 0 Then
                CurrentProc.Location = CurProcess
            End If
        Catch ex As Exception
        End Try

        ' The controls are rearranged only while Volume_Setup is on screen: the mixer and
        ' destination lists and their labels are shown, and the skip controls are hidden.
        If Volume_Setup.Visible Then
            Volume_Setup.Button_Quit.Hide()
            Dim ScaLeft As Integer = ScaleUp(500, False)
            Dim ScaTop As Integer = ScaleUp(400, True)
            Dim CurProcess As Point
            CurProcess = New Point
            CurProcess.X = ScaLeft
            CurProcess.Y = ScaTop
            If Volume_Setup.VolWindow IsNot Nothing Then Volume_Setup.VolWindow.Location = CurProcess

            Volume_Setup.ListBox_Mixers.Show()
            Volume_Setup.ListBox_DestLines.Show()
            Volume_Setup.Label_Box1.Show()
            Volume_Setup.Label_Box2.Show()
            Volume_Setup.Label_DeviceToSelect.Show()
            Volume_Setup.Label_RecordingInstructions.Show()
            Volume_Setup.Button_Examples.Show()
            Volume_Setup.Button_Fail.Show()

            Volume_Setup.Label_Instructions2.Hide()
            Volume_Setup.Button_Skip.Hide()
        End If

        ' NormalClose marks this exit so the close handler does not report it through HelpClosed;
        ' the form is minimized rather than closed.
        NormalClose = True
        Me.WindowState = FormWindowState.Minimized
    End Sub


    ''' <summary>
    ''' Ends the XP route by minimizing the help and revealing the primary and test level controls
    ''' on Volume_Setup, with focus on Continue.
    ''' </summary>
    Public Sub XPNext()
        Me.WindowState = FormWindowState.Minimized

        Volume_Setup.Label_Instructions.Show()
        Volume_Setup.Label_Instructions2.Hide()
        Volume_Setup.Button_Continue.Show()
        Volume_Setup.TrackBar1.Show()
        Volume_Setup.CheckBox1.Show()
        Volume_Setup.Label_Primary.Show()

        Volume_Setup.TrackBar_Test.Show()
        Volume_Setup.Label_Test_Instruction.Show()
        Volume_Setup.CheckBox_Test.Show()
        Volume_Setup.Button_Skip.Hide()
        Volume_Setup.Button_Continue.Focus()
    End Sub

    ''' <summary>
    ''' Ends the XR route with the same Volume_Setup layout as QuitHelp, but it does not check that
    ''' Volume_Setup is visible, does not set NormalClose, and focuses Examples.
    ''' </summary>
    Public Sub XRNext()
        Me.WindowState = FormWindowState.Minimized
        Dim ScaLeft As Integer = ScaleUp(500, False)
        Dim ScaTop As Integer = ScaleUp(400, True)
        Dim CurProcess As Point
        CurProcess = New Point
        CurProcess.X = ScaLeft
        CurProcess.Y = ScaTop

        Volume_Setup.Button_Quit.Hide()
        If Volume_Setup.VolWindow IsNot Nothing Then Volume_Setup.VolWindow.Location = CurProcess


        Volume_Setup.Label_RecordingInstructions.Show()
        Volume_Setup.ListBox_Mixers.Show()
        Volume_Setup.ListBox_DestLines.Show()
        Volume_Setup.Label_Box1.Show()
        Volume_Setup.Label_Box2.Show()
        Volume_Setup.Label_DeviceToSelect.Show()
        Volume_Setup.Label_Instructions2.Hide()
        Volume_Setup.Button_Examples.Show()
        Volume_Setup.Button_Fail.Show()
        Volume_Setup.Button_Skip.Hide()
        Volume_Setup.Button_Examples.Focus()
    End Sub

    Private Sub Timer_Position_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Position.Tick
        ' Pos reaches the scrollbar only here, so a click shows its page on the next tick, and the
        ' timer must be running for navigation to work.
        HorizontalScroll.Value = Pos
    End Sub

    Private Sub Button_XPGoStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_XPGoStart.Click
        Pos = 0
    End Sub

    Private Sub Button_XRGoStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_XRGoStart.Click
        Pos = 0
    End Sub


    Private Sub Button_XPNext7_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_XPNext7.MouseClick
        XPNext()
    End Sub
    Private Sub Button_XRNext7_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_XRNext7.MouseClick
        XRNext()
    End Sub


    Private Sub RecordingHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is placed 10 scaled pixels right of and 460 below the first visible form among
        ' Start, Teacher_Console and Images, falling back to Audio_Video when none of them is
        ' visible.
        If Start.Visible Then
            Left = Start.Left + ScaleUp(10, False)
            Top = Start.Top + ScaleUp(460, True)
        Else
            If Teacher_Console.Visible Then
                Left = Teacher_Console.Left + ScaleUp(10, False)
                Top = Teacher_Console.Top + ScaleUp(460, True)
            Else
                If Images.Visible Then
                    Left = Images.Left + ScaleUp(10, False)
                    Top = Images.Top + ScaleUp(460, True)
                Else
                    Left = Audio_Video.Left + ScaleUp(10, False)
                    Top = Audio_Video.Top + ScaleUp(460, True)
                End If
            End If
        End If
        ' A WinVerNo above 5 gets a slightly shorter window, 324 rather than 330 scaled pixels.
        If WinVerNo > 5 Then
            Height = ScaleUp(324, True)
        Else
            Height = ScaleUp(330, True)
        End If

        Text = CStr(Volume_Setup.GetVolText(126, 0, False))

        SetLabels()
    End Sub

End Class
