' Stand-in for System.Management (WMI, Windows only; Mono throws NotImplementedException): the classes that
' Register.vb queries, answered from this machine's own data. Win32_NetworkAdapterConfiguration: one instance per
' network interface (IPEnabled, MacAddress as "AA:BB:CC:DD:EE:FF"); Win32_Processor: ProcessorId from
' /proc/cpuinfo; Win32_BIOS: one instance; Win32_BaseBoard: Product from /sys/class/dmi/id/board_name.
' A property this machine lacks is an empty string, never Nothing.

Namespace System.Management

    Public Class PropertyData
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object

        Friend Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class PropertyDataCollection
        Implements Collections.IEnumerable

        Private ReadOnly byName As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(name As String, value As Object)
            byName(name) = New PropertyData(name, If(value, ""))
        End Sub

        ''' <summary>The named property; a name the class does not have is an error, as in WMI.</summary>
        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                Dim found As PropertyData = Nothing
                If Not byName.TryGetValue(propertyName, found) Then
                    Throw New ArgumentException("Not found: property " & propertyName)
                End If
                Return found
            End Get
        End Property

        Public Function GetEnumerator() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return byName.Values.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Public ReadOnly Property Properties As New PropertyDataCollection()
    End Class

    Public Class ManagementObjectCollection
        Implements Collections.IEnumerable

        Private ReadOnly objects As List(Of ManagementObject)

        Friend Sub New(objects As List(Of ManagementObject))
            Me.objects = objects
        End Sub

        Public Function GetEnumerator() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return objects.GetEnumerator()
        End Function
    End Class

    ''' <summary>A WMI class by path ("Win32_X" or "...:Win32_X").</summary>
    Public Class ManagementClass
        Private ReadOnly className As String

        Public Sub New(path As String)
            className = path.Substring(path.LastIndexOfAny({":"c, "\"c}) + 1)
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return MachineData.Instances(className)
        End Function
    End Class

    ''' <summary>A WQL query; only its class ("SELECT ... FROM Win32_X") is read.</summary>
    Public Class ManagementObjectSearcher
        Private ReadOnly className As String

        Public Sub New(queryString As String)
            Dim found = Global.System.Text.RegularExpressions.Regex.Match(queryString, "\bfrom\s*(\w+)", Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not found.Success Then Throw New ArgumentException("Invalid query: " & queryString)
            className = found.Groups(1).Value
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return MachineData.Instances(className)
        End Function
    End Class

    ''' <summary>This machine's answers to the WMI classes.</summary>
    Friend Module MachineData

        Function Instances(className As String) As ManagementObjectCollection
            Dim objects As New List(Of ManagementObject)
            Select Case className.ToLowerInvariant()
                Case "win32_networkadapterconfiguration"
                    For Each nic In Global.System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                        Dim adapter As New ManagementObject()
                        adapter.Properties.Add("IPEnabled", IsUp(nic) AndAlso HasIPv4(nic))
                        adapter.Properties.Add("MacAddress", MacAddress(nic))
                        objects.Add(adapter)
                    Next
                Case "win32_processor"
                    Dim processor As New ManagementObject()
                    processor.Properties.Add("ProcessorId", ProcessorId())
                    objects.Add(processor)
                Case "win32_bios"
                    objects.Add(New ManagementObject())
                Case "win32_baseboard"
                    Dim board As New ManagementObject()
                    board.Properties.Add("Product", Dmi("board_name"))
                    objects.Add(board)
                Case Else
                    Throw New ArgumentException("Invalid class: " & className)
            End Select
            Return New ManagementObjectCollection(objects)
        End Function

        ''' <summary>Up: the interface's IFF_UP flag (from /sys/class/net), else its operational status.</summary>
        Private Function IsUp(nic As Global.System.Net.NetworkInformation.NetworkInterface) As Boolean
            Dim flagsFile = "/sys/class/net/" & nic.Name & "/flags"
            If Global.System.IO.File.Exists(flagsFile) Then
                Try
                    Return (Convert.ToInt32(Global.System.IO.File.ReadAllText(flagsFile).Trim(), 16) And 1) = 1
                Catch ex As Exception When TypeOf ex Is Global.System.IO.IOException OrElse TypeOf ex Is FormatException
                End Try
            End If
            Return nic.OperationalStatus = Global.System.Net.NetworkInformation.OperationalStatus.Up
        End Function

        Private Function HasIPv4(nic As Global.System.Net.NetworkInformation.NetworkInterface) As Boolean
            Return nic.GetIPProperties().UnicastAddresses.Any(Function(a) a.Address.AddressFamily = Global.System.Net.Sockets.AddressFamily.InterNetwork)
        End Function

        ''' <summary>"AA:BB:CC:DD:EE:FF"; empty when the interface has no hardware address (all zero).</summary>
        Private Function MacAddress(nic As Global.System.Net.NetworkInformation.NetworkInterface) As String
            Dim bytes = nic.GetPhysicalAddress().GetAddressBytes()
            If bytes.All(Function(b) b = 0) Then Return ""
            Return String.Join(":", bytes.Select(Function(b) b.ToString("X2")))
        End Function

        Private Function Dmi(name As String) As String
            Try
                Return Global.System.IO.File.ReadAllText("/sys/class/dmi/id/" & name).Trim()
            Catch ex As Exception When TypeOf ex Is Global.System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return ""
            End Try
        End Function

        ''' <summary>As WMI gives it: CPUID leaf 1 EDX (the feature flags) and EAX (the signature) in hex, rebuilt
        ''' from the first processor in /proc/cpuinfo; empty when cpuinfo lacks family, model, stepping or flags.</summary>
        Private Function ProcessorId() As String
            Dim fields As New Dictionary(Of String, String)
            Try
                For Each line In Global.System.IO.File.ReadLines("/proc/cpuinfo")
                    If line.Trim() = "" Then
                        If fields.Count > 0 Then Exit For
                        Continue For
                    End If
                    Dim colon = line.IndexOf(":"c)
                    If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
            Catch ex As Exception When TypeOf ex Is Global.System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return ""
            End Try
            Dim family, model, stepping As Integer
            If Not (fields.ContainsKey("flags") AndAlso fields.ContainsKey("cpu family") AndAlso fields.ContainsKey("model") AndAlso fields.ContainsKey("stepping") AndAlso
                    Integer.TryParse(fields("cpu family"), family) AndAlso Integer.TryParse(fields("model"), model) AndAlso Integer.TryParse(fields("stepping"), stepping)) Then
                Return ""
            End If
            Dim baseFamily = Math.Min(family, 15)
            Dim eax As UInteger = CUInt(stepping And 15) Or CUInt((model And 15) << 4) Or CUInt(baseFamily << 8) Or
                                  CUInt(((model >> 4) And 15) << 16) Or CUInt((family - baseFamily) << 20)
            ' Linux's names of the EDX feature bits of CPUID leaf 1, bit 0 first (Nothing: a reserved bit).
            Dim edxNames = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", Nothing, "sep", "mtrr", "pge", "mca", "cmov",
                            "pat", "pse36", "pn", "clflush", Nothing, "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}
            Dim flags = New HashSet(Of String)(fields("flags").Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
            Dim edx As UInteger = 0
            For bit = 0 To 31
                If edxNames(bit) IsNot Nothing AndAlso flags.Contains(edxNames(bit)) Then edx = edx Or (1UI << bit)
            Next
            Return edx.ToString("X8") & eax.ToString("X8")
        End Function

    End Module

End Namespace
