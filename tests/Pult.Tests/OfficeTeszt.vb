' Az Office lap (1. lap): keresés a Program Files alatt (Mono alatt /opt), újrakeresés, alapértelmezett böngésző.
Public Class OfficeTeszt
    Implements IDisposable

    ' Amit a teszt maga hozott létre (a legutóbbi elöl); a gépen már meglévőhöz nem nyúl.
    Private ReadOnly Készült As New List(Of String)

    ''' <summary>
    ''' xUnit makes a new instance per test and calls Dispose after it, so only this test's items
    ''' are removed. Newest-first order deletes the files before their folders, which
    ''' Directory.Delete needs to be empty.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In Készült
            If File.Exists(p) Then File.Delete(p) Else Directory.Delete(p)
        Next
    End Sub

    ' Egy Office12 mappa a keresett programok közül kettővel; csak a hiányzó részét készíti el.
    Private Function OfficeMappa() As String
        ' The Office12 folder sits under the ProgramFiles special folder. The parent is created
        ' first, so after the Insert(0) reversal it is deleted last.
        Dim mappa As String = Path.Combine(Microsoft.VisualBasic.FileIO.SpecialDirectories.ProgramFiles, "Microsoft Office", "Office12")
        For Each m In {Path.GetDirectoryName(mappa), mappa}
            ' Only folders that were missing are recorded, so an existing Microsoft Office folder
            ' is never deleted.
            If Not Directory.Exists(m) Then Directory.CreateDirectory(m) : Készült.Insert(0, m)
        Next
        For Each f In {Path.Combine(mappa, "Winword.exe"), Path.Combine(mappa, "Excel.exe")}
            If Not File.Exists(f) Then File.WriteAllText(f, "") : Készült.Insert(0, f)
        Next
        Return mappa
    End Function

    <Fact>
    Public Sub Első_futáskor_a_keresés_kitölti_az_Office_lapot_és_törli_a_jelzőt()
        UI(Sub()
               OfficeMappa()
               ' Setting the first-run flag and saving makes Pult_Load run the search as on a
               ' first start.
               Mezőbe(Főablak, "elsőfutás", True)
               Főablak.Mentés()
               Főablak.Pult_Load(Főablak, EventArgs.Empty)
               ' A gépen már meglévő (pl. Visio) találatok a két program után jönnek.
               Assert.Equal({"Microsoft Word", "Microsoft Excel"}, Gombnevek(1).Take(2))
               ' With Office12 present, tab 1 is named "Office -2007".
               Assert.Equal("Office -2007", Lapnév(1))
               Assert.False(Mező(Főablak, "elsőfutás"))
               Dim ini() As String = File.ReadAllLines("Data.ini")
               ' The cleared flag is saved on the tenth line from the end of Data.ini.
               Assert.Equal("False", ini(ini.Length - 10))
           End Sub)
    End Sub

    <Fact>
    Public Sub Újrakereséskor_a_ráhúzott_gombok_maradnak_a_régi_találatok_nem_duplázódnak()
        UI(Sub()
               ' Office mappa nélkül (ha a gépen nincs) a lap változatlan marad.
               Dim office As String = Path.Combine(Microsoft.VisualBasic.FileIO.SpecialDirectories.ProgramFiles, "Microsoft Office", "Office")
               ' Range(7, 9) covers Office7 to Office15. The empty rescan is checked only when
               ' none of them exists.
               If Not Enumerable.Range(7, 9).Any(Function(v) Directory.Exists(office & v)) Then
                   Nr(1) = 1
                   Cél(1, 0) = "/tmp/sajat.sh" : Név(1, 0) = "sajat"
                   Cél(1, 1) = "/tmp/Notepad.exe" : Név(1, 1) = "Jegyzettömb"
                   ' The rescan asks for confirmation, which is answered with OK.
                   Válaszol(Sub(f) Gomb(f, "OK").PerformClick())
                   Hív(Főablak, "mnuOffice_Click", Nothing, EventArgs.Empty)
                   Assert.Equal({"sajat", "Jegyzettömb"}, Gombnevek(1))
               End If
               Dim mappa As String = OfficeMappa()
               ' A keresés találatai ezen a gépen (a két programon kívül a már meglévők is).
               Főablak.Office()
               Dim talált() As String = Gombnevek(1)
               ' Three buttons stand before the rescan: a found program, a user-added script and
               ' an old hit whose file is not on the machine.
               Nr(1) = 2
               Cél(1, 0) = mappa & "\Winword.exe" : Név(1, 0) = "Microsoft Word"
               Cél(1, 1) = "/tmp/sajat.sh" : Név(1, 1) = "sajat"
               Cél(1, 2) = "/régi/Outlook.exe" : Név(1, 2) = "Microsoft Outlook"
               Válaszol(Sub(f) Gomb(f, "OK").PerformClick())
               Hív(Főablak, "mnuOffice_Click", Nothing, EventArgs.Empty)
               ' After the rescan each found program appears once, the old Outlook hit is gone,
               ' and the user's button is appended as the last one.
               Assert.Equal(talált.Concat({"sajat"}), Gombnevek(1))
               Assert.Equal("/tmp/sajat.sh", Cél(1, Nr(1)))
           End Sub)
    End Sub

    <Fact>
    Public Sub Az_Office_lapon_a_címke_a_böngészőt_nevezi_meg_és_a_jelző_a_gombja_alá_kerül()
        UI(Sub()
               ' The default HTTP command is saved first and put back in Finally.
               Dim visszaállít As Action = RegistryÁllapot(Microsoft.Win32.Registry.ClassesRoot, "HTTP\shell\open\command", "")
               Try
                   ' A full Firefox command line with quotes and options, from which the label
                   ' must still name the browser Firefox.
                   Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("HTTP\shell\open\command").SetValue("", """C:\Program Files\Mozilla Firefox\firefox.exe"" -osint -url ""%1""")
                   Nr(1) = 1
                   Cél(1, 0) = "/tmp/a.sh" : Név(1, 0) = "Jegyzet"
                   Cél(1, 1) = "/tmp/firefox.sh" : Név(1, 1) = "Firefox"
                   Lap = 1
                   Főablak.Megjelenítés()
                   Assert.Equal("Az alapértelmezett Web böngésző: Firefox", Főablak.lblBrowser.Text)
                   Assert.True(Főablak.lblJelző.Visible)
                   ' The indicator sits 40 px below Kép1, the button of the second entry, named
                   ' Firefox.
                   Assert.Equal(New Point(Főablak.Kép1.Left, Főablak.Kép1.Top + 40), Főablak.lblJelző.Location)
               Finally
                   visszaállít()
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub A_böngésző_neve_kis_nagybetűtől_független_az_ismeretlen_Internet_Explorer()
        UI(Sub()
               Assert.Equal("Google Chrome", Főablak.BrowserName("chrome"))
               Assert.Equal("Firefox", Főablak.BrowserName("FIREFOX"))
               Assert.Equal("K-Meleon", Főablak.BrowserName("k-meleon"))
               ' Lookup ignores case, and unknown names fall back to Internet Explorer.
               Assert.Equal("Microsoft Internet Explorer", Főablak.BrowserName("ismeretlen"))
           End Sub)
    End Sub

End Class
