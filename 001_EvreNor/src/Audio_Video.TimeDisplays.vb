' Moves the selected timeline control left or right by a time step, keeps the trigger table in
' step with the new pixel positions, and refreshes the time labels on the MoveObjects window.
' MoveObjectsLeftOrRight turns the time step into a pixel shift and checks for collisions. It then
' moves or resizes ObjectSelected and possibly one neighbour held in Object2, calls UpdateTriggers
' to write the new times, and calls one of the Update_*_Display methods. ShowAdjustmentWindow
' picks the panel from the selected control's name, and for names ending in a trigger number it
' sets TriggerNo, which later moves rely on.
Imports System.Web.HttpUtility
Imports System.Threading.Thread
Imports System.Runtime.InteropServices
Imports WMPLib

Imports UI = EvreNor
Partial Public Class Audio_Video
    Inherits Form

    ''' <summary>
    ''' Neighbouring control moved along with ObjectSelected; it is late-bound, so .Left works on
    ''' it, and UpdateTriggers reads whatever value the last move left here.
    ''' </summary>
    Private Object2
    ''' <summary>
    ''' Inside MoveObjectsLeftOrRight the parameter of the same name hides this field.
    ''' </summary>
    Dim Unit As Single
    ''' <summary>
    ''' Unit is a time amount, not pixels. IsFront chooses the front edge rather than the back edge
    ''' for the trigger-to-trigger types, and Beeped is set when a collision blocks the move.
    ''' </summary>
    Sub MoveObjectsLeftOrRight(ByVal Unit As Integer, ByVal MoveType As Integer, ByVal ToRight As Boolean, Optional ByVal IsFront As Boolean = False) 'Move type: 1 slide: 2 cumulative: 3 onebyone

        Dim NameOfObject2, DirectionOfObject2 As String
        NameOfObject2 = GetObjectInFront(ObjectSelected.Name) 'Name of an object before the one to the left of which the object to move will be moved
        DirectionOfObject2 = GetObjectBehind(ObjectSelected.Name) 'Name of an object after the one to the right of which the object to move will be moved

        Dim isAfter, isBefore, CollisionDetected As Boolean

        ' A neighbour behind takes precedence over one in front, so at most one of isAfter and
        ' isBefore is set; with neither, Object2 keeps its old value but is not used.
        If DirectionOfObject2 <> Nothing Then
            ' Find with False searches only the form's direct controls, and element 0 assumes a
            ' control with that name exists there.
            Dim ObjectTableB() As Control = Me.Controls.Find(DirectionOfObject2, False)
            Object2 = ObjectTableB(0) 'Object to the right of which the object to move will be moved
            isAfter = True
        ElseIf NameOfObject2 <> Nothing Then
            Dim ObjectTableB() As Control = Me.Controls.Find(NameOfObject2, False)
            Object2 = ObjectTableB(0) 'Object to the left of which the object to move will be moved
            isBefore = True
        End If

        Dim StartPosition As Integer = ObjectSelected.Left
        Dim StartTime As Integer = TimeFromPosition(ObjectSelected.Left) 'Initial time position
        ' Shift is the pixel distance that corresponds to subtracting Unit from the current time,
        ' measured from the current left edge.
        Dim NewPos As Integer = StartTime - Unit 'New time position
        Dim NewD As Integer = PositionFromTime(NewPos) 'New position from time
        Dim Shift As Integer 'Shift

        Shift = StartPosition - NewD
        ' If that time step spans less than a pixel, the difference comes out 0 or negative and is
        ' raised to 1, so every allowed move travels at least one pixel.
        If Shift < 1 Then
            Shift = 1
        End If

        ' When moving left, the collision test runs on the leftmost moving thing: Object2 if it
        ' sits in front, otherwise the selected object.
        If ToRight = False Then 'Also covers Single Left and Single Right by setting ToRight to whichever is used

            If isBefore = True Then
                CollisionDetected = CheckForObjectToLeft(Object2, Shift)
            ElseIf MoveType = 1 Or MoveType = 7 Then
                ' In trigger-to-trigger mode a leftward move only grows toward the left when the
                ' front edge is moved, so only that case is checked; moving the back edge left
                ' just shrinks the width.
                If IsFront = True Then
                    CollisionDetected = CheckForObjectToLeft(ObjectSelected, Shift)
                    Update_Time_Display()
                End If
            Else
                CollisionDetected = CheckForObjectToLeft(ObjectSelected, Shift)
                Update_Time_Display()
            End If

        Else

            If isAfter = True Then
                ' In trigger-to-trigger mode a rightward front-edge move shrinks the object, so no
                ' collision test runs and CollisionDetected stays False.
                If MoveType = 1 Or MoveType = 7 Then
                    If IsFront = False Then
                        CollisionDetected = CheckForObjectToRight(Object2, Shift)
                    End If
                Else
                    CollisionDetected = CheckForObjectToRight(Object2, Shift)
                End If
            Else
                If MoveType = 1 Or MoveType = 7 Then
                    If IsFront = False Then
                        CollisionDetected = CheckForObjectToRight(ObjectSelected, Shift)
                        Update_Time_Display()
                    End If
                Else
                    CollisionDetected = CheckForObjectToRight(ObjectSelected, Shift)
                End If
            End If

        End If

        If CollisionDetected = False Then

            Dim FrontTimeInterval As Integer
            Dim BackTimeInterval As Integer

            If ToRight = True Then 'Move to the right

                ' For types 3 and 6, a neighbour behind is pushed by the same Shift, and
                ' UpdateTriggers(True) records its time in trigger TriggerNo + 1.
                If MoveType = 3 Or MoveType = 6 Then 'Move one by one
                    ObjectSelected.Left = StartPosition + Shift

                    If isAfter = True Then
                        Object2.Left = Object2.Left + Shift
                        UpdateTriggers(True) 'Update trigger with both objects moving
                    Else
                        UpdateTriggers() 'Update trigger with one object moving
                    End If

                    Update_Time_Display()

                ElseIf MoveType = 1 Or MoveType = 7 Then 'Move from trigger to trigger
                    If IsFront = True Then
                        ' The front edge may only move right while at least ScaleUp(10) pixels of
                        ' width remain, so a zone cannot collapse; if not, nothing changes.
                        If ObjectSelected.width - Shift > ScaleUp(10) Then
                            ObjectSelected.Left = StartPosition + Shift
                            ObjectSelected.Width = ObjectSelected.Width - Shift
                            If isAfter = True Then
                                UpdateTriggers(True)
                            Else
                                UpdateTriggers()
                            End If
                            ' Column 4 of a trigger holds the time until the next trigger, so
                            ' moving the front edge changes the interval stored on TriggerNo.
                            FrontTimeInterval = GetTrigger(TriggerNo + 1, 1) - GetTrigger(TriggerNo, 1) 'Update interval of front trigger
                            SetTrigger(TriggerNo, 4, FrontTimeInterval)
                            Update_Front_Time_Display()
                        End If
                    Else
                        ' Moving the back edge right widens the object and pushes any neighbour
                        ' behind; IsBack makes UpdateTriggers store the right edge's time.
                        ObjectSelected.Width = ObjectSelected.Width + Shift
                        If isAfter = True Then
                            Object2.Left = Object2.Left + Shift
                            UpdateTriggers(, , True)
                        Else
                            UpdateTriggers(, , True)
                        End If
                        ' The back edge changes the gap that ends at TriggerNo, so the interval is
                        ' stored on the previous trigger, TriggerNo - 1.
                        BackTimeInterval = GetTrigger(TriggerNo, 1) - GetTrigger(TriggerNo - 1, 1)
                        SetTrigger(TriggerNo - 1, 4, BackTimeInterval) 'Update interval of back trigger
                        Update_Back_Time_Display()
                    End If

                ElseIf MoveType = 2 Or MoveType = 4 Or MoveType = 5 Then 'Move in tandem, single
                    ObjectSelected.Left = StartPosition + Shift

                    If isAfter = True Then
                        Object2.Left = Object2.Left + Shift
                        UpdateTriggers(True)
                    Else
                        ' With a neighbour in front, tandem types move it by the same Shift and
                        ' record its time in trigger TriggerNo - 1.
                        If isBefore = True Then
                            Object2.Left = Object2.Left + Shift
                            UpdateTriggers(, True)
                        Else
                            UpdateTriggers()
                        End If
                    End If

                    Update_Time_DisplayFO()

                End If

            Else 'Move to the left

                If MoveType = 3 Or MoveType = 6 Then 'Move one by one
                    ObjectSelected.Left = StartPosition - Shift

                    If isAfter = True Then
                        Object2.Left = Object2.Left - Shift
                        UpdateTriggers(True) 'Update triggers with both objects moving
                    Else 'Update triggers with one object moving
                        UpdateTriggers()
                    End If

                    Update_Time_Display()

                ElseIf MoveType = 1 Or MoveType = 7 Then 'Move from trigger to trigger
                    If IsFront = True Then
                        ObjectSelected.Left = StartPosition - Shift
                        ObjectSelected.Width = ObjectSelected.Width + Shift
                        If isAfter = True Then
                            UpdateTriggers(True)
                        Else
                            UpdateTriggers()
                        End If
                        FrontTimeInterval = GetTrigger(TriggerNo + 1, 1) - GetTrigger(TriggerNo, 1) 'Update interval of front trigger
                        SetTrigger(TriggerNo, 4, FrontTimeInterval)
                        Update_Front_Time_Display()
                    Else
                        ' As with the rightward front edge, the back edge may only move left while
                        ' more than ScaleUp(10) pixels of width would remain.
                        If ObjectSelected.width - Shift > ScaleUp(10) Then
                            ObjectSelected.Width = ObjectSelected.Width - Shift
                            If isAfter = True Then
                                Object2.Left = Object2.Left - Shift
                                UpdateTriggers(True, , True)
                            Else
                                UpdateTriggers(, , True)
                            End If
                            BackTimeInterval = GetTrigger(TriggerNo, 1) - GetTrigger(TriggerNo - 1, 1) 'Update interval of back trigger
                            SetTrigger(TriggerNo - 1, 4, BackTimeInterval)
                            Update_Back_Time_Display()
                        End If
                    End If

                ElseIf MoveType = 2 Or MoveType = 4 Or MoveType = 5 Then 'Move in tandem, single, none
                    ObjectSelected.Left = StartPosition - Shift

                    If isAfter = True Then
                        Object2.Left = Object2.Left - Shift
                        UpdateTriggers(True)
                    Else
                        If isBefore = True Then
                            Object2.Left = Object2.Left - Shift
                            UpdateTriggers(, True)
                        Else
                            UpdateTriggers()
                        End If
                    End If

                    Update_Time_DisplayFO()

                End If
            End If
        Else
            ' Beeped stays True after the first blocked move, so repeated blocked moves stay
            ' silent until the flag is cleared.
            If Beeped = False Then 'Prevents beeping more than once
                Beeped = True
                Beep()
            End If
        End If

    End Sub

    Private Sub UpdateTriggers(Optional ByVal ObjectToRight As Boolean = False, Optional ByVal ObjectToLeft As Boolean = False, Optional ByVal IsBack As Boolean = False)

        ' Column 1 holds a trigger's time point; IsBack records the right edge (Left + Width)
        ' instead of the left edge.
        If IsBack = False Then
            SetTrigger(TriggerNo, 1, TimeFromPosition(ObjectSelected.Left)) 'Sets new time point for selected object
        Else
            SetTrigger(TriggerNo, 1, TimeFromPosition(ObjectSelected.Left + ObjectSelected.Width)) 'Sets new time point for selected object
        End If

        ' ObjectToRight wins over ObjectToLeft when both are passed, and each relies on Object2
        ' having been set by the calling move.
        If ObjectToRight = True Then
            If IsBack = True Then
                ' With IsBack, Object2's left edge is written to TriggerNo itself, replacing the
                ' back-edge time written just above.
                SetTrigger(TriggerNo, 1, TimeFromPosition(Object2.left)) 'Sets new time point for Object2
            Else
                SetTrigger(TriggerNo + 1, 1, TimeFromPosition(Object2.left))
            End If
        ElseIf ObjectToLeft = True Then
            SetTrigger(TriggerNo - 1, 1, TimeFromPosition(Object2.left))
        End If

    End Sub

    Private Sub Update_Time_Display()
        ' Each display update pauses the UI thread 10 ms, which slows repeated nudges.
        Sleep(10)
        ' The time is divided by 1000 and formatted with one decimal, for example 12345 becomes
        ' "12.3", followed by the text from GetText(237).
        Dim position1 As String = CDbl(TimeFromPosition(ObjectSelected.Left) / 1000).ToString("N1")
        MoveObjects.Time_DisplayMR.Text = position1 + " " & GetText(237, , False)
        ' Update repaints the label at once instead of waiting for the message loop, so the value
        ' shows while moves repeat.
        MoveObjects.Time_DisplayMR.Update()
    End Sub
    Private Sub Update_Time_DisplayFO()
        Sleep(10)
        Dim position2 As String = CDbl(TimeFromPosition(ObjectSelected.Left) / 1000).ToString("N1")
        MoveObjects.Time_DisplayFO.Text = position2 + " " & GetText(237, , False)
        MoveObjects.Time_DisplayFO.Update()
    End Sub

    Private Sub Update_Front_Time_Display()
        Sleep(10)
        Dim Temps3 As String = CDbl(TimeFromPosition(ObjectSelected.Left) / 1000).ToString("N1")
        MoveObjects.Time_DisplayZF.Text = Temps3 + " " & GetText(237, , False)
        MoveObjects.Time_DisplayZF.Update()
    End Sub

    Private Sub Update_Back_Time_Display()
        Sleep(10)
        ' The back edge's time is taken at the pixel just past the object's right side.
        Dim back As Integer = ObjectSelected.Left + ObjectSelected.Width
        Dim Temps3 As String = CDbl(TimeFromPosition(back) / 1000).ToString("N1")
        MoveObjects.Time_DisplayZB.Text = Temps3 + " " & GetText(237, , False)
        MoveObjects.Time_DisplayZB.Update()
    End Sub

    Private Sub ShowAdjustmentWindow()

        ' Hides the Details and Deleting panels and resizes the window before the branches below
        ' choose which panel to show.
        MoveObjects.Details.Hide()
        MoveObjects.Deleting.Hide()
        MoveObjects.Width = ScaleUp(394)
        MoveObjects.Height = ScaleUp(520, True)
        ColorChange()
        Dim ObjectName As String = ObjectSelected.Name
        Dim SetButtonText As Boolean

        ' Names starting with "R" are tested first; among them, a "$" in the name marks a zone,
        ' which gets front and back times and a title chosen by its HotPink colour.
        If ObjectName(0) = "R" Then
            If InStr(ObjectName, "$") > 0 Then
                MoveObjects.Zones.Show()
                MoveObjects.Fixed_Size_Objects.Hide()
                MoveObjects.MoveRecording.Hide()
                Update_Front_Time_Display()
                Update_Back_Time_Display()
                If CType(ObjectSelected.Backcolor, Color) = Color.HotPink Then
                    MoveObjects.Text = GetText(380)
                Else
                    MoveObjects.Text = GetText(381)
                End If
            Else
                MoveObjects.MoveRecording.Show()
                MoveObjects.Fixed_Size_Objects.Hide()
                MoveObjects.Zones.Hide()
                Update_Time_Display()
            End If
        ElseIf ObjectName(1) = "r" Then
            ' The text after the two-character prefix is the trigger number, converted implicitly
            ' when assigned to TriggerNo; the other branches below read their number the same way.
            TriggerNo = ObjectName.Substring(2, ObjectName.Length - 2)
            ' Not applies to the whole comparison, so the button text flag is set when column 3 of
            ' this trigger is not Nothing.
            If (Not GetTrigger(TriggerNo, 3) = Nothing) Then
                SetButtonText = True
            Else
                SetButtonText = False
            End If
            Update_Time_DisplayFO()
            Show_DisplayFO(GetText(383), SetButtonText, 3, True)
        ElseIf ObjectName(1) = "p" Then
            ' A blue "p" object is handled like a recording and does not set TriggerNo.
            If CType(ObjectSelected.Backcolor, Color) = Color.Blue Then
                MoveObjects.Text = GetText(382)
                MoveObjects.MoveRecording.Show()
                MoveObjects.Fixed_Size_Objects.Hide()
                MoveObjects.Zones.Hide()
                Update_Time_Display()
            Else
                TriggerNo = ObjectName.Substring(2, ObjectName.Length - 2)
                ' This branch sets the flag without checking the trigger and also hides
                ' Button_NoLimit afterwards.
                SetButtonText = True
                Update_Time_DisplayFO()
                Show_DisplayFO(GetText(384), SetButtonText, 3)
                MoveObjects.Button_NoLimit.Hide()
            End If
        ElseIf ObjectName(1) = "e" Then
            TriggerNo = ObjectName.Substring(2, ObjectName.Length - 2)
            ' For "e" objects the flag comes from column 4, the interval column, instead of column
            ' 3.
            If (Not GetTrigger(TriggerNo, 4) = Nothing) Then
                SetButtonText = True
            Else
                SetButtonText = False
            End If
            Update_Time_DisplayFO()
            Show_DisplayFO(GetText(385), SetButtonText, 4)
        End If

    End Sub

End Class
