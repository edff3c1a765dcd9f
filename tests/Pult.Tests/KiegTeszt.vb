' A Kiegészítők ablak (Kieg): számológép és jegyzetek. A jegyzetek az AppMappa\Jegyzetek mappában
' vannak; a tesztek KT_ kezdetű jegyzeteket készítenek, és a végén ezeket törlik.
Public Class KiegTeszt
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        UI(AddressOf Takarít)
    End Sub

    <Fact>
    Public Sub A_Kiegészítők_gomb_megnyitja_az_ablakot_a_jegyzetek_listájával()
        UI(Sub()
               Takarít()
               File.WriteAllText(Jegyzet("KT_Lista"), "")
               Főablak.Mező = 0
               Főablak.Lap_Click(Főablak.lblLap2, EventArgs.Empty)
               Hív(Főablak, "Gomb_MouseDown", Főablak.Kép0, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
               Dim k = Global.Pult.My.MyProject.Forms.Kieg
               Assert.True(k.Visible)
               Assert.NotNull(Sor(k, "KT_Lista"))
           End Sub)
    End Sub

    <Fact>
    Public Sub A_Számológép_elem_előhozza_a_számológépet()
        UI(Sub()
               Dim k = ÚjKieg()
               Nyom(Sor(k, "Számológép"))
               Assert.True(k.Controls.GetChildIndex(k.NetPanel1) < k.Controls.GetChildIndex(k.NetPanel2))
           End Sub)
    End Sub

    <Fact>
    Public Sub Az_Új_jegyzet_fájlt_kap_más_elemre_kattintva_mentődik_és_visszatöltődik()
        UI(Sub()
               Dim k = ÚjKieg()
               ' Mégse: nem lesz jegyzet.
               Válaszol(Sub(f) Gomb(f, "Cancel").PerformClick())
               Nyom(k.NetButton1)
               Assert.Equal("", k.Label1.Text)
               Assert.Empty(Directory.GetFiles(Path.Combine(AppMappa, "Jegyzetek"), "KT_*"))
               ÚjJegyzet(k, "KT_A")
               Assert.True(File.Exists(Jegyzet("KT_A")))
               k.RTB1.Text = "alma"
               Nyom(Sor(k, "Jegyzetek..."))
               Assert.Contains("alma", File.ReadAllText(Jegyzet("KT_A")))
               ÚjJegyzet(k, "KT_B")
               k.RTB1.Text = "korte"
               Nyom(Sor(k, "KT_A"))
               Assert.Contains("korte", File.ReadAllText(Jegyzet("KT_B")))
               Assert.Equal("KT_A", k.Label1.Text)
               ' A Mono RichTextBoxa mentéskor a végére \par-t ír, betöltéskor ebből sorvég lesz.
               Assert.Equal("alma", k.RTB1.Text.TrimEnd(ChrW(10)))
           End Sub)
    End Sub

    <Fact>
    Public Sub A_Törlés_megerősítés_után_törli_a_jegyzetet_értesít_és_üres_listánál_letiltódik()
        UI(Sub()
               Dim k = ÚjKieg()
               ÚjJegyzet(k, "KT_Törlendő")
               Válaszol(Sub(f) Gomb(f, "Yes").PerformClick())
               Nyom(k.NetButton2)
               Assert.False(File.Exists(Jegyzet("KT_Törlendő")))
               Assert.Equal("Üzenet - Jegyzet", Felugró("A ""KT_TÖRLENDŐ"" - jegyzetet töröltük!").Text)
               Assert.Null(Sor(k, "KT_Törlendő"))
               Assert.Equal("", k.Label1.Text)
               Assert.False(k.NetButton2.Enabled)
           End Sub)
    End Sub

    ' Hibát fog: a Törlés a Nem válasz után is ürítette a szerkesztőt, és a következő mentés üres
    ' szöveget írt a fájlba.
    <Fact>
    Public Sub Nem_válasznál_a_jegyzet_szövege_megmarad()
        UI(Sub()
               Dim k = ÚjKieg()
               ÚjJegyzet(k, "KT_Marad")
               k.RTB1.Text = "alma"
               Válaszol(Sub(f) Gomb(f, "No").PerformClick())
               Nyom(k.NetButton2)
               Nyom(Sor(k, "Jegyzetek..."))
               Assert.Contains("alma", File.ReadAllText(Jegyzet("KT_Marad")))
           End Sub)
    End Sub

    ' Az Új a meglévő jegyzetet nem írja felül üressel, és nem duplázza; fájlnévnek nem való címnél
    ' üzen, és a cím nem marad nyitva (a következő mentés nem dobna hibát).
    <Fact>
    Public Sub Az_Új_létező_vagy_fájlnévnek_nem_való_címre_üzen_és_nem_ír_felül()
        UI(Sub()
               Dim k = ÚjKieg()
               ÚjJegyzet(k, "KT_Meglévő")
               k.RTB1.Text = "alma"
               Assert.True(ÚjJegyzetÜzenettel(k, "KT_Meglévő"))
               Nyom(Sor(k, "Jegyzetek..."))
               Assert.Contains("alma", File.ReadAllText(Jegyzet("KT_Meglévő")))
               Assert.Equal(1, k.ExplorerBar1.Controls.Cast(Of Control).Count(Function(c) c.Text = "KT_Meglévő"))
               Assert.True(ÚjJegyzetÜzenettel(k, "KT_a/b"))
               Assert.Equal("", k.Label1.Text)
               Assert.Null(Sor(k, "KT_a/b"))
               Nyom(Sor(k, "Jegyzetek..."))
           End Sub)
    End Sub

    <Fact>
    Public Sub Név_nélküli_jegyzetbe_írva_figyelmeztet_megnyitott_jegyzetnél_nem()
        UI(Sub()
               Dim k = ÚjKieg()
               k.RTB1.AppendText("x")
               Assert.NotNull(Felugró("Nem adtál nevet a jegyzetnek!"))
               k = ÚjKieg()
               ÚjJegyzet(k, "KT_Nevű")
               k.RTB1.AppendText("x")
               Assert.Null(Felugró("Nem adtál nevet"))
           End Sub)
    End Sub

    <Fact>
    Public Sub A_Font_a_kijelölés_betűjét_állítja_vegyes_kijelölésnél_is()
        UI(Sub()
               Dim k = ÚjKieg()
               ÚjJegyzet(k, "KT_Betű")
               k.RTB1.Text = "alma korte"
               k.RTB1.Select(0, 4)
               Válaszol(Sub(f) BetűOK(f, "20", "Bold"))
               Nyom(k.NetButton3)
               Assert.Equal(New Single() {20, 1}, {k.RTB1.SelectionFont.Size, k.RTB1.SelectionFont.Style})
               k.RTB1.Select(5, 5)
               Assert.Equal(FontStyle.Regular, k.RTB1.SelectionFont.Style)
               ' Vegyes kijelölésnél a SelectionFont Nothing: a Catch ág kérdez.
               k.RTB1.Select(2, 5)
               Válaszol(Sub(f) BetűOK(f, "12", "Italic"))
               Nyom(k.NetButton3)
               Assert.Equal(New Single() {12, 2}, {k.RTB1.SelectionFont.Size, k.RTB1.SelectionFont.Style})
               ' Mégse: a vegyes kijelölés betűi nem változnak.
               k.RTB1.Select(0, 10)
               Válaszol(Sub(f) Gomb(f, "Cancel").PerformClick())
               Nyom(k.NetButton3)
               k.RTB1.Select(0, 2)
               Assert.Equal(New Single() {20, 1}, {k.RTB1.SelectionFont.Size, k.RTB1.SelectionFont.Style})
           End Sub)
    End Sub

    <Fact>
    Public Sub A_vágólap_és_visszavonás_gombjai_és_menüpontjai_a_jegyzet_szövegén_dolgoznak()
        UI(Sub()
               Dim k = ÚjKieg()
               ÚjJegyzet(k, "KT_Vágólap")
               ' Másolás, Kivágás, Beillesztés, Vissza, Újra: előbb a gombok, aztán a helyi menü.
               For Each g In {New Action() {Sub() Nyom(k.NetButton8), Sub() Nyom(k.NetButton7), Sub() Nyom(k.NetButton6), Sub() Nyom(k.NetButton4), Sub() Nyom(k.NetButton5)},
                              New Action() {AddressOf k.mnuMásolás.PerformClick, AddressOf k.mnuKivágás.PerformClick, AddressOf k.mnuBeillesztés.PerformClick, AddressOf k.mnuUndo.PerformClick, AddressOf k.mnuDo.PerformClick}}
                   Clipboard.Clear()
                   k.RTB1.Text = "alma korte"
                   k.RTB1.Select(0, 4) : g(0)()
                   Assert.Equal("alma", Clipboard.GetText())
                   k.RTB1.Select(4, 6) : g(1)()
                   Assert.Equal("alma", k.RTB1.Text)
                   g(3)()
                   Assert.Equal("alma korte", k.RTB1.Text)
                   g(4)()
                   Assert.Equal("alma", k.RTB1.Text)
                   k.RTB1.Select(4, 0) : g(2)()
                   ' A Mono RichTextBoxa RTF-beillesztéskor bekezdésvéget tesz a szöveg végére.
                   Assert.Equal("alma korte", k.RTB1.Text.TrimEnd(ChrW(10)))
               Next
           End Sub)
    End Sub

    ' Eldobja a Kieg alapértelmezett példányát, így a következő megnyitás újra betölti (Frissítés).
    Private Shared Sub Takarít()
        Global.Pult.My.MyProject.Forms.Kieg = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name = "NetNotify").ToList()
            f.Close()
        Next
        For Each f In Directory.GetFiles(Path.Combine(AppMappa, "Jegyzetek"), "KT_*")
            File.Delete(f)
        Next
    End Sub

    Private Shared Function ÚjKieg() As Global.Pult.Kieg
        Takarít()
        Global.Pult.My.MyProject.Forms.Kieg.Show()
        Return Global.Pult.My.MyProject.Forms.Kieg
    End Function

    Private Shared Function Jegyzet(ByVal cím As String) As String
        Return Path.Combine(AppMappa, "Jegyzetek", cím & ".rtf")
    End Function

    Private Shared Sub ÚjJegyzet(ByVal k As Global.Pult.Kieg, ByVal cím As String)
        Válaszol(Sub(f) BeírÉsOK(f, cím))
        Nyom(k.NetButton1)
    End Sub

    ' Új jegyzet a címmel; az utána nyíló üzenetet OK-val zárja. True, ha nyílt üzenet.
    Private Shared Function ÚjJegyzetÜzenettel(ByVal k As Global.Pult.Kieg, ByVal cím As String) As Boolean
        Dim üzenet As Boolean = False
        Dim második As Timer = Nothing
        Válaszol(Sub(f)
                     második = Válaszol(Sub(m)
                                            üzenet = True
                                            Gomb(m, "OK").PerformClick()
                                        End Sub)
                     BeírÉsOK(f, cím)
                 End Sub)
        Nyom(k.NetButton1)
        második.Stop()
        Return üzenet
    End Function

    ' A vezérlő kattintása (a védett OnClick), ahogy az egér váltja ki.
    Private Shared Sub Nyom(ByVal c As Control)
        Hív(c, "OnClick", EventArgs.Empty)
    End Sub

    ' Az explorer bar fejléc- vagy elemsora a szövege szerint.
    Private Shared Function Sor(ByVal k As Global.Pult.Kieg, ByVal szöveg As String) As Control
        Return k.ExplorerBar1.Controls.Cast(Of Control).FirstOrDefault(Function(c) c.Text = szöveg)
    End Function

    ' A nyitott NetNotify felugró ablak, amelynek szövege tartalmazza a keresettet.
    Private Shared Function Felugró(ByVal szöveg As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = "NetNotify" AndAlso f.Controls("Szöveg").Text.Contains(szöveg))
    End Function

    ' A FontDialog méret- és stíluslistájából választ, majd OK.
    Private Shared Sub BetűOK(ByVal f As Form, ByVal méret As String, ByVal stílus As String)
        Dim l = f.Controls.OfType(Of ListBox).ToList()
        l(0).SelectedIndex = l(0).FindStringExact(méret)
        l(1).SelectedIndex = l(1).FindStringExact(stílus)
        Gomb(f, "OK").PerformClick()
    End Sub
End Class
