' Fills four list views with hardware and system details when the form loads, each row pairing a
' label with the value in its first subitem. Operating system and board data come from WMI
' queries, processor data from one WMI query whose rows repeat per processor, and disk names from
' registry keys under HKEY_LOCAL_MACHINE. The sections run in a fixed order inside one Try block,
' and each list view is assumed empty on entry, because most rows are addressed by fixed indices.
Imports System
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Management
Imports System.Threading.Thread

Public Class Form1

    ''' <summary>
    ''' Runs once on load and writes straight into the designer's list views; calling it again would
    ''' append rows that no longer match the fixed indices.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception stops the whole load, so the tabs after the failing step stay empty. A WMI
        ' property that is not reported comes back as Nothing, which Convert.ToString turns into "".
        Try

            ' OS -info

            ListView1.Items.Add("Név")
            ' Index 0 is the row just added only because ListView1 starts empty.
            ListView1.Items(0).SubItems.Add(My.Computer.Info.OSFullName)

            Dim searcher As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")
            Dim collection As ManagementObjectCollection = searcher.Get()
            Dim info As ManagementObject
            ' Rows 1 and 2 are written by fixed index, so the layout matches only when the query
            ' yields a single operating system instance.
            For Each info In collection

                ListView1.Items.Add("Verzió")
                ' Unlike the sections below, .ToString is called on the raw values, so a missing
                ' service pack property raises an exception and ends the load. With major 1 and
                ' minor 0, the suffix reads " Service Pack 1.0".
                ListView1.Items(1).SubItems.Add(My.Computer.Info.OSVersion & " Service Pack " & info("ServicePackMajorVersion").ToString & "." & info("ServicePackMinorVersion").ToString)
                ListView1.Items.Add("Gyártó")
                ListView1.Items(2).SubItems.Add(info("Manufacturer").ToString)

            Next

            ' Processzor-info

            Dim processzor As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_Processor")
            Dim processzorok As ManagementObjectCollection = processzor.Get()
            For Each info In processzorok

                ' Each processor gets 18 rows from Sor on; the offsets 0 to 17 follow the order of
                ' the Add calls, so inserting or moving a row means renumbering every offset after it.
                Dim Sor As Integer = ListView2.Items.Count
                ' With two processors, the second pass starts with Sor = 18, so its Address Width
                ' lands in row 18 and its Version in row 35.
                ListView2.Items.Add("Address Width")
                ListView2.Items(Sor + 0).SubItems.Add(Convert.ToString(info("AddressWidth")))
                ListView2.Items.Add("Architecture")
                ListView2.Items(Sor + 1).SubItems.Add(Convert.ToString(info("Architecture")))
                ListView2.Items.Add("Availability")
                ListView2.Items(Sor + 2).SubItems.Add(Convert.ToString(info("Availability")))
                ListView2.Items.Add("CPU Status")
                ListView2.Items(Sor + 3).SubItems.Add(Convert.ToString(info("CpuStatus")))
                ListView2.Items.Add("Processzor Órajel [Mhz]")
                ListView2.Items(Sor + 4).SubItems.Add(Convert.ToString(info("CurrentClockSpeed")))
                ListView2.Items.Add("Data Width")
                ListView2.Items(Sor + 5).SubItems.Add(Convert.ToString(info("DataWidth")))
                ListView2.Items.Add("Leírás")
                ListView2.Items(Sor + 6).SubItems.Add(Convert.ToString(info("Description")))
                ListView2.Items.Add("Device ID")
                ListView2.Items(Sor + 7).SubItems.Add(Convert.ToString(info("DeviceID")))
                ListView2.Items.Add("Ext Clock")
                ListView2.Items(Sor + 8).SubItems.Add(Convert.ToString(info("ExtClock")))
                ListView2.Items.Add("Family")
                ListView2.Items(Sor + 9).SubItems.Add(Convert.ToString(info("Family")))
                ListView2.Items.Add("L2 Cache Size")
                ListView2.Items(Sor + 10).SubItems.Add(Convert.ToString(info("L2CacheSize")))
                ListView2.Items.Add("Gyártó")
                ListView2.Items(Sor + 11).SubItems.Add(Convert.ToString(info("Manufacturer")))
                ListView2.Items.Add("Név")
                ' LTrim removes any leading spaces the reported name carries, so the text lines up
                ' in the column.
                ListView2.Items(Sor + 12).SubItems.Add(LTrim(Convert.ToString(info("Name"))))
                ListView2.Items.Add("Processzor Id")
                ListView2.Items(Sor + 13).SubItems.Add(Convert.ToString(info("ProcessorId")))
                ListView2.Items.Add("Processzor Típus")
                ListView2.Items(Sor + 14).SubItems.Add(Convert.ToString(info("ProcessorType")))
                ListView2.Items.Add("CPU Foglalat")
                ListView2.Items(Sor + 15).SubItems.Add(Convert.ToString(info("SocketDesignation")))
                ListView2.Items.Add("Status Information")
                ListView2.Items(Sor + 16).SubItems.Add(Convert.ToString(info("StatusInfo")))
                ListView2.Items.Add("Verzió")
                ListView2.Items(Sor + 17).SubItems.Add(Convert.ToString(info("Version")))

            Next

            ' Alaplap-adatok

            Dim alaplap As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_BaseBoard")
            Dim alaplapok As ManagementObjectCollection = alaplap.Get()
            For Each info In alaplapok

                ' Fixed indices 0 to 6 again assume a single board instance and an empty
                ' ListView3.
                ListView3.Items.Add("Leírás")
                ListView3.Items(0).SubItems.Add(Convert.ToString(info("Description")))
                ListView3.Items.Add("Hosting Board")
                ListView3.Items(1).SubItems.Add(Convert.ToString(info("HostingBoard")))
                ListView3.Items.Add("Gyártó")
                ListView3.Items(2).SubItems.Add(Convert.ToString(info("Manufacturer")))
                ListView3.Items.Add("Név")
                ListView3.Items(3).SubItems.Add(Convert.ToString(info("Name")))
                ListView3.Items.Add("Powered On")
                ListView3.Items(4).SubItems.Add(Convert.ToString(info("PoweredOn")))
                ListView3.Items.Add("Gyártmány")
                ListView3.Items(5).SubItems.Add(Convert.ToString(info("Product")))
                ListView3.Items.Add("Sorozatszám")
                ListView3.Items(6).SubItems.Add(Convert.ToString(info("SerialNumber")))

            Next

            ' Merevlemezek

            Dim ÉrtékNév As String = "Identifier"
            ' The four disk keys differ only in Scsi Port (0 for primary, 1 for secondary) and
            ' Target Id (0 or 1). Each reads the same Identifier value.
            Dim kulcsÚt As String = "Hardware\DEVICEMAP\Scsi\Scsi Port 0\Scsi Bus 0\Target Id 0\Logical Unit Id 0"
            Dim kulcs1 As RegistryKey = Registry.LocalMachine.OpenSubKey(kulcsÚt)
            ' The label row is added even when the key is absent, so rows 0 to 3 keep their
            ' positions and a missing disk shows a blank value.
            ListView4.Items.Add("Elsődleges IDE-0")
            If kulcs1 IsNot Nothing Then
                ' GetValue returns Object, and it is converted implicitly to the String that
                ' SubItems.Add takes.
                ListView4.Items(0).SubItems.Add(kulcs1.GetValue(ÉrtékNév))
                ' Each key is closed before kulcs1 is reassigned, so no registry handle is left
                ' open.
                kulcs1.Close()
            End If
            kulcsÚt = "Hardware\DEVICEMAP\Scsi\Scsi Port 0\Scsi Bus 0\Target Id 1\Logical Unit Id 0"
            kulcs1 = Registry.LocalMachine.OpenSubKey(kulcsÚt)
            ListView4.Items.Add("Elsődleges IDE-1")
            If kulcs1 IsNot Nothing Then
                ListView4.Items(1).SubItems.Add(kulcs1.GetValue(ÉrtékNév))
                kulcs1.Close()
            End If
            kulcsÚt = "Hardware\DEVICEMAP\Scsi\Scsi Port 1\Scsi Bus 0\Target Id 0\Logical Unit Id 0"
            kulcs1 = Registry.LocalMachine.OpenSubKey(kulcsÚt)
            ListView4.Items.Add("Másodlagos IDE-0")
            If kulcs1 IsNot Nothing Then
                ListView4.Items(2).SubItems.Add(kulcs1.GetValue(ÉrtékNév))
                kulcs1.Close()
            End If
            kulcsÚt = "Hardware\DEVICEMAP\Scsi\Scsi Port 1\Scsi Bus 0\Target Id 1\Logical Unit Id 0"
            kulcs1 = Registry.LocalMachine.OpenSubKey(kulcsÚt)
            ListView4.Items.Add("Másodlagos IDE-1")
            If kulcs1 IsNot Nothing Then
                ListView4.Items(3).SubItems.Add(kulcs1.GetValue(ÉrtékNév))
                kulcs1.Close()
            End If

        Catch ex As Exception
            ' Only the message is shown. Rows added before the failure stay visible, and the load
            ' then continues without the remaining sections.
            MsgBox(ex.Message)
        End Try


    End Sub


End Class
