' Stand-in for the WMI classes of System.Management, built into the program off Windows,
' where Mono's ManagementObjectSearcher.Get throws NotImplementedException.
' Only the members the forms use. It answers the two queries they make from this machine:
' Win32_processor.ProcessorID from /proc/cpuinfo (the x86 signature or the Arm MIDR, upper-case hex),
' Win32_BaseBoard.SerialNumber from /sys/class/dmi/id/board_serial, else /etc/machine-id.
Namespace Global.System.Management
    Public Class ManagementClass
        ''' <summary>
        ''' The path is ignored, while the real ManagementClass binds to the WMI class it names.
        ''' </summary>
        Public Sub New(path As String)
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(name As String, value As Object)
            properties(name) = value
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(queryString As String)
            query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection()
            ' Only the text after the last " from " is read, so a WHERE clause makes the name
            ' match neither class and gives an empty collection, where WMI would filter; the
            ' selected properties are ignored too.
            Dim className As String = query.Substring(query.ToLowerInvariant().LastIndexOf(" from ") + 6).Trim()
            Dim value As String
            If className.Equals("Win32_processor", StringComparison.OrdinalIgnoreCase) Then
                value = ProcessorId()
                If value IsNot Nothing Then found.Add(New ManagementObject("ProcessorID", value))
            ElseIf className.Equals("Win32_BaseBoard", StringComparison.OrdinalIgnoreCase) Then
                value = ReadTrimmed("/sys/class/dmi/id/board_serial")
                If value Is Nothing Then value = ReadTrimmed("/etc/machine-id")
                If value IsNot Nothing Then found.Add(New ManagementObject("SerialNumber", value))
            End If
            Return found
        End Function

        Private Shared Function ReadTrimmed(path As String) As String
            Try
                Dim text As String = IO.File.ReadAllText(path).Trim()
                If text <> "" Then Return text
            Catch ex As Exception
            End Try
            Return Nothing
        End Function

        ' The x86 CPUID signature (family, model, stepping) or the Arm MIDR, from the first processor in /proc/cpuinfo.
        Private Shared Function ProcessorId() As String
            Dim info As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Dim cpuinfo As String = ReadTrimmed("/proc/cpuinfo")
            If cpuinfo Is Nothing Then Return Nothing
            For Each line As String In cpuinfo.Split(ControlChars.Lf)
                Dim colon As Integer = line.IndexOf(":"c)
                If colon < 0 Then Continue For
                Dim key As String = line.Substring(0, colon).Trim()
                Dim text As String = line.Substring(colon + 1).Trim()
                Dim number As Integer
                If text.StartsWith("0x") Then
                    number = Convert.ToInt32(text.Substring(2), 16)
                ElseIf Not Integer.TryParse(text, number) Then
                    Continue For
                End If
                If Not info.ContainsKey(key) Then info(key) = number
            Next
            If info.ContainsKey("cpu family") AndAlso info.ContainsKey("model") Then
                Dim family As Integer = info("cpu family")
                Dim model As Integer = info("model")
                Dim stepping As Integer = If(info.ContainsKey("stepping"), info("stepping"), 0)
                Dim signature As Integer = stepping Or ((model And &HF) << 4) Or (Math.Min(family, &HF) << 8) Or
                    (((model >> 4) And &HF) << 16) Or (Math.Max(family - &HF, 0) << 20)
                Return signature.ToString("X8")
            End If
            If info.ContainsKey("CPU implementer") AndAlso info.ContainsKey("CPU part") Then
                Dim midr As Long = (CLng(info("CPU implementer")) << 24) Or
                    (If(info.ContainsKey("CPU variant"), info("CPU variant"), 0) << 20) Or (&HF << 16) Or
                    (info("CPU part") << 4) Or If(info.ContainsKey("CPU revision"), info("CPU revision"), 0)
                Return midr.ToString("X8")
            End If
            Return Nothing
        End Function
    End Class
End Namespace
