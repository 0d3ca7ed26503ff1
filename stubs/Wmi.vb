' STAND-IN for Windows Management Instrumentation (WMI), which is a Windows service and is not
' here. Compiled only off Windows (see Copywriter.vbproj). Being a module in the program's own
' namespace, its GetObject is found before Microsoft.VisualBasic's, so Module4's
' GetObject("WinMgmts:") reaches it unchanged. It answers the one query the program makes,
' InstancesOf("Win32_Processor"), with this machine's processor as /proc/cpuinfo describes it.
Imports System.IO

Module WmiStandIn

    ' CPUID leaf 1 EDX feature bits, by the names /proc/cpuinfo gives them (bit 0 first).
    Private ReadOnly EdxFlags As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName Is Nothing OrElse Not PathName.StartsWith("WinMgmts:", StringComparison.OrdinalIgnoreCase) Then
            Return Interaction.GetObject(PathName, [Class])
        End If
        Return New WmiService()
    End Function

    Public Class WmiService
        Public Function InstancesOf(ByVal WmiClass As String) As Object
            Dim found As New List(Of Object)
            If String.Equals(WmiClass, "Win32_Processor", StringComparison.OrdinalIgnoreCase) Then
                found.Add(New Win32Processor(File.ReadAllLines("/proc/cpuinfo")))
            End If
            Return found
        End Function
    End Class

    Public Class Win32Processor
        Public ReadOnly Property ProcessorID As String

        ''' <summary>Builds the 16 hex digits Windows reports from the first processor's fields.</summary>
        Public Sub New(ByVal cpuinfo As String())
            Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each line As String In cpuinfo
                Dim colon As Integer = line.IndexOf(":"c)
                If line.Trim() = "" AndAlso fields.Count > 0 Then Exit For
                If colon > 0 AndAlso Not fields.ContainsKey(line.Substring(0, colon).Trim()) Then
                    fields.Add(line.Substring(0, colon).Trim(), line.Substring(colon + 1).Trim())
                End If
            Next
            If fields.ContainsKey("flags") Then
                ' x86: the feature word (EDX), then the signature (EAX) from family, model, stepping.
                Dim edx As UInteger = 0
                Dim names As New HashSet(Of String)(fields("flags").Split(" "c))
                For bit As Integer = 0 To 31
                    If EdxFlags(bit) <> "" AndAlso names.Contains(EdxFlags(bit)) Then edx = edx Or (1UI << bit)
                Next
                Dim family As Integer = CInt(fields("cpu family"))
                Dim model As Integer = CInt(fields("model"))
                Dim baseFamily As Integer = Math.Min(family, 15)
                Dim eax As UInteger = CUInt(CInt(fields("stepping")) Or ((model And 15) << 4) Or (baseFamily << 8) Or ((model >> 4) << 16) Or ((family - baseFamily) << 20))
                ProcessorID = edx.ToString("X8") & eax.ToString("X8")
            ElseIf fields.ContainsKey("CPU implementer") Then
                ' Arm: the main ID register from implementer, variant, part and revision.
                Dim midr As UInteger = (Convert.ToUInt32(fields("CPU implementer"), 16) << 24) Or (Convert.ToUInt32(fields("CPU variant"), 16) << 20) Or (15UI << 16) Or (Convert.ToUInt32(fields("CPU part"), 16) << 4) Or CUInt(fields("CPU revision"))
                ProcessorID = midr.ToString("X16")
            Else
                ProcessorID = ""
            End If
        End Sub
    End Class

End Module
