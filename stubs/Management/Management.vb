' Stands in for Windows WMI (System.Management), which Mono does not implement: the members the
' program uses to list serial devices. Get() evaluates
'     SELECT * FROM Win32_PnPEntity [WHERE <property> LIKE '<pattern>']
' over the devices that are plugged in. A device is plugged in while the device stand-in
' (stubs/device.sh) runs: it keeps a file <serial>.entity of Key=Value lines (DeviceID,
' PNPDeviceID, Name, Pid) in the folder $UPB_WMI_DIR (default /tmp/upb-wmi); an entry whose Pid
' no longer runs is left out.

Namespace System.Management

    Public Class ManagementException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly properties As Dictionary(Of String, String)

        Friend Sub New(properties As Dictionary(Of String, String))
            Me.properties = properties
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Dim value As String = Nothing
                If properties.TryGetValue(propertyName, value) Then Return value
                Throw New ManagementException("Not found")
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly items As List(Of ManagementObject)

        Friend Sub New(items As List(Of ManagementObject))
            Me.items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly scope As String
        Private ReadOnly query As String

        Private Shared ReadOnly Wql As New Regex(
            "^\s*SELECT\s+\*\s+FROM\s+(\w+)(?:\s+WHERE\s+(\w+)\s+LIKE\s+'((?:[^'\\]|\\.)*)')?\s*$",
            RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        Public Sub New(scope As String, query As String)
            Me.scope = scope
            Me.query = query
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim m As Match = Wql.Match(If(query, ""))
            If Not m.Success Then Throw New ManagementException("Invalid query")
            If Not String.Equals(m.Groups(1).Value, "Win32_PnPEntity", StringComparison.OrdinalIgnoreCase) Then
                Throw New ManagementException("Invalid class")
            End If

            Dim condition As Regex = Nothing
            Dim propertyName As String = m.Groups(2).Value
            If m.Groups(2).Success Then condition = LikePattern(Unescape(m.Groups(3).Value))

            Dim found As New List(Of ManagementObject)
            For Each entity As Dictionary(Of String, String) In PluggedIn()
                If condition IsNot Nothing Then
                    Dim value As String = Nothing
                    If Not entity.TryGetValue(propertyName, value) OrElse Not condition.IsMatch(value) Then Continue For
                End If
                found.Add(New ManagementObject(entity))
            Next
            Return New ManagementObjectCollection(found)
        End Function

        ' A WQL string literal: a backslash takes the next character as it is, so \\ is one backslash.
        Private Shared Function Unescape(literal As String) As String
            Return Regex.Replace(literal, "\\(.)", "$1", RegexOptions.Singleline)
        End Function

        ' LIKE: % is any run of characters, _ is one character, case-insensitive.
        Private Shared Function LikePattern(pattern As String) As Regex
            Dim sb As New StringBuilder("^")
            For Each ch As Char In pattern
                If ch = "%"c Then
                    sb.Append(".*")
                ElseIf ch = "_"c Then
                    sb.Append(".")
                Else
                    sb.Append(Regex.Escape(ch.ToString()))
                End If
            Next
            sb.Append("$")
            Return New Regex(sb.ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function

        ' The registered devices whose stand-in process still runs.
        Private Shared Function PluggedIn() As List(Of Dictionary(Of String, String))
            Dim folder As String = Environment.GetEnvironmentVariable("UPB_WMI_DIR")
            If String.IsNullOrEmpty(folder) Then folder = "/tmp/upb-wmi"
            Dim entities As New List(Of Dictionary(Of String, String))
            If Not Directory.Exists(folder) Then Return entities

            Dim files() As String = Directory.GetFiles(folder, "*.entity")
            Array.Sort(files, StringComparer.Ordinal)
            For Each file As String In files
                Dim entity As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Try
                    For Each line As String In IO.File.ReadAllLines(file)
                        Dim equals As Integer = line.IndexOf("="c)
                        If equals > 0 Then entity(line.Substring(0, equals)) = line.Substring(equals + 1)
                    Next
                Catch ex As IOException
                    Continue For
                End Try
                Dim pidText As String = Nothing
                Dim pid As Integer
                If Not entity.TryGetValue("Pid", pidText) OrElse Not Integer.TryParse(pidText, pid) Then Continue For
                If Not Running(pid) Then Continue For
                entities.Add(entity)
            Next
            Return entities
        End Function

        ' The process exists and has not ended (a zombie waiting to be reaped has ended).
        Private Shared Function Running(pid As Integer) As Boolean
            Try
                Dim stat As String = IO.File.ReadAllText("/proc/" & pid & "/stat")
                Return Not stat.Substring(stat.LastIndexOf(")"c) + 1).TrimStart().StartsWith("Z")
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
