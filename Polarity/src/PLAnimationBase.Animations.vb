Partial Public Module PLAnimationBase


    ''' <summary>
    ''' Moves a control from one X location to another with a set speed.
    ''' </summary>
    ''' <param name="cont"> The control to be moved on screen. </param>
    ''' <param name="xLoc"> The location whose X coordinate the control is to be moved to. </param>
    ''' <param name="speed"> The speed of the animaiton as a decimal percent. </param>
    ''' <param name="jumpAmount"> The number of pixels to move the control every tick of the timer. </param>
    Public Async Sub ToggleTransition(ByVal cont As ToggleSwitchButton, ByVal xLoc As Point, ByVal speed As Decimal, ByVal jumpAmount As Integer)
        ' A zero difference starts no timer, so a control already at its target is left alone.
        Dim xDif As Integer = xLoc.X - cont.Location.X
        If xDif <> 0 Then
            Dim tmr As New Timer
            ' The WinForms timer cannot tick every 1 ms, so this only means "as often as the timer
            ' allows". Ticks run on the UI thread, which lets the handler move the control
            ' directly.
            tmr.Interval = 1

            ' The handler reads these by index: 0 control, 1 remaining distance, 2 target, 3
            ' speed, 4 jumpAmount. Keep this order in step with doToggleAnimation.
            Dim args As Object() = {cont, xDif, xLoc, speed, jumpAmount}
            tmr.Tag = args


            AddHandler tmr.Tick, AddressOf doToggleAnimation

            AddTimerToArray(tmr)
            tmr.Start()

        End If
    End Sub

    ''' <summary>
    ''' Private subroutine that performs the movement animation.
    ''' </summary>
    Private Sub doToggleAnimation(sender As Object, e As EventArgs)
        Dim tmr As Timer = sender
        Dim args As Object() = tmr.Tag
        Dim cont As ToggleSwitchButton = args(0)
        Dim xDif As Integer = args(1)
        Dim xLoc As Integer = args(2).X
        Dim speed As Decimal = args(3)
        Dim jumpAmount As Integer = args(4)


        Dim x As Integer = cont.Location.X

        If xDif > 0 Then
            'xDif is positive so we need to move forward.
            If xDif / speed < jumpAmount Then
                cont.Invalidate()
                cont.Left = xLoc
                StopAnimation(tmr, cont)
                Exit Sub
            Else
                ' The Decimal step is rounded to an Integer when added to Left. For example, 10 /
                ' 4 = 2.5 moves 2 px.
                cont.Left += xDif / speed
                ' The distance is taken again from the real position and stored back in Tag, so
                ' the next tick starts from where the control actually is.
                xDif = xLoc - cont.Location.X
                args(1) = xDif
                tmr.Tag = args
                cont.Invalidate()
            End If
        ElseIf xDif < 0 Then
            'xDif is negative so we need to move backwards.
            If xDif / speed > -jumpAmount Then
                cont.Invalidate()
                cont.Left = xLoc
                StopAnimation(tmr, cont)
                Exit Sub
            Else
                cont.Left += xDif / speed
                xDif = xLoc - cont.Location.X
                args(1) = xDif
                tmr.Tag = args
                cont.Invalidate()
            End If

        End If

        'Check if we're done animating.
        If cont.Location.X = xLoc Then
            StopAnimation(tmr, cont)
            Exit Sub
        End If

    End Sub

    Public Async Sub ShrinkForm(ByVal form As Form, ByVal size As Size, ByVal speed As Decimal, ByVal jumpAmount As Integer)
        Dim difference As Integer = size.Width - form.Width
        Dim difHeight As Integer = size.Height - form.Height

        ' Only a width change starts the animation. A call that changes only the height does
        ' nothing.
        If difference <> 0 Then
            Dim tmr As New Timer
            tmr.Interval = 1

            ' Same index layout as the toggle animation, with index 2 holding the target Size.
            Dim args As Object() = {form, difference, size, speed, jumpAmount}
            tmr.Tag = args


            AddHandler tmr.Tick, AddressOf doFormAnimation

            AddTimerToArray(tmr)
            tmr.Start()

        End If
    End Sub

    ''' <summary>
    ''' Private subroutine that performs the resize animation.
    ''' </summary>
    Private Sub doFormAnimation(sender As Object, e As EventArgs)
        Dim tmr As Timer = sender
        Dim args As Object() = tmr.Tag
        Dim cont As Form = args(0)
        Dim wDif As Integer = args(1)
        Dim wSize As Integer = args(2).Width
        Dim speed As Decimal = args(3)
        Dim jumpAmount As Integer = args(4)


        Dim x As Integer = cont.Width

        If wDif > 0 Then
            'xDif is positive so we need to move forward.
            If wDif / speed < jumpAmount Then
                cont.Invalidate()
                cont.Width = wSize
                StopAnimation(tmr, cont)
                Exit Sub
            Else
                cont.Width += wDif / speed
                wDif = wSize - cont.Width
                args(1) = wDif
                tmr.Tag = args
                cont.Invalidate()
            End If
        ElseIf wDif < 0 Then
            'xDif is negative so we need to move backwards.
            If wDif / speed > -jumpAmount Then
                cont.Invalidate()
                cont.Width = wSize
                StopAnimation(tmr, cont)
                Exit Sub
            Else
                cont.Width += wDif / speed
                wDif = wSize - cont.Width
                args(1) = wDif
                tmr.Tag = args
                cont.Invalidate()
            End If

        End If

        'Check if we're done animating.
        If cont.Width = wSize Then
            StopAnimation(tmr, cont)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Stops a resize animation.
    ''' </summary>
    ''' <param name="threadToStop"> The form to stop animating. </param>
    Public Sub StopFormAnimation(ByVal threadToStop As Form)
        ' The loop walks a copy, so timers can be removed from the list while it runs.
        For Each t In AnimationTimers.ToArray
            If t IsNot Nothing Then
                Dim tmr As Timer = t
                Dim args As Object() = tmr.Tag
                Dim cont As Form = args(0)
                ' A timer is matched by the target it stores at index 0.
                If cont.Equals(threadToStop) Then
                    StopAnimation(tmr)
                    cont.Invalidate()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Animates the width of a control within the specified bounds.
    ''' </summary>
    ''' <param name="cont"> The control to animate.</param>
    ''' <param name="size"> The amount of pixels the control should animate to and from.</param>
    ''' <param name="speed"> The speed of the animation as a decimal percentage.</param>
    ''' <param name="jumpAmount"> The number of pixels to jump per animation step.</param>
    Public Sub AnimateWidth(ByVal cont As Control, ByVal size As Integer, ByVal speed As Decimal, ByVal jumpAmount As Integer, ByVal EndAction As Action)
        ' The target width is the current width plus size. A negative size shrinks the control.
        Dim maxWidth As Integer = cont.Width + size
        Dim minWidth As Integer = cont.Width

        Dim tmr As New Timer
        tmr.Interval = 1
        ' Here there is no speed: index 3 is jumpAmount and index 4 is the action run when the
        ' animation stops.
        Dim args As Object() = {cont, size, New Drawing.Size(maxWidth, cont.Height), jumpAmount, EndAction}
        tmr.Tag = args

        AddHandler tmr.Tick, AddressOf doAnimateWidth
        AddTimerToArray(tmr)
        tmr.Start()
    End Sub

    ''' <summary>
    ''' Private subroutine that performs the width animation.
    ''' </summary>
    Private Async Sub doAnimateWidth(sender As Object, e As EventArgs)
        Dim tmr As Timer = sender
        Dim args As Object() = tmr.Tag
        Dim cont As Control = args(0)
        Dim size As Integer = args(1)
        Dim maxSize As Size = args(2)
        Dim jumpAmount As Integer = CInt(args(3))
        Dim EndAction As Action = args(4)

        ' Each step is a fixed jumpAmount, so shrinking needs a negative jumpAmount. For example,
        ' width 100, size 50 and jump 20 give 120, 140, then a snap to 150. A size of 0 stops on
        ' the first tick.
        If size > 0 And cont.Width + jumpAmount > maxSize.Width Then
            cont.Width = maxSize.Width
            cont.Invalidate()
            StopAnimation(tmr, cont, EndAction)
            Exit Sub
        ElseIf size < 0 And cont.Width + jumpAmount < maxSize.Width Then
            cont.Width = maxSize.Width
            cont.Invalidate()
            StopAnimation(tmr, cont, EndAction)
            Exit Sub
        ElseIf cont.Width = maxSize.Width Then
            StopAnimation(tmr, cont, EndAction)
            Exit Sub
        Else
            cont.Width += jumpAmount
            cont.Invalidate()
        End If
    End Sub
End Module
