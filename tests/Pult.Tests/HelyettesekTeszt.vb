' A gazdagép helyettesítőin (WMI, hangeszköz, frissítés-kiszolgáló) átfutó munkák.
Public Class HelyettesekTeszt

    <Fact>
    Public Sub A_gépadatok_ablak_négy_listája_kitöltve_nyílik_hibaüzenet_nélkül()
        UI(Sub()
               ' Clearing the My.Forms instance makes the next access create a new Form1, so
               ' Form1_Load runs again.
               Global.Pult.My.MyProject.Forms.Form1 = Nothing
               ' A Form1_Load hibája MsgBox-ot nyitna: bezárjuk és megjegyezzük.
               Dim hiba As String = Nothing
               ' The watchdog checks every 100 ms and closes any modal window, recording its
               ' title, so an error box cannot block the UI thread.
               Dim őr As New Timer With {.Interval = 100}
               AddHandler őr.Tick, Sub()
                                       For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                           hiba = m.Text : m.Close()
                                       Next
                                   End Sub
               őr.Start()
               Try
                   Hív(Főablak, "PictureBox3_Click", Nothing, EventArgs.Empty)
                   ' Waits up to 300 ms, and returns early if an error box has already been
                   ' caught.
                   Várj(Function() hiba IsNot Nothing, 300)
               Finally
                   őr.Stop()
               End Try
               Dim f = Global.Pult.My.MyProject.Forms.Form1
               Try
                   Assert.Null(hiba)
                   Dim listák = {f.ListView1, f.ListView2, f.ListView3, f.ListView4}
                   ' The four lists must hold 3, 18, 7 and 4 rows, in that order.
                   Assert.Equal({3, 18, 7, 4}, listák.Select(Function(l) l.Items.Count))
                   Assert.Equal({"Név", "Verzió", "Gyártó"}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Assert.Contains(" Service Pack 0.0", f.ListView1.Items(1).SubItems(1).Text)
                   ' Az első három lista minden sora értéket kap; az IDE-soroknak a Mono registryjében nincs kulcsa.
                   Assert.All(listák.Take(3).SelectMany(Function(l) l.Items.Cast(Of ListViewItem)), Sub(i) Assert.Equal(2, i.SubItems.Count))
                   ' A nem jelentett (Nothing) tulajdonság üres érték, és a sorok utána is kitöltődnek.
                   Assert.Equal({"CPU Foglalat", ""}, f.ListView2.Items(15).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                   Assert.Equal({"Hosting Board", ""}, f.ListView3.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                   Assert.Equal({"Elsődleges IDE-0", "Elsődleges IDE-1", "Másodlagos IDE-0", "Másodlagos IDE-1"}, f.ListView4.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' The IDE rows get only their caption and no value column.
                   Assert.All(f.ListView4.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal(1, i.SubItems.Count))
               Finally
                   ' Clearing it again keeps a half-built or leftover Form1 from reaching later
                   ' tests.
                   Global.Pult.My.MyProject.Forms.Form1 = Nothing
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub A_fülre_kattintás_hangja_a_null_hangeszközzel_azonnal_visszatér()
        UI(Sub()
               ' Hangkártya és null eszköz nélkül a WaitToComplete lejátszás sosem térne vissza.
               Assert.NotNull(Environment.GetEnvironmentVariable("ALSA_CONFIG_PATH"))
               ' The sound file must exist, so the click really starts playback instead of
               ' skipping it.
               Assert.True(File.Exists(Path.Combine(AppMappa, "Sound", "2.wav")))
               Dim óra = Stopwatch.StartNew()
               Főablak.Lap_Click(Főablak.lblLap1, EventArgs.Empty)
               ' Playback waits until the sound finishes, so only a null audio device lets the
               ' click return within 2 s.
               Assert.InRange(óra.ElapsedMilliseconds, 0, 2000)
           End Sub)
    End Sub

    <Fact>
    Public Sub Újabb_kiszolgált_verziónál_a_frissítés_ablak_mindkét_számot_mutatja_egyezőnél_nem_nyílik()
        UI(Sub()
               Dim szállított As String = File.ReadAllText(Path.Combine(AppMappa, "Pult_ver.txt"))
               ' Val reads the leading number of the shipped file, e.g. "5" gives a served version
               ' of 6.
               Dim újabb As Integer = CInt(Val(szállított)) + 1
               Try
                   VerziótSzolgál(CStr(újabb))
                   Főablak.Pult_Load(Főablak, EventArgs.Empty)
                   ' Single also checks that exactly one update window opened.
                   Dim friss = Application.OpenForms.OfType(Of Global.Pult.frmFriss).Single()
                   Assert.Contains("Új verzió: " & újabb & vbCrLf & "Jelenlegi verzió: " & Val(szállított), friss.lblÜzenet.Text)
                   friss.Close()
                   VerziótSzolgál(szállított)
                   Főablak.Pult_Load(Főablak, EventArgs.Empty)
                   ' When the served version equals the shipped one, no update window appears.
                   Assert.Empty(Application.OpenForms.OfType(Of Global.Pult.frmFriss))
                   ' Sikertelen letöltés (a kiszolgáló 404-et ad): a betöltés hiba nélkül végigfut.
                   File.Delete(Path.Combine(SzerverMappa, "renbevan", "dat", "Pult_ver.txt"))
                   Főablak.Pult_Load(Főablak, EventArgs.Empty)
                   Assert.Empty(Application.OpenForms.OfType(Of Global.Pult.frmFriss))
               Finally
                   ' The shipped version is restored and any leftover update window is closed,
                   ' even if an assertion failed.
                   VerziótSzolgál(szállított)
                   For Each f In Application.OpenForms.OfType(Of Global.Pult.frmFriss).ToList()
                       f.Close()
                   Next
               End Try
           End Sub)
    End Sub

End Class
