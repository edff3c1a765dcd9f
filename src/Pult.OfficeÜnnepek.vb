' Drives a launcher form: it handles its menu and picture-box events, fills page 1 with the office
' programs and browsers it finds installed, and shows a picture for today's holiday. Office looks
' for executables at fixed paths and appends each path found and its display name to row 1 of Cél
' and Név, then calls Mentés and Megjelenítés. mnuOffice_Click wraps Office: it first copies row
' 1, then appends again the old entries that match no known executable. Ünnepek builds this year's
' table of 22 holiday dates from Húsvét and four weekday-rule helpers, and shows the picture and
' tooltip of the first date equal to today. Timer2_Tick runs Ünnepek again while the form is not
' minimized, and Option Compare Text makes the string comparisons in this file case-insensitive.
Option Compare Text

#Region "Imports"

Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.SystemIcons
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary


Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.DateTime
Imports System.Timers

Imports Softgroup.NetExplorerBar
Imports Softgroup.NetPanel
Imports Softgroup.NetCalculator
Imports Softgroup.NetNotify
Imports Softgroup.NetButton

#End Region

Partial Public Class Pult
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the path from Cél(Lap, Gomb), so Lap and Gomb must already point at the wanted entry.
    ''' A folder path passed to Process.Start opens through the shell.
    ''' </summary>
    Private Sub mnuMappa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMappa.Click
        Dim Hová As String = Cél(Lap, Gomb)
        Dim fn As String = Hová
        ' ff is read only when the extension test passes; its DirectoryName is the target path
        ' without the file name.
        Dim ff As New FileInfo(Hová)
        ' Only a target whose fourth character from the end is a dot (a three-letter extension
        ' such as "b.exe") opens its containing folder. Any other target is opened as a folder
        ' itself. For "C:\a\b.exe" (10 characters) Mid reads position 7, which is the dot. A
        ' target under four characters, such as a drive root "D:\", is opened as it is.
        If Len(Hová) > 3 AndAlso Mid(Hová, Len(Hová) - 3, 1) = "." Then fn = ff.DirectoryName

        ' No Try surrounds this call, unlike in the CD handlers, so an exception from
        ' Process.Start reaches the event's caller.
        Process.Start(fn)
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ' App_path is joined with a leading backslash, as are the other application paths in this
        ' file.
        Process.Start(App_path & "\Help3.htm")
    End Sub

    Private Sub mnuCD_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCD_Close.Click
        ' The shortcut name is the first character of T_title(Index) plus a fixed suffix, so a
        ' title starting with "E" gives "C:\CD_Shortcuts\E_close". An empty title gives
        ' "C:\CD_Shortcuts\_close", because Strings.Left returns "" for an empty string.
        Dim Parancsikon As String = "C:\CD_Shortcuts\" & Strings.Left(T_title(Index), 1) & "_close"

        ' Any failure to start the shortcut, such as a missing file, is swallowed, and the menu
        ' click then does nothing.
        Try
            Process.Start(Parancsikon)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors mnuCD_Close_Click and differs only in the "_open" suffix.
    ''' </summary>
    Private Sub mnuCD_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCD_Open.Click
        Dim Parancsikon As String = "C:\CD_Shortcuts\" & Strings.Left(T_title(Index), 1) & "_open"

        Try
            Process.Start(Parancsikon)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Looks for programs by fixed paths and rebuilds page 1 from what exists. If no OfficeN folder
    ''' from 7 to 15 is found, it returns before touching any page data.
    ''' </summary>
    Public Sub Office()

        Dim hely As String, verzió As Integer
        ' Every probe except Notepad's is rooted in the Program Files folder or its drive, so
        ' programs installed elsewhere are not found.
        Dim pf As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles

        ' prgName is read only at indices 1 to 12 and verziónév only at 7 to 15, so their lower
        ' elements stay Nothing.
        Dim prgName(12) As String
        Dim ok As Boolean
        Dim verziónév(15) As String, i As Integer
        Dim FILE_NAME As String = ""

        prgName(1) = "Microsoft Word"
        prgName(2) = "Microsoft Excel"
        prgName(3) = "Microsoft Powerpoint"
        prgName(4) = "Microsoft Outlook"
        prgName(5) = "Microsoft Access"
        prgName(6) = "Microsoft Frontpage"
        prgName(7) = "Microsoft Infopath"
        prgName(8) = "Microsoft Publisher"
        prgName(9) = "Microsoft Visio"
        prgName(10) = "Acrobat Reader"
        prgName(11) = "Microsoft Internet Explorer"
        prgName(12) = "Netscape Navigator"


        ' Each verziónév index equals an OfficeN folder number tried at 129, so the folder number
        ' picks the label directly.
        verziónév(7) = "-95"
        verziónév(8) = "-97"
        verziónév(9) = "-2000"
        verziónév(10) = "-XP"
        verziónév(11) = "-2003"
        verziónév(12) = "-2007"
        verziónév(13) = "-2010"

        ' Folder numbers 14 and 15 share the placeholder label "-20??".
        verziónév(14) = "-20??"
        verziónév(15) = "-20??"

        ' Prg(1) to Prg(8) are probed inside the Office folder, and the full range 1 to 24 is what
        ' mnuOffice_Click uses to recognise program entries by substring.
        Prg(1) = "Winword.exe"
        Prg(2) = "Excel.exe"
        Prg(3) = "Powerpnt.exe"
        Prg(4) = "Outlook.exe"
        Prg(5) = "MSAccess.exe"
        Prg(6) = "Frontpg.exe"
        Prg(7) = "Infopath.exe"
        Prg(8) = "MsPub.exe"
        Prg(9) = "visio.exe"
        Prg(10) = "acrord32.exe"
        Prg(11) = "iexplore.exe"
        Prg(12) = "Navigator.exe"
        Prg(13) = "Firefox.exe"
        Prg(14) = "Opera.exe"
        Prg(15) = "Safari.exe"
        Prg(16) = "Sleipnir.exe"
        Prg(17) = "Maxthon.exe"
        Prg(18) = "flock.exe"
        Prg(19) = "avant.exe"
        Prg(20) = "k-meleon.exe"
        Prg(21) = "GreenBrowser.exe"
        Prg(22) = "chrome.exe"
        Prg(23) = "Wordpad.exe"
        Prg(24) = "Notepad.exe"

        hely = pf & "\Microsoft Office\Office"

        ' The first existing folder wins, so with both Office11 and Office12 present, Office11 is
        ' used. If the loop runs to its end without Exit For, verzió is 16 and ok is False, so the
        ' method returns at 135.
        For verzió = 7 To 15
            ok = DirExists(hely & verzió & "\") ' D:\Program Files\Microsoft Office\Office10

            If ok Then Exit For
        Next

        ' Returning here leaves Lapnév, Oldal, Nr and row 1 exactly as they were.
        If Not ok Then Exit Sub

        ' The folder number also indexes verziónév. Office11 gives "Office -2003" and Office12
        ' gives "Office -2007".
        Lapnév(1) = "Office " & verziónév(verzió)
        Oldal(1).Text = "Office " & verziónév(verzió)

        ' Starting at -1 and adding one before each store puts the first program found at index 0;
        ' if nothing is found, the value stays -1. Only the count is reset, so older Cél and Név
        ' entries above the new count are not cleared here.
        Nr(1) = -1

        ' Each program found takes its display name from prgName(i), so Prg and prgName must stay
        ' aligned at indices 1 to 8.
        For i = 1 To 8
            FILE_NAME = hely & verzió & "\" & Prg(i)
            ok = File.Exists(FILE_NAME)
            If ok Then
                Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
                Cél(1, Nr(1)) = FILE_NAME
                Név(1, Nr(1)) = prgName(i)
            End If
        Next

        'Visio
        For verzió = 7 To 15
            ' verzió is reused here, so it no longer holds the Office folder number; that number
            ' was already used at 140. Each Visio7 to Visio15 folder holding visio.exe adds its
            ' own entry, so several Visio versions give several entries.
            FILE_NAME = pf & "\Microsoft Office\Visio" & verzió & "\visio.exe"
            ok = File.Exists(FILE_NAME)
            If ok Then
                Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
                Cél(1, Nr(1)) = FILE_NAME
                Név(1, Nr(1)) = prgName(9)
            End If
        Next

        'Acrobat Reader
        For verzió = 15 To 4 Step -1
            ' Versions run from 15 down to 4, so newer Readers are listed first. Both the "Acrobat
            ' N.0" and the "Reader N.0" layouts are checked for each N; N=9, for example, also
            ' probes "...\Adobe\Reader 9.0\Reader\acrord32.exe".
            FILE_NAME = pf & "\Adobe\Acrobat " & verzió & ".0\Reader\acrord32.exe"
            ok = File.Exists(FILE_NAME)

            If ok Then
                Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
                Cél(1, Nr(1)) = FILE_NAME
                Név(1, Nr(1)) = prgName(10)
            End If

            FILE_NAME = pf & "\Adobe\Reader " & verzió & ".0\Reader\acrord32.exe"
            ok = File.Exists(FILE_NAME)

            If ok Then
                Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
                Cél(1, Nr(1)) = FILE_NAME
                Név(1, Nr(1)) = prgName(10)
            End If
        Next

        'Internet Explorer
        FILE_NAME = pf & "\Internet Explorer\iexplore.exe"
        ' Internet Explorer is checked at a single fixed path, with no version search.
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = prgName(11)
        End If

        'FireFox- mozilla
        FILE_NAME = pf & "\Mozilla Firefox\Firefox.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Firefox"
        End If

        'Netscape Navigator
        For verzió = 4 To 15
            ' Navigator versions run upward from 4, so older installations come first, the reverse
            ' of the Reader order.
            FILE_NAME = pf & "\Netscape\Navigator " & verzió & "\Navigator.exe"
            ok = File.Exists(FILE_NAME)
            If ok Then
                Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
                Cél(1, Nr(1)) = FILE_NAME
                Név(1, Nr(1)) = prgName(12)
            End If
        Next

        'Opera
        FILE_NAME = pf & "\Opera\Opera.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            ' From here on, display names are literal strings rather than prgName entries.
            Név(1, Nr(1)) = "Opera böngésző"
        End If

        'Safari
        FILE_NAME = pf & "\Safari\Safari.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Safari böngésző"
        End If

        'sleipnir
        FILE_NAME = pf & "\Fenrir & Co\Sleipnir\bin\Sleipnir.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Sleipnir böngésző"
        End If

        'maxthon
        FILE_NAME = pf & "\Maxthon2\Maxthon.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Maxthon böngésző"
        End If

        'flock
        FILE_NAME = pf & "\Flock\flock.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Flock böngésző"
        End If

        'avant
        FILE_NAME = pf & "\Avant Browser\avant.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Avant Browser- böngésző"
        End If

        'k-meleon
        FILE_NAME = pf & "\K-Meleon\k-meleon.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "K-Meleon böngésző"
        End If

        'GreenBrowser
        FILE_NAME = pf & "\GreenBrowser\GreenBrowser.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "GreenBrowser"
        End If


        'Google Chrome
        Dim userNameOnly As String
        Dim fullUserName As String
        fullUserName = My.User.Name
        Dim index1 As Integer = fullUserName.LastIndexOf("\")
        userNameOnly = fullUserName.Substring(index1 + 1)


        ' Strings.Left(pf, 3) keeps only the drive root, so "C:\Program Files" becomes "C:\"
        ' before the per-user Chrome path is appended.
        FILE_NAME = Strings.Left(pf, 3) & "Documents and Settings\" & userNameOnly & "\Local Settings\Application Data\Google\Chrome\Application\chrome.exe"
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Goggle Chrome"
        End If

        'wordpad
        FILE_NAME = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Windows NT\Kellékek\Wordpad.exe"  'XP-ig
        ' The localised "Kellékek" folder is tried first, and the English "Accessories" path
        ' replaces it only when it is missing. ok is then tested again on whichever path remains.
        ok = File.Exists(FILE_NAME)
        If Not ok Then FILE_NAME = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Windows NT\Accessories\Wordpad.exe" 'Windows 7-ben!
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Wordpad"
        End If

        'notepad
        FILE_NAME = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\Notepad.exe"
        ' Notepad is looked for in the System folder from Environment.SpecialFolder.System, not
        ' under pf.
        ok = File.Exists(FILE_NAME)
        If ok Then
            Nr(1) = Nr(1) + 1  '.Cél [1..38, 0..38]
            Cél(1, Nr(1)) = FILE_NAME
            Név(1, Nr(1)) = "Jegyzettömb"
        End If

        '....................................
        Lap = 1
        ' Lap is set to 1 and elsőfutás cleared before Mentés and Megjelenítés are called, so both
        ' run with page 1 current.
        elsőfutás = False
        Mentés()
        Megjelenítés()

    End Sub


    ''' <summary>
    ''' Runs Office again after the user confirms, then re-appends the earlier row-1 entries that
    ''' are not recognised programs, so user-added entries survive a new scan.
    ''' </summary>
    Private Sub mnuOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOffice.Click

        ' Segéd's second dimension runs from 0 to 38, which matches the limit checked at 376.
        Dim Segéd(1, 38) As String, RégiNr As Integer

        RégiNr = Nr(1)

        ' Copies indices 0 to Nr(1); when Nr(1) is -1 the loop body never runs and Segéd stays
        ' empty.
        For i = 0 To Nr(1)
            Segéd(0, i) = Cél(1, i)
            Segéd(1, i) = Név(1, i)
        Next
        Dim Válasz As Integer
        ' The dialog warns that dragged-on buttons are kept and that only the preset programs are
        ' searched again; OK continues.
        Válasz = MessageBox.Show("A lapon lévő 'ráhúzott-gombok' nem törlődnek!" & vbCrLf _
        & " A program csak az előre beállított programokat keresi újra!" & vbCrLf & "Folytatod ?", "Office lap újratelepítése.", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

        ' Cancel skips everything and reaches Exit Sub with the page unchanged.
        If Válasz = DialogResult.OK Then

            ' Office() leaves before it resets Nr(1) when no Office folder exists; the -2 that it
            ' then leaves shows that, and the page stays as it was instead of getting its dragged
            ' buttons appended a second time.
            Nr(1) = -2
            Office()
            ' Both statements after Then belong to the single-line If, so the old value is
            ' restored and the handler exits only when Office returned early.
            If Nr(1) = -2 Then Nr(1) = RégiNr : Exit Sub


            'Volt-e üres hely?
            Dim HelyCél As String = "", HelyNév As String = ""
            Dim van As Boolean = False

            ' Each old entry whose path contains none of Prg(1) to Prg(24) is appended after the
            ' fresh scan, and every other old entry is dropped, because Office has just searched
            ' for those programs again. A path such as "C:\Docs\report.xls" is kept, while one
            ' ending in "Winword.exe" is dropped. The match is a substring test, so a name like
            ' "notepad.exe.lnk" is dropped too.
            For i = 0 To RégiNr
                HelyCél = Segéd(0, i)
                HelyNév = Segéd(1, i)

                'Megnézzük, hogy szerepel-e !
                'Miért?
                'Mert, ha az egyes programot levettük az alsó menüsorról, bezáráskor (leírtunk!)
                'kikerül a .cel táblázatból. Léptetéskor (Office kiválasztásakor)
                '"Office kezdetnek" beállított fájlok újra felkerülnek! Újratelepítéskor csak az újonnan
                'felkerülő programokat írjuk be. Vagyis a felkerülő programok és a felhúzások nem keverednek!
                van = False
                ' The inner loop does not stop at the first match, and van can only change from
                ' False to True.
                For j = 1 To 24
                    If InStr(HelyCél, Prg(j), vbTextCompare) > 0 Then van = True
                Next
                If Not van Then
                    ' When 38 is already reached, the rest of the old entries are skipped and the
                    ' message is shown. Control then comes back to TovArr, so the page is still
                    ' saved and shown.
                    If Nr(1) = 38 Then GoTo Megtelt
                    Nr(1) = Nr(1) + 1
                    Cél(1, Nr(1)) = HelyCél
                    Név(1, Nr(1)) = HelyNév
                End If
            Next
' Reached either by falling through after the loop or from Megtelt through GoTo.
TovArr:
            Lap = 1
            Mentés()
            Megjelenítés()


        End If

        ' Keeps the normal path from falling into the Megtelt block.
        Exit Sub

Megtelt:
        Válasz = MessageBox.Show("Sajnos a lap megtelt!", "Betelt az Office lap!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        GoTo TovArr

    End Sub

    Private Sub Home_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Home.MouseMove
        ' ToolTip1 is shared by every control in this file, so the title shown is the one last set
        ' by whichever control the mouse moved over.
        ToolTip1.ToolTipTitle = "About."
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Form1.Show()
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        ToolTip1.ToolTipTitle = "Computer iformációk."
    End Sub

    Private Sub Pult_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Moving over the form itself puts Prompt back as the caption, replacing the one
        ' pbÜnnep_MouseMove sets.
        Me.Text = Prompt
    End Sub

    Private Sub imgKilép_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgKilép.Click
        ' "-s -t 00" asks Windows shutdown to power off at once, with no confirmation here.
        ' imgÚjra_Click passes "-r" to restart instead.
        Process.Start("shutdown", "-s -t 00")
    End Sub

    Private Sub imgÚjra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgÚjra.Click
        Process.Start("shutdown", "-r -t 00")
    End Sub

    Private Sub ConnectedStatusLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ConnectedStatusLabel.MouseMove
        ToolTip1.ToolTipTitle = "Internetkapcsolat. IP: " & GetIPAddress()
    End Sub

    ''' <summary>
    ''' Returns, as text, the first address in the local host's DNS entry. IPAddress.Address is
    ''' defined only for IPv4 and throws for an IPv6 entry; under On Error Resume Next such an error
    ''' skips the Return, so the function yields Nothing and the tooltip shows no address.
    ''' </summary>
    Public Function GetIPAddress() As String
        On Error Resume Next


        With Dns.GetHostByName(Dns.GetHostName)
            Return New IPAddress(.AddressList(0).Address).ToString

        End With
    End Function

    Private Sub imgÚjra_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgÚjra.MouseMove
        ToolTip1.ToolTipTitle = "Újraindítás"
    End Sub

    Private Sub imgKilép_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgKilép.MouseMove
        ToolTip1.ToolTipTitle = "Leállítás"
    End Sub


    ''' <summary>
    ''' Stores today's month, day and year in Hó, Nap and Év, shows the day's name days and weekday,
    ''' and then shows the picture and texts of the first holiday whose date is today.
    ''' </summary>
    Public Sub Ünnepek()
        Dim i As Integer

        Dim Napja(22) As DateTime

        Dim Ünnep_leírása(22) As String
        Dim Ünnepelják(22) As String
        Dim Ünkép_helye(22) As String

        Dim MaiNap As Date = Now
        Hó = MaiNap.Month
        Nap = MaiNap.Day
        Év = MaiNap.Year

        ' Months index Névnapok directly while days are zero-based within each month, so 15 March
        ' reads Névnapok(3)(14).
        lblNévnapok.Text = Névnapok(Hó)(Nap - 1)
        lblNap.Text = Hét_Napja()

        ' Easter plus 50 and plus 51 days are set first. When Húsvét gives a Sunday, plus 50 is a
        ' Monday, so the Case at 471 moves Napja(2) and Napja(3) back to plus 49 and plus 50, a
        ' Sunday and a Monday.
        Napja(0) = Húsvét(Év)
        Napja(1) = Húsvét(Év).AddDays(1)
        Napja(2) = Húsvét(Év).AddDays(50)
        Napja(3) = Húsvét(Év).AddDays(51)

        ' The DayOfWeek value is stored in an Integer and compared with the enum members, where
        ' Sunday is 0 and Monday is 1.
        i = Napja(2).DayOfWeek
        Select Case i
            Case DayOfWeek.Monday  ' (Húsvét + 49. nap).
                Napja(2) = Húsvét(Év).AddDays(49)
                Napja(3) = Húsvét(Év).AddDays(50)
            Case Else : ' soroljuk az egyebeket!

        End Select

        ' Good Friday is Easter minus two days.
        Napja(4) = Húsvét(Év).AddDays(-2)
        ' Each "year.month.day" string is converted to a Date by Visual Basic at assignment, using
        ' the current culture's date parsing.
        Napja(5) = Év & ".01.01" ' Újév 
        Napja(6) = Év & ".03.15" '  1848-as forradalom és szabadságharc 
        Napja(7) = Év & ".05.01" '  a munka ünnepe 
        Napja(8) = Év & ".08.20" '  Szent István ünnepe
        Napja(9) = Év & ".10.06" '  aradi vértanúk
        Napja(10) = Év & ".10.23" '   1956-os forradalom kitörésének napja 
        Napja(11) = Év & ".11.01" 'Mindenszentek
        Napja(12) = Év & ".12.06" 'Mikulás
        Napja(13) = Év & ".12.24" 'Szenteste
        Napja(14) = Év & ".12.25" 'Karácsony1
        Napja(15) = Év & ".12.26" 'Karácsony2
        Napja(16) = Év & ".02.14" 'Bálint-nap
        Napja(17) = Év & ".03.08" 'Nőnap
        ' Anyáknapja and the three helpers below take the year from Now.Year rather than Év; both
        ' values come from the same clock.
        Napja(18) = Anyáknapja()

        Napja(19) = Gyereknap()

        Napja(20) = Nyári()
        Napja(21) = Téli()


        Ünnep_leírása(0) = "Húsvét első napja"
        Ünnep_leírása(1) = "Húsvét második napja. Locsolkodás"
        Ünnep_leírása(2) = "Pünkösd: Jézus mennybemenetele után a Szentlélek leszállt az apostolokra."
        Ünnep_leírása(3) = "Jézus mennybemenetének lehetséges időpontja." & vbCrLf & " Pünkösdöt az egyház annak emlékére tartja, hogy Jézus mennybemenetele után a Szentlélek leszállt az apostolokra."
        Ünnep_leírása(4) = "Nagypéntek - Jézus keresztrefeszítése."
        Ünnep_leírása(5) = "Az év első napja"
        Ünnep_leírása(6) = "Az 1848-1849-es forradalom és szabadságharc kezdetének, a modern parlamentáris Magyarország megszületésének napja"
        Ünnep_leírása(7) = "A munka ünnepe és az Európai Unióba történő belépés napja"
        Ünnep_leírása(8) = "Államalapító Szent István ünnepe"
        Ünnep_leírása(9) = "Az aradi vértanúk azok a honvédtisztek, akiket a szabadságharc bukása után az 1848–49-es szabadságharcban játszott szerepük miatt Aradon végeztek ki"
        Ünnep_leírása(10) = "Az 1956. évi forradalom és szabadságharc kezdetének, valamint a Magyar Köztársaság 1989. évi kikiáltásának napja"
        Ünnep_leírása(11) = "Keresztény ünnep, amelyet a katolikus egyházban november 1-jén, más egyházakban más napokon tartanak a valaha élt igaz emberek tiszteletére. A halottak napját előzi meg"
        Ünnep_leírása(12) = "Az ajándékosztó Mikulás eredetileg a katolikus vallású vidékeken Szent Miklósnak, a Lycia római provinciában fekvő Myra püspökének népies alakja"
        Ünnep_leírása(13) = "A karácsony egy keresztény ünnep, amelyen Jézus Krisztus születésére emlékeznek"
        Ünnep_leírása(14) = "Jézus Krisztus születésének napja, a család és a szeretet ünnepe."
        Ünnep_leírása(15) = "Jézus Krisztus születésének napja, a család és a szeretet ünnepe."
        Ünnep_leírása(16) = "Ezen az ünnepen (amelynek vallási eredete az idegen elnevezés elterjedése miatt Magyarországon elhomályosult) a szerelmesek megajándékozzák szerelmüket."
        Ünnep_leírása(17) = "A nőnap a mai virágos, kedveskedős megemlékezéssel szemben munkásmozgalmi eredetű, harcos, a nők egyenjogúságával (munkavállalásával) kapcsolatos demonstratív nap volt."
        Ünnep_leírása(18) = "Az anyák napja világszerte megünnepelt nap, amelyen az anyaságról emlékezünk meg. A különböző országokban más és más napokon ünneplik, Magyarországon május első vasárnapján."
        Ünnep_leírása(19) = "A Gyermeknap a világ sok országában ünnepnap. A Nemzetközi Gyermeknap (általában június 1.) megünneplése Törökországból ered és különösen volt kommunista országokban vált népszerűvé. Magyarországon 1931-től ünneplik (akkor még Gyermek Hétnek hívták), 1950 óta már csak egy napig tart és május utolsó vasárnapján tartják."
        Ünnep_leírása(20) = "A nyári időszámítás kezdete. Hajnali 2 órakor, 3 órára kell állítani az órákat."
        Ünnep_leírása(21) = "A téli időszámítás kezdete. Hajnali 3 órakor, 2 órára kell állítani az órákat."
        '................................
        Ünnepelják(0) = "Húsvét vasárnap"
        Ünnepelják(1) = "Húsvét hétfő"
        Ünnepelják(2) = "Pünkösd vasárnap"
        Ünnepelják(3) = "Pünkösd hétfő"
        Ünnepelják(4) = "Nagypéntek"
        Ünnepelják(5) = "Újév"
        Ünnepelják(6) = "Március 15"
        Ünnepelják(7) = "Május 1"
        Ünnepelják(8) = "Augusztus 20"
        Ünnepelják(9) = "Aradi vértanúk"
        Ünnepelják(10) = "Október 23"
        Ünnepelják(11) = "Mindenszentek"
        Ünnepelják(12) = "Mikulás"
        Ünnepelják(13) = "Szent este"
        Ünnepelják(14) = "Karácsony"
        Ünnepelják(15) = "Karácsony"
        Ünnepelják(16) = "Valentin nap"
        Ünnepelják(17) = "Nőnap"
        Ünnepelják(18) = "Anyák napja"
        Ünnepelják(19) = "Gyereknap"
        Ünnepelják(20) = "Nyári időszámítás"
        Ünnepelják(21) = "Téli időszámítás"


        '....................................
        Ünkép_helye(0) = "húsvét.jpg"
        Ünkép_helye(1) = "húsvét.jpg"
        Ünkép_helye(2) = "pünkösd.jpg"
        Ünkép_helye(3) = "pünkösd.jpg"
        Ünkép_helye(4) = "nagypéntek.jpg"
        Ünkép_helye(5) = "újév.jpg"
        Ünkép_helye(6) = "március15.jpg"
        Ünkép_helye(7) = "május1.jpg"
        Ünkép_helye(8) = "augusztus20.jpg"
        Ünkép_helye(9) = "aradi.jpg"
        Ünkép_helye(10) = "okt23.jpg"
        Ünkép_helye(11) = "mindenszentek.jpg"
        Ünkép_helye(12) = "mikulás.jpg"
        Ünkép_helye(13) = "szenteste.jpg"
        Ünkép_helye(14) = "karácsony.jpg"
        Ünkép_helye(15) = "karácsony.jpg"
        Ünkép_helye(16) = "valentin.jpg"
        Ünkép_helye(17) = "nőnap.jpg"
        Ünkép_helye(18) = "anyáknapja.jpg"
        Ünkép_helye(19) = "gyereknap.jpg"
        Ünkép_helye(20) = "clock.png"
        Ünkép_helye(21) = "clock.png"

        '.........................................

        For i = 0 To 21
            ' The parsed strings and the helpers' DateTime values have no time of day, so they
            ' compare equal to Date.Today only on the same day. The first match wins, so a
            ' Pentecost on the last Sunday of May shows index 2 rather than Gyereknap. Every index
            ' that does not match hides pbÜnnep, so on a day with no holiday the picture ends up
            ' hidden.
            If Date.Today = Napja(i) Then


                pbÜnnep.Visible = True
                ' Image.FromFile throws when the picture file is missing, and nothing here catches
                ' it, so the exception goes to the caller, such as Timer2_Tick.
                pbÜnnep.Image = Image.FromFile((App_path & "\resources\" & Ünkép_helye(i)).Replace("\", IO.Path.DirectorySeparatorChar))
                ToolTip1.ToolTipTitle = Ünnepelják(i)
                ünTitle = Ünnepelják(i)
                ' ünTitle and ünString keep the texts so that pbÜnnep_MouseMove can put them back
                ' after other controls have changed ToolTip1's title.
                ToolTip1.SetToolTip(pbÜnnep, Ünnep_leírása(i))
                ünString = Ünnep_leírása(i)
                Exit For
            Else : pbÜnnep.Visible = False
            End If

        Next
    End Sub

    Private Sub pbÜnnep_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbÜnnep.MouseMove
        ToolTip1.ToolTipTitle = ünTitle
        ToolTip1.SetToolTip(pbÜnnep, ünString)
        ' The form caption becomes whatever Egysor returns for the holiday title.
        Me.Text = Egysor(ünTitle)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' While the form is minimized, the holiday check is skipped on every tick.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        Ünnepek()

    End Sub

    '....Ünnepek

    Public Function Anyáknapja()
        ' it's the first sunday of May
        Dim nap As Integer
        ' The offset moves forward to the first Sunday, and a Sunday leaves nap at its default 0.
        ' If the 1st is a Wednesday, 4 is added, which gives the 5th. Declared without As, the
        ' function returns an Object holding the DateTime, which converts when stored into Napja.
        Dim Május1 As New DateTime(Now.Year, 5, 1)
        Select Case Május1.DayOfWeek
            Case DayOfWeek.Monday
                nap = 6
            Case DayOfWeek.Tuesday
                nap = 5
            Case DayOfWeek.Wednesday
                nap = 4
            Case DayOfWeek.Thursday
                nap = 3
            Case DayOfWeek.Friday
                nap = 2
            Case DayOfWeek.Saturday
                nap = 1
        End Select
        Anyáknapja = Május1.AddDays(nap)
    End Function
    Public Function Gyereknap()
        ' it's the last sunday of May
        Dim nap As Integer = 0
        ' The offsets step back to the Sunday on or before the 31st, so if the 31st is a Thursday,
        ' 4 is subtracted and the result is the 27th. Nyári and Téli use the same table for the
        ' 31st of March and of October.
        Dim Május31 As New DateTime(Now.Year, 5, 31)
        Select Case Május31.DayOfWeek
            Case DayOfWeek.Monday
                nap = -1
            Case DayOfWeek.Tuesday
                nap = -2
            Case DayOfWeek.Wednesday
                nap = -3
            Case DayOfWeek.Thursday
                nap = -4
            Case DayOfWeek.Friday
                nap = -5
            Case DayOfWeek.Saturday
                nap = -6
        End Select
        Return Május31.AddDays(nap)
    End Function
    Public Function Nyári()
        ' it's the last sunday of March
        Dim nap As Integer = 0
        ' Gives the last Sunday of March; a Sunday 31st keeps nap at 0 and returns that day
        ' itself.
        Dim Március31 As New DateTime(Now.Year, 3, 31)
        Select Case Március31.DayOfWeek
            Case DayOfWeek.Monday
                nap = -1
            Case DayOfWeek.Tuesday
                nap = -2
            Case DayOfWeek.Wednesday
                nap = -3
            Case DayOfWeek.Thursday
                nap = -4
            Case DayOfWeek.Friday
                nap = -5
            Case DayOfWeek.Saturday
                nap = -6
        End Select
        Return Március31.AddDays(nap)
    End Function
    Public Function Téli()
        ' it's the last sunday of October
        Dim nap As Integer = 0
        ' Gives the last Sunday of October; as in Nyári, the offset is never positive, so the
        ' result never leaves the month.
        Dim Október31 As New DateTime(Now.Year, 10, 31)
        Select Case Október31.DayOfWeek
            Case DayOfWeek.Monday
                nap = -1
            Case DayOfWeek.Tuesday
                nap = -2
            Case DayOfWeek.Wednesday
                nap = -3
            Case DayOfWeek.Thursday
                nap = -4
            Case DayOfWeek.Friday
                nap = -5
            Case DayOfWeek.Saturday
                nap = -6
        End Select
        Return Október31.AddDays(nap)
    End Function
    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ToolTip1.ToolTipTitle = "Le a tálcára"
    End Sub

    Private Sub Lap_Hang(ByVal Hang As Integer)
        ' The file name is the number Hang plus ".wav", so 3 plays "\Sound\3.wav". WaitToComplete
        ' blocks the calling thread until playback ends.
        My.Computer.Audio.Play(App_path & "\Sound\" & Hang & ".wav", AudioPlayMode.WaitToComplete)
    End Sub
End Class
