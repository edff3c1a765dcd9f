' Az alsó sor: óra, a nap eseményei, lemezek telítettsége, viccek, ünnepek, kapcsolat.
Public Class NaptárTeszt

    ''' <summary>
    ''' One mouse position with no button pressed, shared by the hover handlers.
    ''' </summary>
    Private Shared ReadOnly Egér As New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)

    <Fact>
    Public Sub Az_óra_a_pontos_időt_fölötte_a_súgó_a_mai_eseményeket_mutatja()
        UI(Sub()
               Hív(Főablak, "Timer1_Tick", Nothing, EventArgs.Empty)
               ' The clock text must parse as a time at most 3 s behind now.
               Assert.InRange((Now - CDate(Főablak.lblÓra.Text)).TotalSeconds, 0, 3)
               Hív(Főablak, "lblÓra_MouseMove", Főablak.lblÓra, Egér)
               ' The daily file lives under Napok\<Month>\<day>.rtf. For example, "december"
               ' becomes "December", and the 24th gives December\24.rtf.
               Dim hónap = StrConv(Globalization.CultureInfo.GetCultureInfo("hu-HU").DateTimeFormat.GetMonthName(Today.Month), VbStrConv.ProperCase)
               Dim rtf As New RichTextBox
               rtf.LoadFile(Path.Combine(AppMappa, "Napok", hónap, Today.Day & ".rtf"))
               Dim tipp = Főablak.ToolTip1.GetToolTip(Főablak.lblÓra)
               Assert.Equal("A mai nap eseményei:", Főablak.ToolTip1.ToolTipTitle)
               ' The tooltip is the file text before "Sportesemények:", trimmed and ended by CRLF.
               ' It closes with the day-name label's text.
               Assert.StartsWith(rtf.Text.Substring(0, rtf.Text.IndexOf("Sportesemények:")).TrimEnd() & vbCrLf, tipp)
               Assert.EndsWith(Főablak.lblNap.Text, tipp)
               ' Sportesemények nélküli napi fájl: az egész szöveg a nap eseménye.
               Dim mappa = Path.Combine(Munkamappa, "napok-próba")
               ' App_path is global. In Finally it is restored and Mai_esemenyek rerun, so Esemeny
               ' holds today's real events again for other tests.
               Dim régi = App_path
               Try
                   Directory.CreateDirectory(Path.Combine(mappa, "Napok", hónap))
                   File.WriteAllText(Path.Combine(mappa, "Napok", hónap, Today.Day & ".rtf"), "{\rtf1\ansi Csak esemény.\par}")
                   App_path = mappa
                   Mai_esemenyek()
                   Assert.Equal("Csak esemény.", Esemeny.TrimEnd())
               Finally
                   App_path = régi
                   Mai_esemenyek()
                   Directory.Delete(mappa, True)
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub A_telítettségi_sáv_az_összes_merevlemez_foglaltságát_és_méretét_mutatja_egy_sorban_is()
        UI(Sub()
               Dim lemezek = IO.DriveInfo.GetDrives().Where(Function(d) d.DriveType = IO.DriveType.Fixed AndAlso d.IsReady).ToList()
               ' Sizes are in GiB (1024^3 bytes) over ready fixed drives only. For example, 500
               ' total and 125 free give foglalt = 100 - 125/500*100 = 75, and the tooltip's
               ' leading number may differ from it by 1.
               Dim méret = lemezek.Sum(Function(d) d.TotalSize / 1024 ^ 3)
               Dim foglalt = 100 - lemezek.Sum(Function(d) d.AvailableFreeSpace / 1024 ^ 3) / méret * 100
               Try
                   Hív(Főablak, "ProgressBar1_MouseMove", Főablak.ProgressBar1, Egér)
                   Dim tipp = Főablak.ToolTip1.GetToolTip(Főablak.ProgressBar1)
                   Assert.Equal("A merevlemezek telítettsége:", Főablak.ToolTip1.ToolTipTitle)
                   Assert.InRange(Double.Parse(tipp.Split(" "c)(0)), foglalt - 1, foglalt + 1)
                   Assert.StartsWith(Főablak.Label3.Text & vbCrLf & "Méret = " & Math.Round(méret) & " GByte" & vbCrLf & "Szabad = ", tipp)
                   ' CR and LF each become two spaces, so one CRLF in the tooltip is four spaces
                   ' in the caption.
                   Assert.Equal(tipp.Replace(vbCr, "  ").Replace(vbLf, "  "), Főablak.Text)
               Finally
                   ' Az ablak fölötti egérmozgás visszaadja a címsort.
                   Hív(Főablak, "Pult_MouseMove", Főablak, Egér)
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub A_vicc_kép_fölött_egy_sorszámozott_vicc_kattintásra_az_összes_látszik()
        UI(Sub()
               Dim szöveg = File.ReadAllText(Path.Combine(AppMappa, "v.txt"))
               ' A fájl "<>" sorral kezdődik, így a darabok közül az (n+1). az n. bejegyzés.
               Dim darabok = szöveg.Split({"<>" & vbCrLf}, StringSplitOptions.None)
               ' A viccek úgy, ahogy indításkor beolvasódnak (a Pult_Load-ot újrafuttató tesztek kétszer olvasnák be).
               ReDim Vicc(2000)
               Vicc_olvas()
               ' Sok rámutatás után a fájl minden bejegyzése (az elsőt is beleértve) előkerül.
               Dim látott As New HashSet(Of Integer)
               ' 200 hovers must bring up every entry. Each title "n. vicc." must match piece n+1,
               ' preceded by CRLF.
               For próba = 1 To 200
                   Hív(Főablak, "pb_Vicc_MouseEnter", Főablak.pb_Vicc, EventArgs.Empty)
                   Dim cím = Főablak.ToolTip1.ToolTipTitle
                   Assert.Matches("^\d+\. vicc\.$", cím)
                   Dim n = CInt(cím.Split("."c)(0))
                   Assert.Equal(vbCrLf & darabok(n + 1), Főablak.ToolTip1.GetToolTip(Főablak.pb_Vicc))
                   látott.Add(n)
               Next
               ' The piece count minus one is the entry count. For example, 4 pieces mean entries
               ' 0, 1 and 2 must all have been seen.
               Assert.Equal(Enumerable.Range(0, darabok.Length - 1), látott.OrderBy(Function(n) n))
               Hív(Főablak, "pb_Vicc_Click", Főablak.pb_Vicc, EventArgs.Empty)
               Dim ablak = Global.Pult.My.MyProject.Forms.Viccek
               Try
                   Assert.True(ablak.Visible)
                   ' CRs are dropped on both sides, so CRLF against LF line endings does not
                   ' matter.
                   Assert.Equal(szöveg.Replace(vbCr, ""), ablak.RTbox.Text.Replace(vbCr, ""))
               Finally
                   ablak.Close()
               End Try
           End Sub)
    End Sub

    ' Az év első vasárnapja a hónap adott napjától (előre) vagy az utolsó vasárnap (visszafelé).
    Private Shared Function Vasárnap(ByVal nap As Date, ByVal lépés As Integer) As Date
        ' With lépés 1 or -1 the loop ends within six steps. A date that is already a Sunday comes
        ' back unchanged.
        Do Until nap.DayOfWeek = DayOfWeek.Sunday
            nap = nap.AddDays(lépés)
        Loop
        Return nap
    End Function

    <Fact>
    Public Sub Ünnepnapon_az_ünnep_képe_és_neve_látszik_más_napon_a_kép_rejtve()
        UI(Sub()
               ' A program más dátummal indul (faketime): szenteste, pünkösdvasárnap (húsvét + 49 nap) és egy hétköznap.
               For Each eset In {"2026-12-24|True|True|Szent este", "2026-05-24|True|True|Pünkösd vasárnap", "2026-12-15|False|False|"}
                   ' Each case is a date followed by the output the program must print. The
                   ' process runs on that date in its own folder.
                   Dim nap As String = eset.Split("|"c)(0)
                   Dim p As Process = KülönFolyamat(Path.Combine(Munkamappa, nap), "--ünnep", nap)
                   ' Mid from position 12 skips the 10-character date and the bar. For example,
                   ' the process must print "True|True|Szent este", and the weekday case expects
                   ' "False|False|".
                   Assert.Equal(Mid(eset, 12), p.StandardOutput.ReadToEnd().Trim())
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub A_húsvét_ismert_években_a_megfelelő_vasárnapra_esik()
        UI(Sub()
               ' Known Easter Sundays, including an early one (3/27/2016) and a late one
               ' (4/25/2038).
               For Each d In {#3/31/2024#, #4/20/2025#, #4/5/2026#, #4/21/2019#, #4/23/2000#, #4/25/2038#, #4/16/2017#, #3/27/2016#}
                   Assert.Equal(d, CDate(Húsvét(d.Year)))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub Anyák_napja_gyereknap_és_az_időszámítás_váltása_a_megfelelő_vasárnap()
        UI(Sub()
               Dim év = Now.Year
               ' These are the first Sunday of May, the last Sunday of May, and the last Sundays
               ' of March and October for the clock changes. For example, 1 May 2026 is a Friday,
               ' so Anyáknapja must give May 3.
               Assert.Equal(Vasárnap(New Date(év, 5, 1), 1), CDate(Főablak.Anyáknapja()))
               Assert.Equal(Vasárnap(New Date(év, 5, 31), -1), CDate(Főablak.Gyereknap()))
               Assert.Equal(Vasárnap(New Date(év, 3, 31), -1), CDate(Főablak.Nyári()))
               Assert.Equal(Vasárnap(New Date(év, 10, 31), -1), CDate(Főablak.Téli()))
           End Sub)
    End Sub

    <Fact>
    Public Sub A_kapcsolat_jel_fölött_a_gép_IP_címe_látszik()
        UI(Sub()
               ' The expected address is the resolver's first entry, the same one the label is
               ' expected to show.
               Dim cím = Net.Dns.GetHostEntry(Net.Dns.GetHostName()).AddressList(0)
               Hív(Főablak, "ConnectedStatusLabel_MouseMove", Főablak.ConnectedStatusLabel, Egér)
               ' Csak IPv4 címet ír ki; IPv6 első címnél az előtag marad.
               Dim várt = If(cím.AddressFamily = Net.Sockets.AddressFamily.InterNetwork, cím.ToString(), "")
               Assert.Equal("Internetkapcsolat. IP: " & várt, Főablak.ToolTip1.ToolTipTitle)
           End Sub)
    End Sub

End Class
