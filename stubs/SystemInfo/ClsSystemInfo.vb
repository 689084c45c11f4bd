' Stand-in for the SystemInfo library's ClsSystemInfo, which read the processor id and the motherboard serial number
' through WMI (Windows only; Mono's System.Management does not run queries). Here both come from what Linux exposes,
' the same on every run of the same machine:
' - processor: like WMI's ProcessorId, 16 hex digits: the CPUID feature bits (EDX of leaf 1, rebuilt from the flags of
'   /proc/cpuinfo) and the CPUID signature (from cpu family / model / stepping); else its "Serial" line; else the
'   machine name.
' - motherboard: /sys/class/dmi/id/board_serial, else product_uuid, else the machine id (/etc/machine-id,
'   /var/lib/dbus/machine-id), else the machine name.
Imports System.IO

Public Class ClsSystemInfo

    ' Flags of /proc/cpuinfo by their bit in EDX of CPUID leaf 1 ("" = a bit with no flag).
    Private Shared ReadOnly EdxFlags As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "",
        "sep", "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2",
        "ss", "ht", "tm", "ia64", "pbe"}

    Public Function GetProcessorSerialNumber() As String
        Dim info As Dictionary(Of String, String) = FirstProcessor()
        If info.ContainsKey("flags") AndAlso info.ContainsKey("cpu family") AndAlso info.ContainsKey("model") Then
            Dim flags As New HashSet(Of String)(info("flags").Split(" "c))
            Dim edx As UInteger = 0
            For bit As Integer = 0 To EdxFlags.Length - 1
                If EdxFlags(bit) <> "" AndAlso flags.Contains(EdxFlags(bit)) Then edx = edx Or (1UI << bit)
            Next
            Dim family As UInteger = CUInt(Val(info("cpu family")))
            Dim model As UInteger = CUInt(Val(info("model")))
            Dim stepping As UInteger = If(info.ContainsKey("stepping"), CUInt(Val(info("stepping"))), 0UI)
            Dim baseFamily As UInteger = Math.Min(family, 15UI)
            Dim eax As UInteger = (stepping And 15UI) Or ((model And 15UI) << 4) Or (baseFamily << 8) Or
                (((model >> 4) And 15UI) << 16) Or (((family - baseFamily) And 255UI) << 20)
            Return edx.ToString("X8") & eax.ToString("X8")
        End If
        If info.ContainsKey("Serial") Then Return info("Serial")
        Return Environment.MachineName
    End Function

    Public Function GetMotherboardSerialNumber() As String
        For Each path As String In {"/sys/class/dmi/id/board_serial", "/sys/class/dmi/id/product_uuid", "/etc/machine-id", "/var/lib/dbus/machine-id"}
            Try
                Dim text As String = File.ReadAllText(path).Trim()
                If text <> "" Then Return text
            Catch ex As Exception
            End Try
        Next
        Return Environment.MachineName
    End Function

    ' The "name : value" lines of /proc/cpuinfo up to the first blank line (the first processor), plus a later
    ' "Serial" line (ARM boards list it after the processors).
    Private Shared Function FirstProcessor() As Dictionary(Of String, String)
        Dim info As New Dictionary(Of String, String)
        Dim first As Boolean = True
        Try
            For Each line As String In File.ReadAllLines("/proc/cpuinfo")
                If line.Trim() = "" Then first = False
                Dim colon As Integer = line.IndexOf(":"c)
                If colon < 0 Then Continue For
                Dim name As String = line.Substring(0, colon).Trim()
                If (first OrElse name = "Serial") AndAlso Not info.ContainsKey(name) Then info(name) = line.Substring(colon + 1).Trim()
            Next
        Catch ex As Exception
        End Try
        Return info
    End Function

End Class
