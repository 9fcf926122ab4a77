'Class for custom animations (move, resize)
Public Module PLAnimationBase

    ' Variable storing timers
    ' Stored timers can be stopped at any time
    Private TimerCollection As New HashSet(Of Timer)
    Private ReadOnly AnimationTimers As HashSet(Of Timer) = TimerCollection ' the same set, under the name StopFormAnimation reads

    ' Custom Animation for "Move"
    Public Sub AnimateMove(ControlToAnimate As Windows.Forms.Control, NewPoint As Point, AnimationStep As Integer, Optional Func As Action = Nothing)
        ' The change value is actually NewPoint.X - Control.X. Right is positive, left is negative
        Dim changeValue As Integer = NewPoint.X - ControlToAnimate.Location.X

        ' When there is no horizontal distance to cover, no timer is created and Func is never
        ' called, so a zero-length move gives no completion callback.
        If changeValue = 0 Then
            Exit Sub
        End If

        ' Each call gets its own Windows Forms timer, so several animations can run at once; Tag
        ' carries the state to the shared Tick handler in fixed slots: control, change, target,
        ' step and callback.
        Dim newTmr As New Timer
        newTmr.Interval = 1
        newTmr.Tag = {ControlToAnimate, changeValue, NewPoint, AnimationStep, Func}

        AddHandler newTmr.Tick, AddressOf TimerX_Location_Tick
        ' The set holds a reference to the timer until StopAnimation or StopAllAnimations removes
        ' it.
        AddTimerToArray(newTmr)
        newTmr.Start()

    End Sub

    ' Custom Animation for "Resize"
    Public Sub AnimateResize(ControlToAnimate As Windows.Forms.Control, NewSize As Size, AnimationStep As Integer, Optional Func As Action = Nothing)
        ' The change value is actually NewSize.Width - Control.Width. Wider is positive, narrower is negative
        Dim changeValue As Integer = NewSize.Width - ControlToAnimate.Width

        If changeValue = 0 Then
            Exit Sub
        End If

        ' Only the width is animated; the height of NewSize is stored in Tag but never applied.
        Dim newTmr As New Timer
        newTmr.Interval = 1
        newTmr.Tag = {ControlToAnimate, changeValue, NewSize, AnimationStep, Func}

        AddHandler newTmr.Tick, AddressOf TimerX_Size_Tick
        AddTimerToArray(newTmr)
        newTmr.Start()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread at each tick. changeValue fixes the direction at the start, and
    ''' animationStep is added as given, so it has to carry the same sign. Example: X=0, target 25,
    ''' step 10 gives 10, then 20; 30 would pass 25, so X snaps to 25 and the animation stops.
    ''' </summary>
    Private Sub TimerX_Location_Tick(ByVal sender As Timer, ByVal e As EventArgs)
        Dim ControlToAnimate As Windows.Forms.Control = sender.Tag(0)
        Dim changeValue As Integer = sender.Tag(1)
        Dim newPoint As Point = sender.Tag(2)
        Dim animationStep As Integer = sender.Tag(3)
        Dim func As Action = sender.Tag(4)

        ' The step that would pass the target is replaced by the target itself before the timer
        ' stops; only X changes, and Y is kept from the current location.
        If changeValue > 0 And (ControlToAnimate.Location.X + animationStep) > newPoint.X Then
            ControlToAnimate.Location = New Point(newPoint.X, ControlToAnimate.Location.Y) : StopAnimation(sender, ControlToAnimate, func) : Exit Sub
        ElseIf changeValue < 0 And (ControlToAnimate.Location.X + animationStep) < newPoint.X Then
            ControlToAnimate.Location = New Point(newPoint.X, ControlToAnimate.Location.Y) : StopAnimation(sender, ControlToAnimate, func) : Exit Sub
        ElseIf ControlToAnimate.Location.X = newPoint.X Then
            StopAnimation(sender, ControlToAnimate, func) : Exit Sub
        End If

        ControlToAnimate.Location = New Point(ControlToAnimate.Location.X + animationStep, ControlToAnimate.Location.Y)
    End Sub

    ''' <summary>
    ''' Uses the same overshoot-and-snap scheme as the move handler, applied to Width, with
    ''' Invalidate forcing a repaint after each change.
    ''' </summary>
    Private Sub TimerX_Size_Tick(ByVal sender As Timer, ByVal e As EventArgs)
        Dim ControlToAnimate As Windows.Forms.Control = sender.Tag(0)
        Dim changeValue As Integer = sender.Tag(1)
        Dim newSize As Size = sender.Tag(2)
        Dim animationStep As Integer = sender.Tag(3)
        Dim func As Action = sender.Tag(4)

        If changeValue > 0 And (ControlToAnimate.Width + animationStep) > newSize.Width Then
            ControlToAnimate.Width = newSize.Width : ControlToAnimate.Invalidate() : StopAnimation(sender, ControlToAnimate, func) : Exit Sub
        ElseIf changeValue < 0 And (ControlToAnimate.Width + animationStep) < newSize.Width Then
            ControlToAnimate.Width = newSize.Width : ControlToAnimate.Invalidate() : StopAnimation(sender, ControlToAnimate, func) : Exit Sub
        ElseIf ControlToAnimate.Width = newSize.Width Then
            StopAnimation(sender, ControlToAnimate, func) : Exit Sub
        End If

        ControlToAnimate.Width += animationStep
        ControlToAnimate.Invalidate()

    End Sub

    Private Sub AddTimerToArray(Timer As Timer)
        TimerCollection.Add(Timer)
    End Sub

    ''' <summary>
    ''' The callback runs after the timer is stopped and removed, so it can start a new animation on
    ''' the same control; the Try swallows the failure when the control has no parent to refresh.
    ''' </summary>
    Public Sub StopAnimation(t As Timer, Optional Ctrl As Control = Nothing, Optional Func As Action = Nothing)
        t.Stop()
        TimerCollection.Remove(t)
        If Func IsNot Nothing Then Func()
        Try
            If Ctrl IsNot Nothing Then Ctrl.Parent.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stops every registered timer without running any callbacks; clearing after the loop avoids
    ''' changing the set while it is being enumerated.
    ''' </summary>
    Public Sub StopAllAnimations()
        For Each timer In TimerCollection
            timer.Stop()
        Next
        TimerCollection.Clear()
    End Sub

End Module
