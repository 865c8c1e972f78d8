Imports System.IO

' Stand-in for WMI (System.Management), which does not run here: the members that the suite
' calls, answering with this machine's own values read from Linux.
'   win32_logicaldisk.deviceid="C:"  VolumeSerialNumber  the root file system's id (statfs)
'   Win32_PhysicalMedia               SerialNumber        each disk's serial from /sys/block
'   Win32_Processor                   ProcessorId         CPUID feature bits and signature from /proc/cpuinfo
Namespace Global.System.Management
    Public Class ManagementObject
        Private ReadOnly path As String
        Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(path As String)
            Me.path = path
        End Sub

        Friend Sub New(values As Dictionary(Of String, Object))
            Me.values = values
        End Sub

        ' Reads the object that the path names.
        Public Sub [Get]()
            If path.ToLowerInvariant().StartsWith("win32_logicaldisk") Then
                Dim p As New Process With {.StartInfo = New ProcessStartInfo("stat", "-f -c %i /") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
                p.Start()
                Dim id = p.StandardOutput.ReadToEnd().Trim().ToUpperInvariant()
                p.WaitForExit()
                values("VolumeSerialNumber") = id.Substring(Math.Max(0, id.Length - 8))
            End If
        End Sub

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                ' A property that was never read throws KeyNotFoundException here, whereas
                ' System.Management throws ManagementException.
                Return values(name)
            End Get
        End Property
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(query As String)
            Me.query = query
        End Sub

        Private Shared ReadOnly edxFlags As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

        ''' <summary>
        ''' Gives a List rather than a ManagementObjectCollection, and a query naming neither class
        ''' yields an empty list instead of being run by WMI.
        ''' </summary>
        Public Function [Get]() As List(Of ManagementObject)
            Dim found As New List(Of ManagementObject)
            If query.ToLowerInvariant().Contains("win32_physicalmedia") Then
                For Each disk In Directory.GetDirectories("/sys/block").Where(Function(d) File.Exists(Path.Combine(d, "serial")) OrElse File.Exists(Path.Combine(d, "device", "serial")))
                    Dim serial = If(File.Exists(Path.Combine(disk, "serial")), Path.Combine(disk, "serial"), Path.Combine(disk, "device", "serial"))
                    found.Add(New ManagementObject(New Dictionary(Of String, Object) From {{"SerialNumber", File.ReadAllText(serial).Trim()}}))
                Next
            ElseIf query.ToLowerInvariant().Contains("win32_processor") Then
                Dim info = File.ReadAllLines("/proc/cpuinfo").TakeWhile(Function(l) l.Trim() <> "").Where(Function(l) l.Contains(":")).ToDictionary(Function(l) l.Split(":"c)(0).Trim(), Function(l) l.Substring(l.IndexOf(":"c) + 1).Trim())
                Dim family = CInt(info("cpu family")), model = CInt(info("model")), stepping = CInt(info("stepping"))
                Dim eax = stepping Or ((model And 15) << 4) Or (Math.Min(family, 15) << 8) Or ((model >> 4) << 16) Or (Math.Max(family - 15, 0) << 20)
                Dim flags = info("flags").Split(" "c)
                Dim edx = 0L
                For bit = 0 To 31
                    If edxFlags(bit) <> "" AndAlso flags.Contains(edxFlags(bit)) Then edx = edx Or (1L << bit)
                Next
                found.Add(New ManagementObject(New Dictionary(Of String, Object) From {{"ProcessorId", edx.ToString("X8") & eax.ToString("X8")}}))
            End If
            Return found
        End Function
    End Class
End Namespace
