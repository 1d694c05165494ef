' Stands in for the power box hardware (UPBv2): its state and the reply to every command of
' shared/PROTOCOL.md. Readings are computed from that state: currents from what is switched on,
' watts from volts and amps, the dew point from temperature and humidity, amp-hours and
' watt-hours integrated over the time since start.

Public Class PowerBox

    ' Amps drawn by outputs 1-4 when on, by a dew channel at full PWM, and the adjustable
    ' output's load in ohms.
    Private Shared ReadOnly OutputAmps() As Double = {0.5, 0.75, 1.0, 1.25}
    Private Const DewFullAmps As Double = 2.0
    Private Const AdjustableLoadOhms As Double = 20.0
    ' The external power module's output A draws this many milliamps at 12 V.
    Private Const XpMilliampsAt12V As Double = 1500.0

    ' Set from the start options.
    Public SupplyVolts As Double = 12.6
    Public Temperature As Double = 20.0
    Public Humidity As Double = 50.0
    Public SensorPresent As Boolean = True
    Public HandController As Boolean = False
    Public XsAttached As Boolean = False
    Public XpAttached As Boolean = False
    ' Overcurrent flags: outputs 1-4, then dew A-C.
    Public Overcurrent(6) As Boolean
    Public Firmware As String = "1.4"

    Private outputs(3) As Boolean
    Private dewPwm(2) As Integer
    Private usb(5) As Boolean
    Private autoDewMode As Integer = 0
    Private autoDewAggressiveness As Integer = 210
    Private powerOnOutputs As String = "0000"
    Private powerOnUsb As String = "111111"
    Private led As Boolean = True
    Private adjustableOn As Boolean = False
    Private adjustableVolts As Double = 12
    Private dustCover(4) As Integer

    ''' <summary>
    ''' Both motors move only while commands arrive, because Handle advances them once per command
    ''' line; with no serial traffic a move stays where it is, whereas a physical stepper keeps
    ''' turning toward its target on its own.
    ''' </summary>
    Private focuser As New Motor With {.Speed = 400, .Acceleration = True}

    Private xsMotor As New Motor With {.Speed = 400}
    Private xsStepMode As Integer = 1
    Private xpOutputA As Boolean = False
    Private xpVolts As Double = 12
    Private xpRelayPulses As Integer = 0

    Private clock As Stopwatch
    Private lastTick As Double
    Private ampHours As Double
    Private wattHours As Double

    Public Sub New()
        Boot()
    End Sub

    ' Power-up and reboot: outputs and USB ports take their stored power-on state, manual dew
    ' PWM is zero, the focuser stands still, uptime and counters start again.
    Private Sub Boot()
        For i As Integer = 0 To 3
            outputs(i) = powerOnOutputs(i) = "1"c
        Next
        For i As Integer = 0 To 5
            usb(i) = powerOnUsb(i) = "1"c
        Next
        For i As Integer = 0 To 2
            dewPwm(i) = 0
        Next
        focuser.Halt()
        clock = Stopwatch.StartNew()
        lastTick = 0
        ampHours = 0
        wattHours = 0
    End Sub

    ' ---- readings ----

    Private Function DewPoint() As Double
        If Not SensorPresent Then Return 0
        ' Magnus formula.
        Const b As Double = 17.62
        Const c As Double = 243.12
        Dim gamma As Double = Math.Log(Math.Max(Humidity, 0.1) / 100.0) + b * Temperature / (c + Temperature)
        Return c * gamma / (b - gamma)
    End Function

    ' Dew channel 0-2 is under auto-dew in the current mode.
    Private Function IsAuto(channel As Integer) As Boolean
        Select Case autoDewMode
            Case 1 : Return True
            Case 2 : Return channel = 0
            Case 3 : Return channel = 1
            Case 4 : Return channel = 2
            Case 5 : Return channel = 0 OrElse channel = 1
            Case 6 : Return channel = 0 OrElse channel = 2
            Case 7 : Return channel = 1 OrElse channel = 2
        End Select
        Return False
    End Function

    ' Effective PWM: the manual value, or under auto-dew a level that rises as the temperature
    ' nears the dew point, scaled by the aggressiveness (nothing without a sensor).
    Private Function EffectivePwm(channel As Integer) As Integer
        If Not IsAuto(channel) Then Return dewPwm(channel)
        If Not SensorPresent Then Return 0
        Dim spread As Double = Temperature - DewPoint()
        Dim level As Double = autoDewAggressiveness * (12.0 - spread) / 10.0
        Return CInt(Math.Max(0, Math.Min(255, Math.Round(level))))
    End Function

    Private Function OutputCurrent(i As Integer) As Double
        If outputs(i) Then Return OutputAmps(i)
        Return 0
    End Function

    Private Function DewCurrent(channel As Integer) As Double
        Return DewFullAmps * EffectivePwm(channel) / 255.0
    End Function

    Private Function TotalAmps() As Double
        Dim total As Double = 0
        For i As Integer = 0 To 3
            total += OutputCurrent(i)
        Next
        For i As Integer = 0 To 2
            total += DewCurrent(i)
        Next
        If adjustableOn Then total += adjustableVolts / AdjustableLoadOhms
        Return total
    End Function

    Private Function XpMilliamps() As Double
        If Not xpOutputA Then Return 0
        Return XpMilliampsAt12V * xpVolts / 12.0
    End Function

    ' Adds the charge and energy drawn since the last reply.
    Private Sub Integrate()
        Dim now As Double = clock.Elapsed.TotalSeconds
        Dim hours As Double = (now - lastTick) / 3600.0
        Dim amps As Double = TotalAmps()
        ampHours += amps * hours
        wattHours += amps * SupplyVolts * hours
        lastTick = now
    End Sub

    ' ---- formatting ----

    Private Shared Function Num(value As Double, decimals As Integer) As String
        Dim r As Double = Math.Round(value, decimals)
        If r = 0 Then r = 0
        Return r.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Bit(value As Boolean) As String
        Return If(value, "1", "0")
    End Function

    Private Shared Function Bits(values() As Boolean) As String
        Dim sb As New StringBuilder()
        For Each v As Boolean In values
            sb.Append(Bit(v))
        Next
        Return sb.ToString()
    End Function

    Private Shared Function IsBits(text As String, count As Integer) As Boolean
        If text.Length <> count Then Return False
        For Each ch As Char In text
            If ch <> "0"c AndAlso ch <> "1"c Then Return False
        Next
        Return True
    End Function

    Private Shared Function ParseLong(text As String, ByRef value As Long) As Boolean
        Return Long.TryParse(text, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, value)
    End Function

    Private Shared Function ParseDouble(text As String, ByRef value As Double) As Boolean
        Return Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, value)
    End Function

    ' ---- commands ----

    ' Returns the reply line (without its line end) for one command line.
    Public Function Handle(command As String) As String
        Integrate()
        focuser.Advance()
        xsMotor.Advance()

        Select Case command
            Case "P#" : Return "UPB2_OK"
            Case "PV" : Return Firmware
            Case "PA" : Return StatusPA()
            Case "PC" : Return StatusPC()
            Case "PS" : Return StatusPS()
            Case "PO" : Return "PO:" & Bits(Overcurrent)
            Case "PR" : Return "PR:" & Bit(SensorPresent) & ":" & Bit(HandController)
            Case "SP" : Return "SP:" & focuser.Position
            Case "SI" : Return "SI:" & Bit(focuser.Running)
            Case "PE" : Return "PE:" & powerOnOutputs
            Case "US" : Return "US:" & powerOnUsb
            Case "PL" : Return "PL:" & Bit(led)
            Case "SS" : Return "SS:" & focuser.Speed
            Case "SR" : Return "SR:" & Bit(focuser.Reverse)
            Case "SB" : Return "SB:" & focuser.Backlash
            Case "SJ" : Return "SJ:" & Bit(Not focuser.Acceleration)
            Case "PD" : Return "PD:" & autoDewMode
            Case "P8" : Return "P8:" & Bit(adjustableOn) & ":" & Num(adjustableVolts, 2)
            Case "PF"
                Boot()
                Return "PF:1"
            Case "PI" : Return "PI:1"
            Case "SH"
                focuser.Halt()
                Return "SH:1"
        End Select

        If command.StartsWith("XS:") Then Return ExternalStepper(command.Substring(3))
        If command.StartsWith("XP:") Then Return ExternalPower(command.Substring(3))
        If command.StartsWith("SC") Then
            Dim position As Long
            If Not ParseLong(command.Substring(2).TrimStart(":"c), position) Then Return "ERR"
            focuser.SetPosition(position)
            Return "SC:" & position
        End If

        Dim colon As Integer = command.IndexOf(":"c)
        If colon < 0 Then Return "ERR"
        Dim key As String = command.Substring(0, colon)
        Dim arg As String = command.Substring(colon + 1)
        Dim n As Long
        Dim isNumber As Boolean = ParseLong(arg, n)

        Select Case key
            Case "P1", "P2", "P3", "P4"
                If arg <> "0" AndAlso arg <> "1" Then Return "ERR"
                outputs(CInt(key.Substring(1)) - 1) = arg = "1"
            Case "P5", "P6", "P7"
                If Not isNumber OrElse n < 0 OrElse n > 255 Then Return "ERR"
                dewPwm(CInt(key.Substring(1)) - 5) = CInt(n)
            Case "P8"
                Dim v As Double
                If arg = "0" OrElse arg = "1" Then
                    adjustableOn = arg = "1"
                ElseIf ParseDouble(arg, v) AndAlso v >= 3 Then
                    adjustableVolts = v
                Else
                    Return "ERR"
                End If
            Case "PD"
                If Not isNumber Then Return "ERR"
                If n >= 0 AndAlso n <= 7 Then
                    autoDewMode = CInt(n)
                ElseIf n >= 50 AndAlso n <= 255 Then
                    autoDewAggressiveness = CInt(n)
                Else
                    Return "ERR"
                End If
            Case "PE"
                If Not IsBits(arg, 4) Then Return "ERR"
                powerOnOutputs = arg
                Return "PE:1"
            Case "PZ"
                If arg = "1" Then
                    For i As Integer = 0 To 3
                        outputs(i) = True
                    Next
                ElseIf arg = "0" Then
                    For i As Integer = 0 To 3
                        outputs(i) = False
                    Next
                    For i As Integer = 0 To 2
                        dewPwm(i) = 0
                    Next
                    autoDewMode = 0
                Else
                    Return "ERR"
                End If
            Case "PL"
                If arg <> "0" AndAlso arg <> "1" Then Return "ERR"
                led = arg = "1"
            Case "PX"
                Dim v As Double
                If Not ParseDouble(arg, v) Then Return "ERR"
                xpVolts = v
            Case "U1", "U2", "U3", "U4", "U5", "U6"
                If arg <> "0" AndAlso arg <> "1" Then Return "ERR"
                usb(CInt(key.Substring(1)) - 1) = arg = "1"
            Case "US"
                If Not IsBits(arg, 6) Then Return "ERR"
                powerOnUsb = arg
                Return "US:1"
            Case "SG"
                If Not isNumber Then Return "ERR"
                focuser.MoveBy(n)
            Case "SM"
                If Not isNumber Then Return "ERR"
                focuser.MoveTo(n)
            Case "SR"
                If arg <> "0" AndAlso arg <> "1" Then Return "ERR"
                focuser.Reverse = arg = "1"
            Case "SS"
                If Not isNumber OrElse n < 1 Then Return "ERR"
                focuser.Speed = CInt(n)
            Case "SB"
                If Not isNumber OrElse n < 0 Then Return "ERR"
                focuser.Backlash = CInt(n)
            Case "SJ"
                If arg <> "0" AndAlso arg <> "1" Then Return "ERR"
                focuser.Acceleration = arg = "0"
            Case "DM"
                Dim parts() As String = arg.Split("#"c)
                Dim track, value As Long
                If parts.Length <> 2 OrElse Not ParseLong(parts(0), track) OrElse Not ParseLong(parts(1), value) Then Return "ERR"
                If track < 1 OrElse track > 5 OrElse value < 0 OrElse value > 255 Then Return "ERR"
                dustCover(CInt(track) - 1) = CInt(value)
            Case Else
                Return "ERR"
        End Select
        Return command
    End Function

    Private Function StatusPA() As String
        Dim amps As Double = TotalAmps()
        Dim t As Double = If(SensorPresent, Temperature, 0)
        Dim rh As Double = If(SensorPresent, Humidity, 0)
        Return "UPB2:" & Num(SupplyVolts, 2) & ":" & Num(amps, 2) & ":" & Num(SupplyVolts * amps, 2) & ":" &
            Num(t, 1) & ":" & Num(rh, 1) & ":" & Num(DewPoint(), 1) & ":" &
            Bits(outputs) & ":" & Bits(usb) & ":" &
            EffectivePwm(0) & ":" & EffectivePwm(1) & ":" & EffectivePwm(2) & ":" & autoDewMode
    End Function

    Private Function StatusPC() As String
        Return "PC:" & Num(OutputCurrent(0), 2) & ":" & Num(OutputCurrent(1), 2) & ":" &
            Num(OutputCurrent(2), 2) & ":" & Num(OutputCurrent(3), 2) & ":" &
            Num(DewCurrent(0), 2) & ":" & Num(DewCurrent(1), 2) & ":" & Num(DewCurrent(2), 2)
    End Function

    Private Function StatusPS() As String
        Dim hours As Double = lastTick / 3600.0
        Dim average As Double = If(hours > 0, ampHours / hours, TotalAmps())
        Return "PS:" & Num(average, 2) & ":" & Num(ampHours, 4) & ":" & Num(wattHours, 4) & ":" &
            CLng(Math.Floor(clock.Elapsed.TotalMilliseconds))
    End Function

    ' XS:code or XS:code#value; every reply is XS:404 while the module is not attached.
    Private Function ExternalStepper(body As String) As String
        If Not XsAttached Then Return "XS:404"
        Dim parts() As String = body.Split("#"c)
        Dim hasValue As Boolean = parts.Length = 2
        Dim n As Long
        If parts.Length > 2 OrElse (hasValue AndAlso Not ParseLong(parts(1), n)) Then Return "ERR"
        Select Case parts(0)
            Case "1" : If Not hasValue Then Return "XS:200#" & Bit(xsMotor.Running)
            Case "2" : If Not hasValue Then Return "XS:200#" & xsMotor.Position
            Case "3"
                If hasValue Then
                    xsMotor.MoveTo(n)
                    Return "XS:200#" & n
                End If
            Case "4"
                If hasValue Then
                    xsMotor.MoveBy(n)
                    Return "XS:200#" & n
                End If
            Case "5"
                If hasValue Then
                    xsMotor.SetPosition(n)
                    Return "XS:200#" & n
                End If
            Case "6"
                If Not hasValue Then
                    xsMotor.Halt()
                    Return "XS:200#0"
                End If
            Case "7"
                If Not hasValue Then Return "XS:200#" & xsMotor.Speed
                If n >= 1 Then
                    xsMotor.Speed = CInt(n)
                    Return "XS:200#" & n
                End If
            Case "8"
                If Not hasValue Then Return "XS:200#" & If(xsMotor.Reverse, 2, 1)
                If n = 1 OrElse n = 2 Then
                    xsMotor.Reverse = n = 2
                    Return "XS:200#" & n
                End If
            Case "9"
                If Not hasValue Then Return "XS:200#" & xsStepMode
                If n >= 1 AndAlso n <= 4 Then
                    xsStepMode = CInt(n)
                    Return "XS:200#" & n
                End If
            Case "10"
                If hasValue AndAlso n >= 0 Then
                    xsMotor.Backlash = CInt(n)
                    Return "XS:200#" & n
                End If
            Case "11" : If Not hasValue Then Return "XS:200#" & xsMotor.Backlash
        End Select
        Return "ERR"
    End Function

    ' XP:code or XP:code#value; every reply is XP:404 while the module is not attached.
    Private Function ExternalPower(body As String) As String
        If Not XpAttached Then Return "XP:404"
        Dim parts() As String = body.Split("#"c)
        Dim hasValue As Boolean = parts.Length = 2
        Dim v As Double
        If parts.Length > 2 OrElse (hasValue AndAlso Not ParseDouble(parts(1), v)) Then Return "ERR"
        Select Case parts(0)
            Case "0" : If Not hasValue Then Return "XP:200"
            Case "1"
                If hasValue AndAlso (parts(1) = "0" OrElse parts(1) = "1") Then
                    xpOutputA = parts(1) = "1"
                    Return "XP:200#" & parts(1)
                End If
            Case "2"
                If Not hasValue Then Return "XP:200#" & Num(xpVolts, 2)
                If parts(1) = "99" Then Return "XP:200#" & Bit(xpOutputA)
                xpVolts = v
                Return "XP:200#" & Num(v, 2)
            Case "3" : If Not hasValue Then Return "XP:200#" & Num(XpMilliamps(), 0)
            Case "4"
                If Not hasValue Then
                    xpRelayPulses += 1
                    Return "XP:200#1"
                End If
        End Select
        Return "ERR"
    End Function

End Class
