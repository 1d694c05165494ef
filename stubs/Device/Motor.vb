' Stands in for the power box hardware: a stepper motor, either the box's own focuser motor or
' the one of the external stepper module (XS). It walks toward its target a few steps on every
' reply the box gives, so a move is seen running and then idle.

Public Class Motor

    Public Position As Long
    Public Target As Long
    ' Maximum speed; the steps taken per reply are Speed \ 100 (at least 1), so 400 gives 4.
    Public Speed As Integer = 400
    ' Extra steps turned, without counting, when a move goes the other way than the last one.
    Public Backlash As Integer
    Public Reverse As Boolean
    ' With acceleration the first replies of a move take smaller steps.
    Public Acceleration As Boolean

    Private backlashLeft As Integer
    Private lastDirection As Integer
    Private repliesSinceStart As Integer

    Public ReadOnly Property Running As Boolean
        Get
            Return Position <> Target OrElse backlashLeft > 0
        End Get
    End Property

    Public Sub MoveTo(newTarget As Long)
        Dim direction As Integer = Math.Sign(newTarget - Position)
        If direction = 0 Then
            Halt()
            Return
        End If
        If lastDirection <> 0 AndAlso direction <> lastDirection Then
            backlashLeft = Backlash
        Else
            backlashLeft = 0
        End If
        lastDirection = direction
        Target = newTarget
        repliesSinceStart = 0
    End Sub

    ' A relative move counts from where the motor is heading, so quick repeated moves add up.
    Public Sub MoveBy(steps As Long)
        MoveTo(Target + steps)
    End Sub

    Public Sub Halt()
        Target = Position
        backlashLeft = 0
    End Sub

    Public Sub SetPosition(newPosition As Long)
        Position = newPosition
        Target = newPosition
        backlashLeft = 0
    End Sub

    ' Called once for every reply the box gives.
    Public Sub Advance()
        If Not Running Then Return
        repliesSinceStart += 1
        Dim stepSize As Integer = Math.Max(1, Speed \ 100)
        If Acceleration AndAlso repliesSinceStart < 4 Then
            stepSize = Math.Max(1, stepSize * repliesSinceStart \ 4)
        End If
        If backlashLeft > 0 Then
            Dim taken As Integer = Math.Min(stepSize, backlashLeft)
            backlashLeft -= taken
            stepSize -= taken
        End If
        Dim distance As Long = Target - Position
        If stepSize >= Math.Abs(distance) Then
            Position = Target
        Else
            Position += Math.Sign(distance) * stepSize
        End If
    End Sub

End Class
