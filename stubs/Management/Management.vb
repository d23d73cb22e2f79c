' Replacement for the System.Management (WMI) classes that MachineId uses, whose Mono build throws:
' Win32_LogicalDisk and Win32_Processor answered from this machine's /etc/machine-id, /proc/cpuinfo and host name.
Namespace System.Management
    Public Class ManagementObject
        Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Properties(name)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly className As String

        ''' <summary>query is "Select * From ClassName".</summary>
        Public Sub New(ByVal query As String)
            className = Trim(Mid(query, InStr(1, query, " from ", CompareMethod.Text) + 6))
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            Dim item As New ManagementObject
            Select Case LCase(className)
                Case "win32_logicaldisk"
                    ' The system volume: its serial is the machine id made when the system was installed.
                    item.Properties("VolumeName") = ""
                    item.Properties("VolumeSerialNumber") = UCase(MachineIdFile())
                Case "win32_processor"
                    item.Properties("ProcessorID") = CpuId()
                    item.Properties("SystemName") = Environment.MachineName
                Case Else
                    Throw New NotSupportedException("Invalid class " & className)
            End Select
            found.Add(item)
            Return found
        End Function

        Private Shared Function MachineIdFile() As String
            For Each path As String In New String() {"/etc/machine-id", "/var/lib/dbus/machine-id"}
                If IO.File.Exists(path) Then Return IO.File.ReadAllText(path).Trim()
            Next
            Return ""
        End Function

        ''' <summary>CPUID leaf 1 as Windows shows it: feature bits (EDX) then signature (EAX), in hex.</summary>
        Private Shared Function CpuId() As String
            Dim info As New Dictionary(Of String, String)
            For Each line As String In IO.File.ReadAllLines("/proc/cpuinfo")
                If line = "" Then Exit For
                Dim colon As Integer = InStr(line, ":")
                If colon > 0 Then info(Left(line, colon - 1).Trim()) = Mid(line, colon + 1).Trim()
            Next
            Dim family As Integer = Val(info("cpu family")), model As Integer = Val(info("model"))
            ' Families 6 and 15 and up carry the model's high nibble in the extended model field.
            Dim extModel As Integer = If(family = 6 OrElse family >= 15, model >> 4, 0)
            Dim signature As Integer = Val(info("stepping")) Or ((model - (extModel << 4)) << 4) Or (Math.Min(family, 15) << 8) _
                Or (extModel << 16) Or (Math.Max(family - 15, 0) << 20)
            Dim bitNames() As String = Split("fpu vme de pse tsc msr pae mce cx8 apic - sep mtrr pge mca cmov pat pse36 pn clflush - dts acpi mmx fxsr sse sse2 ss ht tm ia64 pbe")
            Dim flags() As String = Split(info("flags"))
            Dim features As UInteger = 0
            For bit As Integer = 0 To 31
                If Array.IndexOf(flags, bitNames(bit)) >= 0 Then features = features Or (1UI << bit)
            Next
            Return Hex(features).PadLeft(8, "0"c) & Hex(signature).PadLeft(8, "0"c)
        End Function
    End Class
End Namespace
