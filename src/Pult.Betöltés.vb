' Fills the form's control arrays and the parallel name/target tables for the launcher, then sets
' up drive and disk usage displays, reminders, holidays and a version check on load. After
' loading, two timers keep it live: Timer1 redraws page 0 from the current drive list or clears
' the drive widgets for other pages, and Timer3 polls the Reminder folder. The mouse handlers
' share the fields Index, Gomb, Lap, Nr, Cél, T_title, T_tip, T_teli and old, and they find their
' control by reading sender.Tag as an array index. Option Compare Text makes every =, > and <
' between strings here ignore case, including the reminder date checks and the "Fixed" drive-type
' test.
Option Compare Text
Imports System.IO
Imports System.Management
Partial Public Class Pult
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters: the control arrays must be filled before the clearing loop
    ''' below, and C_cons(2) must be set before the entries built from it.
    ''' </summary>
    Public Sub Pult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = App_path
        Height = 327
        DCount = My.Computer.FileSystem.Drives.Count
        ContextMenuStrip1.Enabled = False

        Dim i As Integer = 0
        ' Records each drive's root name in the order My.Computer.FileSystem.Drives enumerates
        ' them, from slot 0 upward.
        For Each Drv As IO.DriveInfo In My.Computer.FileSystem.Drives
            driveNames(i) = Drv.Name
            i += 1
        Next

        ''''''''''''''''''''''''''''''''''''''''''''''''''
        '                   Tömb feltöltés
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        Gmb(0) = Kép0 : Gmb(1) = Kép1 : Gmb(2) = Kép2 : Gmb(3) = Kép3
        ' Gmb spans indexes 0–38, Teli and Mh_név 0–12, and Oldal 0–5. The event handlers index
        ' these arrays with sender.Tag, so each control's Tag must equal the slot it is stored in
        ' here.
        Gmb(4) = Kép4 : Gmb(5) = Kép5 : Gmb(6) = Kép6 : Gmb(7) = Kép7
        Gmb(8) = Kép8 : Gmb(9) = Kép9 : Gmb(10) = Kép10 : Gmb(11) = Kép11
        Gmb(12) = Kép12 : Gmb(13) = Kép13 : Gmb(14) = Kép14 : Gmb(15) = Kép15
        Gmb(16) = Kép16 : Gmb(17) = Kép17 : Gmb(18) = Kép18 : Gmb(19) = Kép19
        Gmb(20) = Kép20 : Gmb(21) = Kép21 : Gmb(22) = Kép22 : Gmb(23) = Kép23
        Gmb(24) = Kép24 : Gmb(25) = Kép25 : Gmb(26) = Kép26 : Gmb(27) = Kép27
        Gmb(28) = Kép28 : Gmb(29) = Kép29 : Gmb(30) = Kép30 : Gmb(31) = Kép31
        Gmb(32) = Kép32 : Gmb(33) = Kép33 : Gmb(34) = Kép34 : Gmb(35) = Kép35
        Gmb(36) = Kép36 : Gmb(37) = Kép37 : Gmb(38) = Kép38

        Teli(0) = Pb0 : Teli(1) = Pb1 : Teli(2) = Pb2 : Teli(3) = Pb3
        Teli(4) = Pb4 : Teli(5) = Pb5 : Teli(6) = Pb6 : Teli(7) = Pb7
        Teli(8) = Pb8 : Teli(9) = Pb9 : Teli(10) = Pb10 : Teli(11) = Pb11 : Teli(12) = Pb12

        Oldal(0) = lbllap0 : Oldal(1) = lblLap1 : Oldal(2) = lblLap2 : Oldal(3) = lblLap3
        Oldal(4) = lblLap4 : Oldal(5) = lblLap5

        Mh_név(0) = lbl_MH0 : Mh_név(1) = lbl_MH1 : Mh_név(2) = lbl_MH2 : Mh_név(3) = lbl_MH3
        Mh_név(4) = lbl_MH4 : Mh_név(5) = lbl_MH5 : Mh_név(6) = lbl_MH6 : Mh_név(7) = lbl_MH7
        Mh_név(8) = lbl_MH8 : Mh_név(9) = lbl_MH9 : Mh_név(10) = lbl_MH10 : Mh_név(11) = lbl_MH11
        Mh_név(12) = lbl_MH12

        ''''''''''''' elõzõként tárolt kép ikon kiürítéses '''''''''''''
        For i = 0 To 12
            ' Clears only the first 13 buttons, matching the length of Mh_név and the drive area
            ' on page 0.
            Gmb(i).BackgroundImage = Nothing
            Mh_név(i).Text = ""
        Next

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''                        Várható az elérési út létezéstõl eltérõ!!! 
        '' ide érkezik a hozzáadáshoz szükséges Tip tömb feltöltés
        '' Ha egy lap háttérkép tartalma nincs -körbe- lefedve akkor a módosítás
        '' fájlok MODOSITAS.dat, MODOSITAS_IMG.dat  kézzel szükséges törölni
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        T_cons(0) = "Windows mappa"
        ' T_cons(i) is the display name for C_cons(i). Entries 26 and 27 are assigned out of
        ' order, but they still pair by index.
        T_cons(1) = "Programok mappa"
        T_cons(2) = "System mappa"
        T_cons(3) = "Temp mappa"
        T_cons(4) = "Dokumentumok"
        T_cons(5) = "Képek"
        T_cons(6) = "Paint"
        T_cons(7) = "Wordpad"
        T_cons(8) = "Jegyzettömb"
        T_cons(9) = "Számológép"
        T_cons(10) = "Parancssor"
        T_cons(11) = "Kisegítő lehetőségek"
        T_cons(12) = "Hardver hozzáadása varázsló"
        T_cons(13) = "Programok telepíése és törlése"
        T_cons(14) = "Dátum-idő beállítása"
        T_cons(15) = "Megjelenítés tulajdonságai"
        T_cons(16) = "Internet beállítások"
        T_cons(17) = "Játékvezérlők"
        T_cons(18) = "Egér tulajdonságai"
        T_cons(19) = "Telefon és Modem beállítása"
        T_cons(20) = "Energiagazdálkodás"
        T_cons(21) = "Területi és nyelvi beállítások"
        T_cons(22) = "Hangok és audio eszközök"
        T_cons(23) = "Rendszer tulajdonságok"
        T_cons(24) = "Felhasználói fiókok"
        T_cons(25) = "Bluetooth eszközök"
        T_cons(27) = "Tűzfal"
        T_cons(26) = "Infravörös eszközök"
        T_cons(28) = "Hálózati kapcsolatok"
        T_cons(29) = "Hálózat beállítása"
        T_cons(30) = "Biztonsági központ"
        T_cons(31) = "Automatikus frissítések"

        '''''''''''''''''''''''''''''''''''''''''''''''''''
        '               Elérési utak létrehozása
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        C_cons(2) = System.Environment.GetFolderPath(Environment.SpecialFolder.System)
        ' Built from the first three characters of the System folder path, the drive prefix, so it
        ' follows whichever drive Windows is installed on.
        C_cons(0) = Microsoft.VisualBasic.Left(C_cons(2), 3) & "\Windows"
        C_cons(1) = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        C_cons(3) = My.Computer.FileSystem.SpecialDirectories.Temp
        C_cons(4) = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        C_cons(5) = My.Computer.FileSystem.SpecialDirectories.MyPictures

        ' Entries 6 and 8–10 depend on C_cons(2) already being set above.
        C_cons(6) = C_cons(2) & "\MSpaint.exe"

        C_cons(7) = C_cons(1) & "\Windows NT\Kellékek\Wordpad.exe"
        C_cons(8) = C_cons(2) & "\Notepad.exe"
        C_cons(9) = C_cons(2) & "\Calc.exe"
        C_cons(10) = C_cons(2) & "\Cmd.exe"

        ' Entries 11–31 are bare Control Panel applet file names with no folder part.
        C_cons(11) = "access.cpl"
        C_cons(12) = "hdwwiz.cpl"
        C_cons(13) = "Appwiz.cpl"
        C_cons(14) = "timedate.cpl"
        C_cons(15) = "desk.cpl"
        C_cons(16) = "inetcpl.cpl"
        C_cons(17) = "joy.cpl"
        C_cons(18) = "main.cpl"
        C_cons(19) = "telephon.cpl"
        C_cons(20) = "powercfg.cpl"
        C_cons(21) = "intl.cpl"
        C_cons(22) = "mmsys.cpl"
        C_cons(23) = "sysdm.cpl"
        C_cons(24) = "nusrmgr.cpl"
        C_cons(25) = "bthprops.cpl"
        C_cons(27) = "firewall.cpl"
        C_cons(26) = "irprops.cpl"
        C_cons(28) = "ncpa.cpl"
        C_cons(29) = "netsetup.cpl"
        C_cons(30) = "wscui.cpl"

        C_cons(31) = "wuaucpl.cpl"

        ' Falls back to the English "Accessories" folder when the localized Wordpad path does not
        ' exist. The fallback itself is not checked.
        If File.Exists(C_cons(7)) = False Then C_cons(7) = C_cons(1) & "\Windows NT\Accessories\Wordpad.exe"
        ' Meghajtó fills ProgressBar1, Label3 and T_teli(13) with the combined fill level of the
        ' fixed disks.
        Meghajtó()

        Call Init()

        ' Kiírjuk a Promptba üdvözlet és müködés közgbeni adatokat
        Dim WMI_Kereső As New Management.ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")
        ' Each returned operating-system object overwrites Prompt, so the title ends up showing
        ' the last one enumerated.
        For Each WMI_ESZ As Management.ManagementObject In WMI_Kereső.Get()
            Prompt = " RenbeVan© Irányítópult 2010. " + "[ " + My.Computer.Info.OSFullName + " - " + My.Computer.Info.OSVersion + " -  SP-" + WMI_ESZ("ServicePackMajorVersion").ToString + " ]"
            Text = Prompt
        Next

        ' Office runs only when the elsőfutás flag is set.
        If elsőfutás = True Then Call Office()
        ' Anyáknap és ünnepek napjainak kiszámolása és feltöltése a tömb változóba
        Call Ünnepek()
        Call Anyáknapja()

        ' Emlékeztetõ figyelés ON
        Timer3.Enabled = True

        Call Vicc_olvas()

        Call Mai_esemenyek()

        '' Átmásolja a CD_shortcutsokat a c:-re.. Eszközöket kipróbáltam ez tett legjobban.
        My.Computer.FileSystem.CopyDirectory(App_path & "\CD_Shortcuts", "C:\CD_Shortcuts", True)

        ' Removes any leftover copy before the download. File.Delete does not throw when the file
        ' is absent.
        IO.File.Delete("C:\Pult_ver.txt")

        ' A failed download (no network, unreachable server) skips the version check; the cleanup
        ' below still runs.
        Try
            ' Val reads the leading number of each file, so "12 beta" gives 12 and text that does
            ' not start with a number gives 0. The update form opens only when the remote value is
            ' strictly greater. The bare Catch also skips the check when the local Pult_ver.txt
            ' under StartupPath cannot be read.
            My.Computer.Network.DownloadFile("http://users.example/renbevan/dat/Pult_ver.txt?atw_rnd=168741642", "C:\Pult_ver.txt")

            ''' Verzió figyelés
            JelenlegiVerzió = Val(My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\Pult_ver.txt"))
            ÚjVerzió = Val(My.Computer.FileSystem.ReadAllText("C:\Pult_ver.txt"))

            If ÚjVerzió > JelenlegiVerzió Then
                frmFriss.Show(Me)
            End If
        Catch
        End Try

        ' Runs whether or not the download succeeded, so no temporary copy stays on C:\.
        IO.File.Delete("C:\Pult_ver.txt")

    End Sub

    ''' <summary>
    ''' Checks reminder files against today's date. Each file's date is the 11 characters just
    ''' before its last 4; a path ending "\ABCDEFGHIJK.txt" gives "ABCDEFGHIJK". That is compared
    ''' with the first 11 characters of Now as text in the current culture. The comparisons are text
    ''' comparisons, so "earlier" means sorts lower.
    ''' </summary>
    Private Sub Emlékeztető()
        Dim Fájl, Dátum As String
        Dim Elmaradt As Boolean = False
        For Each Fájl In Directory.GetFiles(App_path & "\Reminder\")
            Dátum = Microsoft.VisualBasic.Right(Fájl, 15)
            Dátum = Microsoft.VisualBasic.Left(Dátum, 11)

            ' Past-dated files are only flagged, not deleted, so the missed-reminder warning comes
            ' back on every tick until they are removed.
            If Microsoft.VisualBasic.Left(Now, 11) > Dátum Then
                Elmaradt = True
            End If

            ' The first file matching today is shown and deleted, and the sub exits. Any other
            ' reminder for today waits for a later tick, and the missed warning is skipped on this
            ' tick.
            If Microsoft.VisualBasic.Left(Now, 11) = Dátum Then
                ' Ha egy fájl egyezik a mai napi dátummmal akkor feltölti és törli ezt
                ' a fájlt
                Üzenet(0) = Fájl
                Üzenet(1) = Dátum
                Üzenet(2) = My.Computer.FileSystem.ReadAllText(Fájl)
                ' The text is already copied into Üzenet(2), so deleting the file right after
                ' showing the form loses nothing the form needs.
                frmEml.Show()
                My.Computer.FileSystem.DeleteFile(Fájl)
                Exit Sub
            End If
        Next
        ' On this path Üzenet(0) is not assigned and keeps whatever a previous reminder left in
        ' it.
        If Elmaradt = True Then
            Üzenet(1) = Microsoft.VisualBasic.Left(Now, 11)
            Üzenet(2) = "Figyelem elmaradt figyelmeztetések vannak!" & vbCrLf & "Valószínű, hogy ezen a nap(ok)on nem volt bekapcsolva" & " " & "az irányítópult!" & vbCrLf & vbCrLf & "Amíg a listát nem törlöd ki, addig" & " " & "újból megjelenik ez a figyelmeztetés!"
            frmEml.Show()
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Emlékeztető()
        ' After the first tick, reminders are checked every 36 seconds.
        Timer3.Interval = 36000
    End Sub

    ''' <summary>
    ''' Sums the size and free space, in GB, of Fixed drives only. Drives that are not ready count
    ''' as 0.
    ''' </summary>
    Private Sub Meghajtó()
        DCount = My.Computer.FileSystem.Drives.Count
        Dim Típusok(DCount, 5) As String
        Dim Kiértékel(DCount) As Boolean
        Dim Ret As String = ""
        Dim Output(10) As String
        Dim Szabad, Méret As Double
        Dim k, x As Integer
        Dim Telítettség As Double = 0
        Dim Info As String = ""
        Dim nSzabad As Double = 0
        Dim nTotal As Double = 0

        For x = 0 To DCount - 1
            Típusok(x, 1) = My.Computer.FileSystem.Drives.Item(x).DriveType.ToString
            Méret = 0
            Szabad = 0
            If My.Computer.FileSystem.Drives.Item(x).IsReady Then
                Méret = My.Computer.FileSystem.Drives.Item(x).TotalSize / 1024 / 1024 / 1024
                Szabad = My.Computer.FileSystem.Drives.Item(x).AvailableFreeSpace / 1024 / 1024 / 1024
            End If

            If Típusok(x, 1) = "Fixed" Then
                nTotal += Méret
                nSzabad += Szabad
            End If
        Next

        ' Fill percent = 100 − free / (total / 100). For example, 500 GB total with 125 GB free
        ' gives 125 / 5 = 25, so the bar shows 75 %.
        Telítettség = 100 - (nSzabad / (nTotal / 100))
        Telítettség = Math.Round(Telítettség, 2)
        ProgressBar1.Value = Telítettség

        ' Slot 13 lies past the 13 per-drive slots (0–12) and holds the total that
        ' ProgressBar1_MouseMove shows.
        T_teli(13) = Telítettség & " %" & vbCrLf & "Méret = " & Math.Round(nTotal) & " GByte" & vbCrLf & "Szabad = " & Math.Round(nSzabad) & " GByte" & vbCrLf

        Label3.Text = Telítettség & " %"
    End Sub

    ''' <summary>
    ''' Rebuilds page 0, with one button, bar and label per drive in enumeration order, and fills
    ''' Cél(0, x), T_title and T_tip, which the click and hover handlers read.
    ''' </summary>
    Private Sub Drv_counter()
        Dim x As Integer
        Dim Drv As IO.DriveInfo
        Dim Ikon, Típus, Adatok As String
        Dim Méret, Szabad, Telítettség As Double
        ' A 0. lap meghajtónként egy gombot, egy sávot (Teli) és egy címkét (Mh_név) mutat, legfeljebb 13-at.
        Nr(0) = Math.Min(DCount, 13) - 1
        For x = 0 To Nr(0)
            Drv = My.Computer.FileSystem.Drives.Item(x)
            If Drv.DriveType = IO.DriveType.Fixed Then
                ' Fixed disks get their icon from MerevlemezIkon. Other drive types use the PNG
                ' named after the DriveType value under \Ikon\.
                Ikon = MerevlemezIkon(Drv.Name)
            Else
                Ikon = "\Ikon\" & Drv.DriveType.ToString & ".png"
            End If
            ' Swapping "\" for the platform separator lets the same relative icon path work with
            ' whatever separator IO.Path reports.
            Gmb(x).Image = Image.FromFile((App_path & Ikon).Replace("\", IO.Path.DirectorySeparatorChar))
            Gmb(x).Visible = True
            Select Case Drv.DriveType
                Case IO.DriveType.Fixed : Típus = "Merevlemez"
                Case IO.DriveType.CDRom : Típus = "CD/DVD meghajtó"
                Case IO.DriveType.Removable : Típus = "Cserélhető lemez"
                Case IO.DriveType.Network : Típus = "Hálózati meghajtó"
                Case IO.DriveType.Ram : Típus = "RAM-lemez"
                Case Else : Típus = "Ismeretlen meghajtó"
            End Select
            ' Gomb_MouseDown starts Cél(Lap, Gomb), so clicking a drive button on page 0 opens
            ' that drive's root folder.
            Cél(0, x) = Drv.RootDirectory.FullName
            Név(0, x) = Drv.Name
            Méret = 0
            Szabad = 0
            Telítettség = 0
            ' A drive that is not ready, such as an empty CD tray, keeps its bare name, shows 0 %,
            ' and gets a tooltip with only the type text.
            If Drv.IsReady Then
                Név(0, x) = Drv.Name & " " & Drv.VolumeLabel
                Méret = Drv.TotalSize / 1024 / 1024 / 1024
                Szabad = Drv.AvailableFreeSpace / 1024 / 1024 / 1024
                ' The Méret > 0 guard avoids dividing by zero for drives that report no size.
                If Méret > 0 Then Telítettség = Math.Round(100 - (Szabad / (Méret / 100)), 2)
            End If
            Adatok = "Méret = " & Math.Round(Méret) & " GByte" & vbCrLf & "Szabad = " & Math.Round(Szabad) & " GByte"
            T_title(x) = Név(0, x)
            T_tip(x) = Típus & If(Drv.IsReady, vbCrLf & Adatok, "")
            Teli(x).Visible = True
            Teli(x).Value = Telítettség
            Mh_név(x).Text = Drv.Name
            T_teli(x) = Telítettség & " %" & vbCrLf & Adatok & vbCrLf
        Next
        ' Hides every button past the last drive up to 38. Teli and Mh_név are only 13 long, so
        ' they are touched only up to index 12.
        For x = Nr(0) + 1 To 38
            Gmb(x).Visible = False
            If x <= 12 Then
                Teli(x).Visible = False
                Mh_név(x).Text = ""
            End If
        Next
        lblJelző.Visible = False
        ' Ha meghajtó jött vagy ment (a PictureBox1_Click 0-ra állítja), az összesítő sáv is újraszámolódik.
        If DCount <> OldDCount Then
            Meghajtó()
            OldDCount = DCount
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Nothing refreshes while the form is minimized, not even the clock.
        If WindowState = FormWindowState.Minimized Then Exit Sub
        lblÓra.Text = Date.Now
        ' Page 0 re-reads the drive list on every tick. Other pages hide all 13 drive bars and
        ' labels before Megjelenítés runs.
        If Lap = 0 Then
            DCount = My.Computer.FileSystem.Drives.Count
            Call Drv_counter()

        Else
            For i As Integer = 0 To 12
                Mh_név(i).Text = ""
                Teli(i).Visible = False
            Next
            Megjelenítés()
        End If

    End Sub

    Private Sub Teli_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    Pb12.MouseMove, Pb11.MouseMove, Pb10.MouseMove, Pb9.MouseMove, Pb8.MouseMove, Pb7.MouseMove, Pb6.MouseMove, _
    Pb5.MouseMove, Pb4.MouseMove, Pb3.MouseMove, Pb2.MouseMove, Pb1.MouseMove, Pb0.MouseMove

        ' Index is a shared field that gmb_MouseEnter and Gmb_Mousemove also write. The bar's Tag
        ' selects which T_teli entry to show.
        Index = sender.Tag
        ToolTip1.ToolTipTitle = "Telítettség:"
        ToolTip1.SetToolTip(Teli(Index), T_teli(Index)) 'Megjeleníti a Tooltipet.
        Text = Egysor(T_teli(Index))  ' Megjeleníjük a státuszsoron.

    End Sub

    Private Sub ProgressBar1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ProgressBar1.MouseMove


        ToolTip1.ToolTipTitle = "A merevlemezek telítettsége:"
        ' T_teli(13) is filled by Meghajtó, so this tooltip shows the value from the last full
        ' scan, not from every Timer1 tick.
        ToolTip1.SetToolTip(ProgressBar1, T_teli(13)) 'Megjeleníti a Tooltipet.
        Text = Egysor(T_teli(13))  ' Megjeleníjük a státuszsoron.
    End Sub

    ''' <summary>
    ''' The button Tag becomes Gomb. A right click only sets up Gomb_ContextMenu, which differs
    ''' between page 0 and the other pages. Any other button starts Cél(Lap, Gomb), or opens the
    ''' Kieg form when the target is the text "Kieg.Show".
    ''' </summary>
    Private Sub Gomb_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        Kép1.MouseDown, Kép2.MouseDown, Kép3.MouseDown, Kép4.MouseDown, Kép5.MouseDown, Kép6.MouseDown, Kép7.MouseDown, _
        Kép8.MouseDown, Kép9.MouseDown, Kép10.MouseDown, Kép11.MouseDown, Kép12.MouseDown, Kép13.MouseDown, Kép14.MouseDown, _
        Kép15.MouseDown, Kép16.MouseDown, Kép17.MouseDown, Kép18.MouseDown, Kép19.MouseDown, Kép20.MouseDown, Kép21.MouseDown, _
        Kép22.MouseDown, Kép23.MouseDown, Kép24.MouseDown, Kép25.MouseDown, Kép26.MouseDown, Kép27.MouseDown, Kép28.MouseDown, _
        Kép29.MouseDown, Kép30.MouseDown, Kép31.MouseDown, Kép32.MouseDown, Kép33.MouseDown, Kép34.MouseDown, Kép35.MouseDown, _
        Kép36.MouseDown, Kép37.MouseDown, Kép38.MouseDown, Kép0.MouseDown

        ' Disabling the menu first leaves it off for left clicks and for right clicks on pages
        ' whose branch does not re-enable it.
        Gomb_ContextMenu.Enabled = False
        Gomb = sender.tag
        If e.Button = MouseButtons.Right Then
            If Lap = 0 Then
                Gomb_ContextMenu.Enabled = True
                For i = 0 To 9
                    Gomb_ContextMenu.Items(i).Visible = False
                Next
                ' InStr with vbTextCompare ignores case. The CD open and close items show only for
                ' drives whose tooltip mentions CD or DVD, and items 0–9 are hidden on this page.
                Dim k As Integer = InStr(T_tip(Gomb), "CD", vbTextCompare)
                Dim j As Integer = InStr(T_tip(Gomb), "DVD", vbTextCompare)
                If j > 0 Or k > 0 Then
                    mnuCD_Open.Visible = True
                    mnuCD_Close.Visible = True
                Else
                    mnuCD_Open.Visible = False
                    mnuCD_Close.Visible = False
                End If

                Exit Sub
            End If
            ' On pages other than 0, items 0–9 are shown and the CD items are hidden, whatever the
            ' button is.
            Gomb_ContextMenu.Visible = True
            Gomb_ContextMenu.Enabled = True
            For i = 0 To 9
                Gomb_ContextMenu.Items(i).Visible = True
            Next
            mnuCD_Open.Visible = False
            mnuCD_Close.Visible = False
            Exit Sub
        End If
        ' A target that cannot be started, such as a missing file, shows its path and the error
        ' message instead of ending the handler with an exception.
        Try
            If Cél(Lap, Gomb) = "Kieg.Show" Then
                Kieg.Show()
            Else
                Process.Start(Cél(Lap, Gomb))
            End If
        Catch ex As Exception
            MsgBox("Nem indítható: " & Cél(Lap, Gomb) & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Indítás")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Grows the button from 35 to 55 pixels and moves it 10 pixels up and left, so its centre
    ''' stays put. A button at (100,50) moves to (90,40), and its centre stays at x = 117.5.
    ''' </summary>
    Private Sub gmb_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Kép1.MouseEnter, Kép2.MouseEnter, Kép3.MouseEnter, Kép4.MouseEnter, Kép5.MouseEnter, Kép6.MouseEnter, Kép7.MouseEnter _
        , Kép8.MouseEnter, Kép9.MouseEnter, Kép10.MouseEnter, Kép11.MouseEnter, Kép12.MouseEnter, Kép13.MouseEnter, Kép14.MouseEnter, Kép15.MouseEnter, Kép16.MouseEnter, _
        Kép17.MouseEnter, Kép18.MouseEnter, Kép19.MouseEnter, Kép20.MouseEnter, Kép21.MouseEnter, Kép22.MouseEnter, Kép23.MouseEnter, Kép24.MouseEnter, Kép25.MouseEnter, _
        Kép26.MouseEnter, Kép27.MouseEnter, Kép28.MouseEnter, Kép29.MouseEnter, Kép30.MouseEnter, Kép31.MouseEnter, Kép32.MouseEnter, Kép33.MouseEnter, Kép34.MouseEnter, _
        Kép35.MouseEnter, Kép36.MouseEnter, Kép37.MouseEnter, Kép38.MouseEnter, Kép0.MouseEnter

        Index = sender.tag

        Gmb(Index).Width = 55
        Gmb(Index).Height = 55

        Dim x, y As Integer
        x = Gmb(Index).Location.X
        y = Gmb(Index).Location.Y
        ' Saves the original location so gmb_MouseLeave can restore it. Leave must follow Enter
        ' for the same button, or old(Index) holds an older position.
        old(Index) = Gmb(Index).Location
        Gmb(Index).Location = New Point(x - 10, y - 10)
    End Sub

    Private Sub gmb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Kép1.MouseLeave, Kép2.MouseLeave, Kép3.MouseLeave, Kép4.MouseLeave, Kép5.MouseLeave, Kép6.MouseLeave, Kép7.MouseLeave _
    , Kép8.MouseLeave, Kép9.MouseLeave, Kép10.MouseLeave, Kép11.MouseLeave, Kép12.MouseLeave, Kép13.MouseLeave, Kép14.MouseLeave, Kép15.MouseLeave, Kép16.MouseLeave, _
    Kép17.MouseLeave, Kép18.MouseLeave, Kép19.MouseLeave, Kép20.MouseLeave, Kép21.MouseLeave, Kép22.MouseLeave, Kép23.MouseLeave, Kép24.MouseLeave, Kép25.MouseLeave, _
    Kép26.MouseLeave, Kép27.MouseLeave, Kép28.MouseLeave, Kép29.MouseLeave, Kép30.MouseLeave, Kép31.MouseLeave, Kép32.MouseLeave, Kép33.MouseLeave, Kép34.MouseLeave, _
    Kép35.MouseLeave, Kép36.MouseLeave, Kép37.MouseLeave, Kép38.MouseLeave, Kép0.MouseLeave

        Index = sender.tag
        ' Undoes gmb_MouseEnter: 35×35 at the location saved in old(Index).
        Gmb(Index).Width = 35
        Gmb(Index).Height = 35
        Gmb(Index).Location = old(Index)
    End Sub

    Private Sub Gmb_Mousemove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Kép1.MouseMove, Kép2.MouseMove, Kép3.MouseMove, Kép4.MouseMove, Kép5.MouseMove, Kép6.MouseMove, Kép7.MouseMove, _
Kép8.MouseMove, Kép9.MouseMove, Kép10.MouseMove, Kép11.MouseMove, Kép12.MouseMove, Kép13.MouseMove, Kép14.MouseMove, _
Kép15.MouseMove, Kép16.MouseMove, Kép17.MouseMove, Kép18.MouseMove, Kép19.MouseMove, Kép20.MouseMove, Kép21.MouseMove, _
Kép22.MouseMove, Kép23.MouseMove, Kép24.MouseMove, Kép25.MouseMove, Kép26.MouseMove, Kép27.MouseMove, Kép28.MouseMove, _
Kép29.MouseMove, Kép30.MouseMove, Kép31.MouseMove, Kép32.MouseMove, Kép33.MouseMove, Kép34.MouseMove, Kép35.MouseMove, _
Kép36.MouseMove, Kép37.MouseMove, Kép38.MouseMove, Kép0.MouseMove

        Index = sender.Tag
        ' Buttons past Nr(Lap) belong to no entry on the current page, so they get no tooltip.
        If Index > Nr(Lap) Then Exit Sub

        ' T_title and T_tip are indexed by button only, not by page, so they hold the data of
        ' whichever page last filled them.
        ToolTip1.ToolTipTitle = T_title(Index)
        ToolTip1.SetToolTip(Gmb(Index), T_tip(Index)) 'Megjeleníti a Tooltipet.
        Text = Egysor(T_tip(Index))  ' Megjeleníjük a státuszsoron.
    End Sub

    Private Sub A_Gomb_sorrend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_Gomb_sorrend.Click
        ' Mozgat is shown modeless, so Pult stays usable while it is open.
        Mozgat.Show()
    End Sub

    Private Sub mnuMásol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMásol.Click
        Form2.Show()
    End Sub

End Class
