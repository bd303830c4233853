' Stand-in for WMI, which Mono cannot reach (GetObject("winmgmts:...") needs COM monikers).
' It answers Win32_processor with this machine's processors, read from /proc/cpuinfo; every
' other GetObject call goes on to Visual Basic's own.
Imports System.Globalization
Imports System.IO

Namespace Özel_Ders_Takip_Büro

    Public Module WmiGetObject
        Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
            If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
                Return New WmiServices
            End If
            Return Interaction.GetObject(PathName, [Class])
        End Function
    End Module

    Public Class WmiServices
        ' CPUID leaf 1 EDX bits as /proc/cpuinfo names them; "" for the reserved bits.
        Private Shared ReadOnly EdxFlags() As String = Split("fpu vme de pse tsc msr pae mce cx8 apic  sep mtrr pge mca cmov pat pse36 pn clflush  dts acpi mmx fxsr sse sse2 ss ht tm ia64 pbe", " ")

        Public Function ExecQuery(ByVal query As String) As Object
            If InStr(query, "Win32_processor", CompareMethod.Text) = 0 Then Throw New NotSupportedException(query)
            Dim processors As New List(Of WmiProcessor)
            For Each block In File.ReadAllText("/proc/cpuinfo").Split(New String() {vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each line In block.Split(ChrW(10))
                    Dim colon = line.IndexOf(":"c)
                    If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                If fields.ContainsKey("processor") Then processors.Add(New WmiProcessor With {.ProcessorId = ProcessorId(fields)})
            Next
            Return processors
        End Function

        ' x86: the feature bits (EDX) and the signature (EAX) of CPUID leaf 1, as Windows shows them.
        ' Arm: the main ID register (MIDR) built from its fields.
        Private Shared Function ProcessorId(ByVal f As Dictionary(Of String, String)) As String
            If f.ContainsKey("cpu family") Then
                Dim family = CInt(f("cpu family")), model = CInt(f("model")), stepping = CInt(f("stepping"))
                Dim eax As Long = (stepping And &HF) Or ((model And &HF) << 4) Or (Math.Min(family, 15) << 8) Or ((model >> 4) << 16)
                If family > 15 Then eax = eax Or (CLng(family - 15) << 20)
                Dim edx As Long = 0
                Dim flags = " " & If(f.ContainsKey("flags"), f("flags"), "") & " "
                For bit = 0 To EdxFlags.Length - 1
                    If EdxFlags(bit) <> "" AndAlso flags.Contains(" " & EdxFlags(bit) & " ") Then edx = edx Or (1L << bit)
                Next
                Return edx.ToString("X8") & eax.ToString("X8")
            End If
            Dim midr As Long = (Number(f, "CPU implementer") << 24) Or ((Number(f, "CPU variant") And &HF) << 20) Or ((Number(f, "CPU architecture") And &HF) << 16) Or ((Number(f, "CPU part") And &HFFF) << 4) Or (Number(f, "CPU revision") And &HF)
            Return midr.ToString("X16")
        End Function

        Private Shared Function Number(ByVal f As Dictionary(Of String, String), ByVal key As String) As Long
            If Not f.ContainsKey(key) Then Return 0
            Dim text = f(key)
            If text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Long.Parse(text.Substring(2), NumberStyles.HexNumber)
            Return CLng(Val(text))
        End Function
    End Class

    Public Class WmiProcessor
        Public Property ProcessorId As String
    End Class

End Namespace
