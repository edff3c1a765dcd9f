' Stands in for System.Management (WMI), whose Get() throws NotImplementedException under Mono.
' Only what Pult_Load and Form1_Load use: ManagementObjectSearcher(query).Get() and a
' ManagementObject's values by property name, for Win32_OperatingSystem, Win32_Processor and
' Win32_BaseBoard. The values are read from this machine (/proc/cpuinfo, /etc/os-release,
' /sys/class/dmi/id, /sys/devices/system/cpu, Environment). A fact the machine does not hold, and
' any unknown property name, is ""; a property that Linux does not expose at all (ExtClock,
' SocketDesignation, HostingBoard) is Nothing, as WMI leaves an unreported property null.
Namespace Global.System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly osztály As String

        Public Sub New(query As String)
            ' The WMI class is the word after FROM, e.g. "SELECT * FROM Win32_Processor".
            osztály = Global.System.Text.RegularExpressions.Regex.Match(query, "\bFROM\s+(\w+)",
                Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
        End Sub

        ' One object for each of the three known classes; none for any other class.
        Public Function [Get]() As ManagementObjectCollection
            Dim lista As New List(Of ManagementObject)
            Select Case osztály.ToLowerInvariant()
                Case "win32_operatingsystem" : lista.Add(New ManagementObject(OperációsRendszer()))
                Case "win32_processor" : lista.Add(New ManagementObject(Processzor()))
                Case "win32_baseboard" : lista.Add(New ManagementObject(Alaplap()))
            End Select
            Return New ManagementObjectCollection(lista)
        End Function

        Private Shared Function OperációsRendszer() As Dictionary(Of String, Object)
            Dim os = Kulcsok(Olvas("/etc/os-release"), "="c)
            ' Linux has no service packs, so both numbers are 0.
            Return New Dictionary(Of String, Object) From {
                {"ServicePackMajorVersion", 0},
                {"ServicePackMinorVersion", 0},
                {"Manufacturer", Érték(os, "VENDOR_NAME", Érték(os, "NAME", ""))}}
        End Function

        Private Shared Function Processzor() As Dictionary(Of String, Object)
            Dim cpu = Kulcsok(Olvas("/proc/cpuinfo"), ":"c)
            Dim szélesség As Integer = If(Environment.Is64BitOperatingSystem, 64, 32)
            Dim gyártó = Érték(cpu, "vendor_id", "")
            Dim család = Érték(cpu, "cpu family", "")
            Dim modell = Érték(cpu, "model", "")
            Dim lépcső = Érték(cpu, "stepping", "")
            Dim arch = Global.System.Runtime.InteropServices.RuntimeInformation.OSArchitecture
            ' WMI's Architecture codes: 0 x86, 5 ARM, 9 x64, 12 ARM64.
            Dim archKód = New Integer() {0, 9, 5, 12}(CInt(arch))
            Dim archNév = If(arch = Global.System.Runtime.InteropServices.Architecture.X64,
                If(gyártó = "GenuineIntel", "Intel64", "AMD64"), arch.ToString())

            ' Clock speed in MHz: cpufreq gives kHz; without it /proc/cpuinfo's "cpu MHz".
            Dim órajel As Object = ""
            Dim kHz = Olvas("/sys/devices/system/cpu/cpu0/cpufreq/scaling_cur_freq").Trim()
            If kHz <> "" Then
                órajel = CInt(CLng(kHz) \ 1000)
            ElseIf Érték(cpu, "cpu MHz", "") <> "" Then
                órajel = CInt(Math.Round(Double.Parse(Érték(cpu, "cpu MHz", ""), Globalization.CultureInfo.InvariantCulture)))
            End If

            ' L2 cache size in KB from the cache index whose level is 2 (its size reads like "1024K").
            Dim l2 As Object = ""
            For Each index In Olvasható("/sys/devices/system/cpu/cpu0/cache", "index*")
                If Olvas(index & "/level").Trim() = "2" Then l2 = CInt(Val(Olvas(index & "/size")))
            Next

            ' CPU 0 listed as online: WMI's Availability 3 (running), CpuStatus 1 and StatusInfo 3 (enabled).
            Dim online = Olvas("/sys/devices/system/cpu/online").Trim()
            Dim be = online.StartsWith("0")

            ' ProcessorId is CPUID leaf 1 as WMI writes it: EDX (feature bits, from the flags
            ' /proc/cpuinfo names) then EAX (the signature built from family, model and stepping).
            Dim azonosító = ""
            If család <> "" AndAlso modell <> "" AndAlso lépcső <> "" AndAlso Érték(cpu, "flags", "") <> "" Then
                Dim f = CInt(család), m = CInt(modell)
                Dim eax As Long = CInt(lépcső) Or ((m And &HF) << 4) Or (Math.Min(f, 15) << 8) Or ((m >> 4) << 16) Or (Math.Max(f - 15, 0) << 20)
                Dim bitek = "fpu vme de pse tsc msr pae mce cx8 apic - sep mtrr pge mca cmov pat pse36 pn clflush - dts acpi mmx fxsr sse sse2 ss ht tm ia64 pbe".Split(" "c)
                Dim jelzők = Érték(cpu, "flags", "").Split(" "c)
                Dim edx As Long = 0
                For i = 0 To 31
                    If Array.IndexOf(jelzők, bitek(i)) >= 0 Then edx = edx Or (1L << i)
                Next
                azonosító = edx.ToString("X8") & eax.ToString("X8")
            End If

            Return New Dictionary(Of String, Object) From {
                {"AddressWidth", szélesség},
                {"Architecture", archKód},
                {"Availability", If(be, 3, 2)},
                {"CpuStatus", If(be, 1, 0)},
                {"CurrentClockSpeed", órajel},
                {"DataWidth", szélesség},
                {"Description", If(család = "", "", archNév & " Family " & család & " Model " & modell & " Stepping " & lépcső)},
                {"DeviceID", "CPU0"},
                {"ExtClock", Nothing},
                {"Family", család},
                {"L2CacheSize", l2},
                {"Manufacturer", gyártó},
                {"Name", Érték(cpu, "model name", "")},
                {"ProcessorId", azonosító},
                {"ProcessorType", 3},
                {"SocketDesignation", Nothing},
                {"StatusInfo", If(be, 3, 2)},
                {"Version", If(modell = "", "", "Model " & modell & ", Stepping " & lépcső)}}
        End Function

        Private Shared Function Alaplap() As Dictionary(Of String, Object)
            ' Description and Name are WMI's fixed caption of the class. The board files under
            ' /sys/class/dmi/id may be missing (no DMI) or unreadable (board_serial is root's);
            ' HostingBoard is not exposed by Linux. PoweredOn: this code runs on the board.
            Const dmi = "/sys/class/dmi/id/"
            Return New Dictionary(Of String, Object) From {
                {"Description", "Base Board"},
                {"Name", "Base Board"},
                {"Manufacturer", Olvas(dmi & "board_vendor").Trim()},
                {"Product", Olvas(dmi & "board_name").Trim()},
                {"SerialNumber", Olvas(dmi & "board_serial").Trim()},
                {"HostingBoard", Nothing},
                {"PoweredOn", True}}
        End Function

        ' The text of a file, or "" when it is missing or unreadable.
        Private Shared Function Olvas(útvonal As String) As String
            Try
                Return Global.System.IO.File.ReadAllText(útvonal)
            Catch
                Return ""
            End Try
        End Function

        Private Shared Function Olvasható(mappa As String, minta As String) As String()
            If Not Global.System.IO.Directory.Exists(mappa) Then Return New String() {}
            Return Global.System.IO.Directory.GetDirectories(mappa, minta)
        End Function

        ' "key<sep>value" lines into a table (the first occurrence of a key wins: for /proc/cpuinfo
        ' that is CPU 0); quotes around a value are dropped.
        Private Shared Function Kulcsok(szöveg As String, elválasztó As Char) As Dictionary(Of String, String)
            Dim t As New Dictionary(Of String, String)
            For Each sor In szöveg.Split(ChrW(10))
                Dim i = sor.IndexOf(elválasztó)
                If i <= 0 Then Continue For
                Dim k = sor.Substring(0, i).Trim()
                If Not t.ContainsKey(k) Then t(k) = sor.Substring(i + 1).Trim().Trim(""""c)
            Next
            Return t
        End Function

        Private Shared Function Érték(t As Dictionary(Of String, String), kulcs As String, nincs As String) As String
            Return If(t.ContainsKey(kulcs), t(kulcs), nincs)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits Global.System.Collections.ObjectModel.ReadOnlyCollection(Of ManagementObject)

        Friend Sub New(lista As IList(Of ManagementObject))
            MyBase.New(lista)
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly tulajdonságok As Dictionary(Of String, Object)

        Friend Sub New(t As Dictionary(Of String, Object))
            tulajdonságok = New Dictionary(Of String, Object)(t, StringComparer.OrdinalIgnoreCase)
        End Sub

        ' A property by name; "" for a name this stand-in does not know.
        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Dim érték As Object = Nothing
                Return If(tulajdonságok.TryGetValue(propertyName, érték), érték, "")
            End Get
        End Property
    End Class

End Namespace
