' Stand-in for System.Management (WMI): ManagementClass, ManagementObjectCollection and
' ManagementObject, only as far as Xpire calls them. The one class known is "Win32_Processor",
' with one instance whose "ProcessorId" is made from this machine's processor (on Linux from
' /proc/cpuinfo, laid out as Windows shows it: feature bits EDX then signature EAX, 16 hex
' digits), so it is the same on every run on the same machine.
Imports System.Collections
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace System.Management

    ''' <summary>
    ''' Builds WMI-style objects without querying WMI: GetInstances drops any namespace prefix up to
    ''' the last colon and accepts only Win32_Processor, compared case-insensitively, returning one
    ''' object whose only property is ProcessorId, computed afresh on each call; any other class
    ''' throws NotSupportedException, where real System.Management would query WMI for it.
    ''' </summary>
    Public Class ManagementClass
        Private ReadOnly _path As String

        Public Sub New(path As String)
            _path = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim name As String = If(_path, "")
            Dim colon As Integer = name.LastIndexOf(":"c)
            If colon >= 0 Then name = name.Substring(colon + 1)
            If String.Equals(name, "Win32_Processor", StringComparison.OrdinalIgnoreCase) Then
                Return New ManagementObjectCollection(New ManagementObject() {Processor.Instance()})
            End If
            Throw New NotSupportedException("This System.Management stand-in knows only Win32_Processor, not '" & _path & "'.")
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly _items As ManagementObject()

        Friend Sub New(items As ManagementObject())
            _items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Length
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly _properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(properties As IDictionary(Of String, Object))
            For Each kv In properties
                _properties(kv.Key) = kv.Value
            Next
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Dim value As Object = Nothing
                If _properties.TryGetValue(propertyName, value) Then Return value
                ' A missing property throws ArgumentException here, whereas the real
                ' ManagementObject reports it as a ManagementException with status NotFound.
                Throw New ArgumentException("Not found: no property '" & propertyName & "'.", NameOf(propertyName))
            End Get
        End Property
    End Class

    Friend Module Processor

        Function Instance() As ManagementObject
            Return New ManagementObject(New Dictionary(Of String, Object) From {{"ProcessorId", ProcessorId()}})
        End Function

        ' The CPUID leaf 1 EDX feature bits, named as /proc/cpuinfo names them (Nothing: reserved).
        Private ReadOnly EdxFlags As String() = {
            "fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", Nothing, "sep",
            "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", Nothing, "dts", "acpi", "mmx",
            "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

        Private Function ProcessorId() As String
            Dim info As Dictionary(Of String, String) = CpuInfo()
            Dim family, model, stepping As Integer
            Dim flags As String = Nothing
            If info.TryGetValue("flags", flags) AndAlso
               Integer.TryParse(Value(info, "cpu family"), family) AndAlso
               Integer.TryParse(Value(info, "model"), model) AndAlso
               Integer.TryParse(Value(info, "stepping"), stepping) Then
                Dim present As New HashSet(Of String)(flags.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries))
                Dim edx As UInteger = 0
                For bit As Integer = 0 To 31
                    If EdxFlags(bit) IsNot Nothing AndAlso present.Contains(EdxFlags(bit)) Then edx = edx Or (1UI << bit)
                Next
                Dim baseFamily As Integer = Math.Min(family, &HF)
                Dim extFamily As Integer = Math.Max(family - &HF, 0)
                Dim eax As UInteger = CUInt((stepping And &HF) Or ((model And &HF) << 4) Or (baseFamily << 8) Or
                                            (((model >> 4) And &HF) << 16) Or ((extFamily And &HFF) << 20))
                Return edx.ToString("X8") & eax.ToString("X8")
            End If
            ' No x86 signature (another architecture, or no /proc): a stable digest of what there is.
            Dim source As New StringBuilder()
            For Each k As String In New String() {"vendor_id", "model name", "CPU implementer", "CPU part", "CPU variant", "CPU revision", "Hardware", "Serial"}
                source.Append(k).Append("=").Append(Value(info, k)).Append(";")
            Next
            source.Append(Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER"))
            source.Append(ReadOrEmpty("/etc/machine-id").Trim())
            Using md5 As MD5 = MD5.Create()
                Dim digest As Byte() = md5.ComputeHash(Encoding.UTF8.GetBytes(source.ToString()))
                Return BitConverter.ToString(digest, 0, 8).Replace("-", "")
            End Using
        End Function

        Private Function Value(info As Dictionary(Of String, String), key As String) As String
            Dim v As String = Nothing
            Return If(info.TryGetValue(key, v), v, "")
        End Function

        ' The first processor's block of /proc/cpuinfo, as key -> value.
        Private Function CpuInfo() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.Ordinal)
            For Each line As String In ReadOrEmpty("/proc/cpuinfo").Split(ControlChars.Lf)
                Dim colon As Integer = line.IndexOf(":"c)
                If colon < 0 Then Continue For
                Dim key As String = line.Substring(0, colon).Trim()
                If Not result.ContainsKey(key) Then result(key) = line.Substring(colon + 1).Trim()
            Next
            Return result
        End Function

        Private Function ReadOrEmpty(path As String) As String
            Try
                Return If(File.Exists(path), File.ReadAllText(path), "")
            Catch ex As IOException
                Return ""
            Catch ex As UnauthorizedAccessException
                Return ""
            End Try
        End Function

    End Module

End Namespace
