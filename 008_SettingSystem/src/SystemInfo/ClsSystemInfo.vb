' Stand-in for the SystemInfo library (hardware serial numbers, read through WMI on Windows) that
' FrmRegisteration uses for its machine fingerprint. It reads what Linux exposes instead:
' /proc/cpuinfo for the processor and /sys/class/dmi/id/board_serial for the motherboard, and
' gives "" when that is unreadable.
Imports System.IO

Namespace Global.SystemInfo

    Public Class ClsSystemInfo

        ''' <summary>
        ''' The processor id in WMI's ProcessorId form: the CPUID feature flags (EDX) and the
        ''' signature (EAX, from family, model and stepping) as sixteen hex digits, e.g.
        ''' "178BFBFF00B00F21"; "" when /proc/cpuinfo can't be read.
        ''' </summary>
        Public Function GetProcessorSerialNumber() As String
            Try
                Dim Info As New Dictionary(Of String, String)
                For Each Line As String In File.ReadAllLines("/proc/cpuinfo")
                    Dim I As Integer = Line.IndexOf(":"c)
                    If I > 0 Then
                        Dim Key As String = Line.Substring(0, I).Trim()
                        ' The first processor's block only.
                        If Info.ContainsKey(Key) Then Exit For
                        Info(Key) = Line.Substring(I + 1).Trim()
                    End If
                Next
                If Not Info.ContainsKey("cpu family") OrElse Not Info.ContainsKey("flags") Then Return ""
                Dim Family As Integer = CInt(Info("cpu family"))
                Dim Model As Integer = CInt(Info("model"))
                Dim Stepping As Integer = If(Info.ContainsKey("stepping"), CInt(Val(Info("stepping"))), 0)
                Dim BaseFamily As Integer = Math.Min(Family, 15)
                Dim Eax As Long = Stepping Or ((Model And 15) << 4) Or (BaseFamily << 8) Or ((Model >> 4) << 16) Or ((Family - BaseFamily) << 20)
                ' CPUID leaf 1 EDX bits in order; Linux lists these flags under the same names.
                Dim Bits() As String = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep",
                                        "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx",
                                        "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}
                Dim Flags As New HashSet(Of String)(Info("flags").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
                Dim Edx As Long = 0
                For B As Integer = 0 To Bits.Length - 1
                    If Bits(B) <> "" AndAlso Flags.Contains(Bits(B)) Then Edx = Edx Or (1L << B)
                Next
                Return Edx.ToString("X8") & Eax.ToString("X8")
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' The motherboard's serial number from the DMI table; "" when unreadable (it is readable
        ''' by root only, and absent in containers and some virtual machines).
        ''' </summary>
        Public Function GetMotherboardSerialNumber() As String
            Try
                Return File.ReadAllText("/sys/class/dmi/id/board_serial").Trim()
            Catch ex As Exception
                Return ""
            End Try
        End Function
    End Class
End Namespace
