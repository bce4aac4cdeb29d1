' Stand-in for the environment variable PROCESSOR_IDENTIFIER, which Windows sets for every process
' and Linux does not; GetProcessingResources reads it as the processor's description. The start
' sets it, where the machine has none, from the first processor of /proc/cpuinfo.
Module ProcessorIdentifier

    ''' <summary>
    ''' In the form Windows gives it: the architecture, then family, model and stepping, then the
    ''' vendor ("AMD64 Family 23 Model 49 Stepping 0, AuthenticAMD"). An Arm processor gives its
    ''' architecture, part (hex) and variant and revision ("ARMv8 (64-bit) Family 8 Model D0C
    ''' Revision 301, ARM").
    ''' </summary>
    Public Sub SetProcessorIdentifier()
        If Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER") <> "" Then Return
        Dim lstCpus = Global.System.Management.ManagementObjectSearcher.ReadCpuInfo()
        If lstCpus.Count = 0 Then Return
        Dim dicCpu = lstCpus(0)
        Dim Field = Function(pszName As String) If(dicCpu.ContainsKey(pszName), dicCpu(pszName), "0")
        Dim pszIdentifier As String
        If dicCpu.ContainsKey("vendor_id") Then
            Dim pszArchitecture = If(Not Environment.Is64BitOperatingSystem, "x86", If(Field("vendor_id") = "GenuineIntel", "Intel64", "AMD64"))
            pszIdentifier = pszArchitecture & " Family " & Field("cpu family") & " Model " & Field("model") & " Stepping " & Field("stepping") & ", " & Field("vendor_id")
        Else
            pszIdentifier = "ARMv" & Field("CPU architecture") & If(Environment.Is64BitOperatingSystem, " (64-bit)", "") &
                            " Family " & Field("CPU architecture") & " Model " & Hex(Convert.ToInt32(Field("CPU part"), 16)) &
                            " Revision " & Hex(Convert.ToInt32(Field("CPU variant"), 16) << 8 Or CInt(Field("CPU revision"))) & ", ARM"
        End If
        Environment.SetEnvironmentVariable("PROCESSOR_IDENTIFIER", pszIdentifier)
    End Sub
End Module
