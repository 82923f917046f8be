' Stands in for Windows Management Instrumentation (System.Management) where there is none, as
' under Mono on Linux: the classes Win32_Processor and Win32_ComputerSystem, read from
' /proc/cpuinfo and /sys/devices/system/cpu.
Namespace Global.System.Management

    ''' <summary>Runs a query of the form "SELECT * FROM class".</summary>
    Public Class ManagementObjectSearcher
        Private ReadOnly className As String

        Public Sub New(ByVal queryString As String)
            className = queryString.Substring(queryString.LastIndexOf(" "c) + 1)
        End Sub

        Public Function [Get]() As List(Of ManagementObject)
            Return New WmiService().InstancesOf(className)
        End Function
    End Class

    ''' <summary>One instance of a class; its property names are read in any letter case.</summary>
    Public Class ManagementObject
        Private ReadOnly properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal ParamArray nameValuePairs() As Object)
            For i = 0 To nameValuePairs.Length - 1 Step 2
                properties.Add(CStr(nameValuePairs(i)), nameValuePairs(i + 1))
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property

        ''' <summary>Read late-bound, as a script reads a property of an instance that GetObject("WinMgmts:") gave.</summary>
        Public ReadOnly Property CurrentClockSpeed As Object
            Get
                Return properties("CurrentClockSpeed")
            End Get
        End Property
    End Class

    ''' <summary>The service that GetObject("WinMgmts:") answers with.</summary>
    Public Class WmiService

        Public Function InstancesOf(ByVal className As String) As List(Of ManagementObject)
            Dim processors = PhysicalProcessors()
            Select Case className.ToLowerInvariant()
                Case "win32_processor"
                    Return processors.Select(Function(p) New ManagementObject(
                        "Name", If(Find(p, "model name"), If(Find(p, "Hardware"), "")),
                        "NumberOfCores", CInt(If(Find(p, "cpu cores"), CStr(p.Count))),
                        "CurrentClockSpeed", ClockSpeed(p))).ToList()
                Case "win32_computersystem"
                    Return New List(Of ManagementObject) From {New ManagementObject("NumberOfProcessors", processors.Count)}
            End Select
            Throw New NotSupportedException("This stand-in for WMI has no class " & className & ".")
        End Function

        ''' <summary>
        ''' The entries of /proc/cpuinfo, one a logical processor, grouped by "physical id"; where
        ''' no processor is named (as on Arm) they all belong to one.
        ''' </summary>
        Private Shared Function PhysicalProcessors() As List(Of List(Of Dictionary(Of String, String)))
            Dim entries As New List(Of Dictionary(Of String, String))
            For Each line In File.ReadAllLines("/proc/cpuinfo")
                Dim colon = line.IndexOf(":"c)
                Dim key = If(colon < 0, "", line.Substring(0, colon).Trim())
                If key = "processor" Then entries.Add(New Dictionary(Of String, String))
                If key <> "" AndAlso entries.Count > 0 Then entries.Last()(key) = line.Substring(colon + 1).Trim()
            Next
            Return entries.GroupBy(Function(e) Find({e}, "physical id")).Select(Function(g) g.ToList()).ToList()
        End Function

        Private Shared Function Find(ByVal entries As IEnumerable(Of Dictionary(Of String, String)), ByVal key As String) As String
            Return entries.Where(Function(e) e.ContainsKey(key)).Select(Function(e) e(key)).FirstOrDefault()
        End Function

        ''' <summary>In MHz, a whole number: from "cpu MHz", else from cpufreq, else 0.</summary>
        Private Shared Function ClockSpeed(ByVal processor As List(Of Dictionary(Of String, String))) As Integer
            Dim mhz = Find(processor, "cpu MHz")
            If mhz IsNot Nothing Then Return CInt(Math.Round(Double.Parse(mhz, CultureInfo.InvariantCulture)))
            Dim khz = "/sys/devices/system/cpu/cpu" & Find(processor, "processor") & "/cpufreq/scaling_cur_freq"
            If File.Exists(khz) Then Return CInt(Math.Round(Double.Parse(File.ReadAllText(khz).Trim(), CultureInfo.InvariantCulture) / 1000))
            Return 0
        End Function
    End Class
End Namespace
