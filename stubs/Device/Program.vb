' Stands in for the power box hardware (UPBv2) on its serial line: reads command lines from
' standard input and writes one reply line ending in CR LF to standard output for each.
' stubs/device.sh puts it behind a pseudo-terminal linked as COMn.
'
' Usage: mono UPBDevice.exe [--volts V] [--temp C] [--humidity RH] [--no-sensor]
'            [--hand-controller] [--xs] [--xp] [--overcurrent N[,N...]] [--firmware X]
' --overcurrent takes 1-4 for an output or A, B, C for a dew channel, and may be repeated.

Module Program

    Function Main(args As String()) As Integer
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture

        Dim box As New PowerBox()
        Dim i As Integer = 0
        Try
            While i < args.Length
                Select Case args(i)
                    Case "--volts" : i += 1 : box.SupplyVolts = Double.Parse(args(i), NumberStyles.Float, CultureInfo.InvariantCulture)
                    Case "--temp" : i += 1 : box.Temperature = Double.Parse(args(i), NumberStyles.Float, CultureInfo.InvariantCulture)
                    Case "--humidity" : i += 1 : box.Humidity = Double.Parse(args(i), NumberStyles.Float, CultureInfo.InvariantCulture)
                    Case "--no-sensor" : box.SensorPresent = False
                    Case "--hand-controller" : box.HandController = True
                    Case "--xs" : box.XsAttached = True
                    Case "--xp" : box.XpAttached = True
                    Case "--firmware" : i += 1 : box.Firmware = args(i)
                    Case "--overcurrent"
                        i += 1
                        For Each item As String In args(i).Split(","c)
                            Dim index As Integer = "1234ABC".IndexOf(item.Trim().ToUpperInvariant())
                            If item.Trim().Length <> 1 OrElse index < 0 Then Throw New ArgumentException("bad --overcurrent " & item)
                            box.Overcurrent(index) = True
                        Next
                    Case Else
                        Throw New ArgumentException("unknown option " & args(i))
                End Select
                i += 1
            End While
        Catch ex As Exception
            Console.Error.WriteLine("UPBDevice: " & If(TypeOf ex Is IndexOutOfRangeException, "missing value for " & args(i - 1), ex.Message))
            Return 2
        End Try

        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim buffer(255) As Byte
        Dim line As New List(Of Byte)
        Do
            Dim count As Integer = input.Read(buffer, 0, buffer.Length)
            If count <= 0 Then Exit Do
            For k As Integer = 0 To count - 1
                If buffer(k) <> 10 Then
                    line.Add(buffer(k))
                    Continue For
                End If
                Dim command As String = Encoding.ASCII.GetString(line.ToArray()).TrimEnd(ChrW(13))
                line.Clear()
                Dim reply() As Byte = Encoding.ASCII.GetBytes(box.Handle(command) & vbCrLf)
                output.Write(reply, 0, reply.Length)
                output.Flush()
            Next
        Loop
        Return 0
    End Function

End Module
