' Stand-in for the framework's System.Management, for Mono, whose WMI classes throw
' NotImplementedException. It holds only the members that Module2.GetWmiDeviceSingleValue calls,
' and knows one WMI class: Win32_Processor, whose ProcessorID it reads from /proc/cpuinfo.
Imports System.Collections.Generic

Public Class ManagementClass
    Private ReadOnly className As String

    Public Sub New(ByVal path As String)
        className = path
    End Sub

    Public Function GetInstances() As ManagementObjectCollection
        Dim instances As New ManagementObjectCollection()
        If className = "Win32_Processor" Then
            Dim processor As New ManagementObject()
            processor.Properties("ProcessorID") = ProcessorID()
            instances.Add(processor)
        End If
        Return instances
    End Function

    ' The names Linux gives the bits of CPUID leaf 1's EDX register, bit 0 first.
    Private Shared ReadOnly EdxFlags() As String = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

    ' As on Windows: on x86 the feature bits (EDX) and the signature (EAX) of CPUID leaf 1, on Arm the Main ID Register.
    Private Shared Function ProcessorID() As String
        Dim info As New Dictionary(Of String, String)
        For Each line As String In Global.System.IO.File.ReadAllLines("/proc/cpuinfo")
            Dim colon As Integer = line.IndexOf(":"c)
            If colon <= 0 Then Continue For
            Dim key As String = line.Substring(0, colon).Trim()
            If Not info.ContainsKey(key) Then info(key) = line.Substring(colon + 1).Trim()
        Next
        If info.ContainsKey("flags") Then
            Dim flags() As String = info("flags").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim edx As Long = 0
            For bit As Integer = 0 To 31
                If Array.IndexOf(flags, EdxFlags(bit)) >= 0 Then edx = edx Or (1L << bit)
            Next
            Dim family As Long = CLng(Val(info("cpu family")))
            Dim model As Long = CLng(Val(info("model")))
            Dim baseFamily As Long = Math.Min(family, 15)
            Dim eax As Long = CLng(Val(info("stepping"))) Or ((model And 15) << 4) Or (baseFamily << 8) Or ((model >> 4) << 16) Or ((family - baseFamily) << 20)
            Return edx.ToString("X8") & eax.ToString("X8")
        End If
        Dim midr As Long = (Convert.ToInt64(info("CPU implementer"), 16) << 24) Or (Convert.ToInt64(info("CPU variant"), 16) << 20) Or (15L << 16) Or (Convert.ToInt64(info("CPU part"), 16) << 4) Or CLng(Val(info("CPU revision")))
        Return midr.ToString("X16")
    End Function
End Class

Public Class ManagementObjectCollection
    Inherits List(Of ManagementObject)
End Class

Public Class ManagementObject
    Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Return Properties(propertyName)
        End Get
    End Property
End Class
