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

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception stops the whole load, so the tabs after the failing step stay empty; a WMI
        ' property that comes back as Nothing makes its ToString throw.
        Try

            ' OS -info

            ListView1.Items.Add("Név")
            ListView1.Items(0).SubItems.Add(My.Computer.Info.OSFullName)

            Dim searcher As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")
            Dim collection As ManagementObjectCollection = searcher.Get()
            Dim info As ManagementObject
            For Each info In collection

                ' Rows are addressed by fixed index, so each Items.Add must come right before its
                ' SubItems.Add, and the list must start empty. The "Név" row above is index 0.
                ListView1.Items.Add("Verzió")
                ' The service pack is built as Major.Minor; for example, values 1 and 0 give
                ' "Service Pack 1.0" after the OS version.
                ListView1.Items(1).SubItems.Add(My.Computer.Info.OSVersion & " Service Pack " & info("ServicePackMajorVersion").ToString & "." & info("ServicePackMinorVersion").ToString)
                ListView1.Items.Add("Gyártó")
                ListView1.Items(2).SubItems.Add(info("Manufacturer").ToString)

            Next

            ' Processzor-info

            Dim processzor As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_Processor")
            Dim takassag As ManagementObjectCollection = processzor.Get()
            For Each info In takassag

                ' Indexes 0 to 17 follow the order of the Add calls; inserting or moving a row
                ' means renumbering every index after it.
                ListView2.Items.Add("Address Width")
                ListView2.Items(0).SubItems.Add(info("AddressWidth").ToString)
                ListView2.Items.Add("Architecture")
                ListView2.Items(1).SubItems.Add(info("Architecture").ToString)
                ListView2.Items.Add("Availability")
                ListView2.Items(2).SubItems.Add(info("Availability").ToString)
                ListView2.Items.Add("CPU Status")
                ListView2.Items(3).SubItems.Add(info("CpuStatus").ToString)
                ListView2.Items.Add("Processzor Órajel [Mhz]")
                ListView2.Items(4).SubItems.Add(info("CurrentClockSpeed").ToString)
                ListView2.Items.Add("Data Width")
                ListView2.Items(5).SubItems.Add(info("DataWidth").ToString)
                ListView2.Items.Add("Leírás")
                ListView2.Items(6).SubItems.Add(info("Description").ToString)
                ListView2.Items.Add("Device ID")
                ListView2.Items(7).SubItems.Add(info("DeviceID").ToString)
                ListView2.Items.Add("Ext Clock")
                ListView2.Items(8).SubItems.Add(info("ExtClock").ToString)
                ListView2.Items.Add("Family")
                ListView2.Items(9).SubItems.Add(info("Family").ToString)
                ListView2.Items.Add("L2 Cache Size")
                ListView2.Items(10).SubItems.Add(info("L2CacheSize").ToString)
                ListView2.Items.Add("Gyártó")
                ListView2.Items(11).SubItems.Add(info("Manufacturer").ToString)
                ListView2.Items.Add("Név")
                ListView2.Items(12).SubItems.Add(LTrim(info("Name").ToString))
                ListView2.Items.Add("Processzor Id")
                ListView2.Items(13).SubItems.Add(info("ProcessorId").ToString)
                ListView2.Items.Add("Processzor Típus")
                ListView2.Items(14).SubItems.Add(info("ProcessorType").ToString)
                ListView2.Items.Add("CPU Foglalat")
                ListView2.Items(15).SubItems.Add(info("SocketDesignation").ToString)
                ListView2.Items.Add("Status Information")
                ListView2.Items(16).SubItems.Add(info("StatusInfo").ToString)
                ListView2.Items.Add("Verzió")
                ListView2.Items(17).SubItems.Add(info("Version").ToString)

            Next

            ' Alaplap-adatok

            Dim alaplap As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_BaseBoard")
            Dim suskamester As ManagementObjectCollection = alaplap.Get()
            For Each info In suskamester

                ListView3.Items.Add("Leírás")
                ListView3.Items(0).SubItems.Add(info("Description").ToString)
                ListView3.Items.Add("Hosting Board")
                ListView3.Items(1).SubItems.Add(info("HostingBoard").ToString)
                ListView3.Items.Add("Gyártó")
                ListView3.Items(2).SubItems.Add(info("Manufacturer").ToString)
                ListView3.Items.Add("Név")
                ListView3.Items(3).SubItems.Add(info("Name").ToString)
                ListView3.Items.Add("Powered On")
                ListView3.Items(4).SubItems.Add(info("PoweredOn").ToString)
                ListView3.Items.Add("Gyártmány")
                ListView3.Items(5).SubItems.Add(info("Product").ToString)
                ListView3.Items.Add("Sorozatszám")
                ListView3.Items(6).SubItems.Add(info("SerialNumber").ToString)

            Next

            ' Merevlemezek

            Dim IndexTag As String = "Identifier"
            Dim adatrendszer As String = "Hardware\DEVICEMAP\Scsi\Scsi Port 0\Scsi Bus 0\Target Id 0\Logical Unit Id 0"
            ' Port 0 is the primary IDE channel and Port 1 the secondary; Target Id 0 and 1 are
            ' the two devices on each channel.
            Dim kulcs1 As RegistryKey = Registry.LocalMachine.OpenSubKey(adatrendszer.ToString)
            ListView4.Items.Add("Elsődleges IDE-0")
            ' OpenSubKey returns Nothing for a missing key, and the row then keeps only its label.
            If kulcs1 IsNot Nothing Then
                ListView4.Items(0).SubItems.Add(kulcs1.GetValue(IndexTag.ToString))
                ' Each key is closed before kulcs1 is pointed at the next path.
                kulcs1.Close()
            End If
            adatrendszer = "Hardware\DEVICEMAP\Scsi\Scsi Port 0\Scsi Bus 0\Target Id 1\Logical Unit Id 0"
            kulcs1 = Registry.LocalMachine.OpenSubKey(adatrendszer.ToString)
            ListView4.Items.Add("Elsődleges IDE-1")
            If kulcs1 IsNot Nothing Then
                ListView4.Items(1).SubItems.Add(kulcs1.GetValue(IndexTag.ToString))
                kulcs1.Close()
            End If
            adatrendszer = "Hardware\DEVICEMAP\Scsi\Scsi Port 1\Scsi Bus 0\Target Id 0\Logical Unit Id 0"
            kulcs1 = Registry.LocalMachine.OpenSubKey(adatrendszer.ToString)
            ListView4.Items.Add("Másodlagos IDE-0")
            If kulcs1 IsNot Nothing Then
                ListView4.Items(2).SubItems.Add(kulcs1.GetValue(IndexTag.ToString))
                kulcs1.Close()
            End If
            adatrendszer = "Hardware\DEVICEMAP\Scsi\Scsi Port 1\Scsi Bus 0\Target Id 1\Logical Unit Id 0"
            kulcs1 = Registry.LocalMachine.OpenSubKey(adatrendszer.ToString)
            ListView4.Items.Add("Másodlagos IDE-1")
            If kulcs1 IsNot Nothing Then
                ListView4.Items(3).SubItems.Add(kulcs1.GetValue(IndexTag.ToString))
                kulcs1.Close()
            End If

        Catch ex As Exception
            ' Only the message is shown; the form still opens with the rows filled before the
            ' failure.
            MsgBox(ex.Message.ToString)
        End Try


    End Sub


End Class
