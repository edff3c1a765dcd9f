' A főablak gombjai a 7. lapon (2. csoport, 2. fül): ráejtés, indítás, gombmenü, egérmozgás.
Public Class GombokTeszt

    ' A megadott gombokat a 7. lapra teszi, és oda vált, ahogy a felhasználó (nyíl a 2. csoportra, majd a 2. fül).
    Private Shared Sub Hetedik_lap(ParamArray nevek() As String)
        ' Each name goes into slot i of page 7 with a made-up target under /opt, so any later test
        ' can compare targets without touching real programs; slots past the new names are left as
        ' they were.
        For i = 0 To nevek.Length - 1
            Név(7, i) = nevek(i)
            Cél(7, i) = "/opt/" & nevek(i) & ".exe"
        Next
        ' Nr holds the index of the last filled slot, not a count: three names give 2, and a call
        ' with no names gives -1, an empty page.
        Nr(7) = nevek.Length - 1
        ' Resetting Mező first makes the arrow click start from the same group on every call,
        ' whatever an earlier test left behind on the shared main form.
        Főablak.Mező = 0
        Főablak.PictureBox2_Click(Nothing, EventArgs.Empty)
        Főablak.Lap_Click(Főablak.lblLap1, EventArgs.Empty)
    End Sub

    Private Shared Sub Ejt(ParamArray fájlok() As String)
        ' Calls the drop handler directly with a FileDrop data object holding the given paths, so
        ' no real drag and drop is needed.
        Főablak.Pult_DragDrop(Főablak, New DragEventArgs(New DataObject(DataFormats.FileDrop, fájlok), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    Private Shared Sub Kattint(ByVal gomb As Integer, ByVal melyik As MouseButtons)
        ' Calls the private MouseDown handler through reflection, with the page's button as sender
        ' and the pointer at 5,5 inside it.
        Hív(Főablak, "Gomb_MouseDown", Gmb(gomb), New MouseEventArgs(melyik, 1, 5, 5, 0))
    End Sub

    Private Shared Function Nevek() As String
        ' Joins the names from slot 0 up to Nr(7), so one string comparison checks both the
        ' contents and the order.
        Return String.Join(" ", Gombnevek(7))
    End Function

    <Fact>
    Public Sub Ráejtett_fájlok_a_lap_következő_gombjai_a_teli_lap_figyelmeztet()
        UI(Sub()
               Hetedik_lap("első")
               ' The page already holds one button, so the two dropped files land in slots 1 and
               ' 2, each named after its file name without the extension.
               Dim a = Path.Combine(Munkamappa, "jegyzet.txt"), b = Path.Combine(Munkamappa, "kép.png")
               Ejt(a, b)
               Assert.Equal("első jegyzet kép", Nevek())
               Assert.Equal(b, Cél(7, 2))
               ' The tooltip and title arrays are kept in step with Cél and Név at the same index.
               Assert.Equal(b, CType(Mező(Főablak, "T_tip"), String())(2))
               Assert.Equal("kép", CType(Mező(Főablak, "T_title"), String())(2))
               Assert.True(Gmb(2).Visible)
               ' Három fájl két szabad helyre: a harmadiknál figyelmeztet, az első kettő a lapon marad.
               Nr(7) = 36
               Dim cím As String = ""
               Válaszol(Sub(f)
                            cím = f.Text
                            ' A figyelmeztetés alatt a Timer1 is üt (másodpercenként újrarajzolja a lapot).
                            Várj(Function() False, 1200)
                            Gomb(f, "OK").PerformClick()
                        End Sub)
               ' With Nr at 36, the first file goes to slot 37 and the second to slot 38; the
               ' third file is the one that triggers the warning.
               Ejt(a, b, Path.Combine(Munkamappa, "harmadik.txt"))
               Assert.Equal("Tele az oldal!", cím)
               ' Nr stops at 38, the last slot of the page, and slot 38 holds the second file.
               Assert.Equal(38, Nr(7))
               Assert.Equal("kép", Név(7, 38))
           End Sub)
    End Sub

    ' Parancsikon: 0x4C fejléc (LinkFlags 3), üres IDList, LinkInfo (fejléc 0x1C, VolumeID, helyi út), záró 4 nulla.
    Private Shared Function Parancsikon(ByVal cél As String) As Byte()
        ' The terminating zero is part of út, so út.Length counts it: the test path of 25
        ' characters gives 26 bytes.
        Dim út = Text.Encoding.ASCII.GetBytes(cél & ChrW(0))
        Dim m As New MemoryStream, w As New BinaryWriter(m)
        w.Write(&H4C) : w.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray()) : w.Write(3)
        ' The header fields written so far take 4 + 16 + 4 = 24 (0x18) bytes; New Byte(n) has n +
        ' 1 elements, so this adds 52 zero bytes and brings the header to 0x4C.
        w.Write(New Byte(&H4C - &H18 - 1) {}) : w.Write(2) ' IDListSize 2, lezáró 00 00
        ' Seven 4-byte integers make 28 bytes, matching the 0x1C header size; the sizes grow with
        ' the path, e.g. the first value is 0x1C + 17 + 26 + 1 = 72 for the test path.
        For Each n In {&H1C + 17 + út.Length + 1, &H1C, 1, &H1C, &H1C + 17, 0, &H1C + 17 + út.Length}
            w.Write(n)
        Next
        ' The 4-byte 17 plus 13 zero bytes fill exactly 17 bytes, so the path starts at 0x1C + 17
        ' as the header says, and the extra zero byte closes the LinkInfo size counted above.
        w.Write(17) : w.Write(New Byte(12) {}) : w.Write(út) : w.Write(CByte(0)) : w.Write(0)
        Return m.ToArray()
    End Function

    <Fact>
    Public Sub Ráejtett_parancsikon_célja_lesz_a_gomb_célja_a_hibásé_Hiba()
        UI(Sub()
               ' An empty page (Nr = -1) puts the two dropped shortcuts in slots 0 and 1.
               Hetedik_lap()
               Dim jó = Path.Combine(Munkamappa, "jegyzettömb.lnk"), rossz = Path.Combine(Munkamappa, "rossz.lnk")
               File.WriteAllBytes(jó, Parancsikon("/opt/kellekek/notepad.exe"))
               File.WriteAllText(rossz, "nem parancsikon")
               Ejt(jó, rossz)
               Assert.Equal("/opt/kellekek/notepad.exe", Cél(7, 0))
               Assert.Equal("notepad", Név(7, 0))
               ' A .lnk file that cannot be read still gets a button; only its target becomes the
               ' error text.
               Assert.Equal("Hiba !", Cél(7, 1))
           End Sub)
    End Sub

    <Fact>
    Public Sub Bal_kattintás_elindítja_a_gomb_célját()
        UI(Sub()
               Hetedik_lap()
               Dim program = Path.Combine(Munkamappa, "indit.sh"), jel = Path.Combine(Munkamappa, "elindult")
               ' Deleting the marker first keeps a file left over from an earlier run from passing
               ' the test.
               File.Delete(jel)
               File.WriteAllText(program, "#!/bin/sh" & vbLf & "touch '" & jel & "'" & vbLf)
               Process.Start("chmod", "+x """ & program & """").WaitForExit()
               Ejt(program)
               Kattint(0, MouseButtons.Left)
               ' The launch runs in a separate process, so the test polls for the marker for up to
               ' 5 s instead of checking it right away.
               Assert.True(Várj(Function() File.Exists(jel)))
           End Sub)
    End Sub

    <Fact>
    Public Sub Jobb_kattintás_a_gombmenü_első_tíz_elemét_kínálja_a_CD_elemeket_nem()
        UI(Sub()
               Hetedik_lap("a", "b", "c", "d")
               Dim elemek = Főablak.Gomb_ContextMenu.Items
               ' Every item starts in the opposite state (the first ten hidden, the 11th and 12th
               ' shown), so the assertions prove that the right click itself set them.
               For i = 0 To 11
                   elemek(i).Available = i > 9
               Next
               Kattint(3, MouseButtons.Right)
               Assert.Equal(3, CInt(Global.Pult.Module1.Gomb))
               Assert.True(Főablak.Gomb_ContextMenu.Enabled)
               Assert.All(Enumerable.Range(0, 10), Sub(i) Assert.True(elemek(i).Available))
               Assert.False(elemek(10).Available Or elemek(11).Available)
               ' The menu is closed so it does not stay open on the main form that the next test
               ' shares.
               Főablak.Gomb_ContextMenu.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Átnevezés_új_nevet_ad_üres_válaszra_a_régi_marad()
        UI(Sub()
               Hetedik_lap("régi")
               ' The right click makes button 0 the current button, which the rename handler then
               ' acts on.
               Kattint(0, MouseButtons.Right)
               Dim kínált As String = ""
               Válaszol(Sub(f)
                            ' The text read here is the default the InputBox offers, taken before
                            ' the answer overwrites it.
                            kínált = f.Controls.OfType(Of TextBox).First().Text
                            BeírÉsOK(f, "új")
                        End Sub)
               Hív(Főablak, "A_Gomb_Átnevezése_Click", Nothing, EventArgs.Empty)
               Assert.Equal("régi", kínált)
               Assert.Equal("új", Név(7, 0))
               Assert.Equal("új", CType(Mező(Főablak, "T_title"), String())(0))
               Válaszol(Sub(f) BeírÉsOK(f, ""))
               Hív(Főablak, "A_Gomb_Átnevezése_Click", Nothing, EventArgs.Empty)
               Assert.Equal("új", Név(7, 0))
           End Sub)
    End Sub

    <Fact>
    Public Sub Sorrend_jobbra_balra_mozgat_és_a_lap_szélein_megáll()
        UI(Sub()
               Hetedik_lap("a", "b", "c")
               Kattint(0, MouseButtons.Right)
               Hív(Főablak, "A_Gomb_sorrend_Click", Nothing, EventArgs.Empty)
               Dim m = Global.Pult.My.MyProject.Forms.Mozgat
               ' Button 0 is already first, so the left arrow is hidden.
               Assert.False(m.btnLeft.Visible)
               m.btnRight.PerformClick()
               m.btnRight.PerformClick()
               Assert.Equal("b c a", Nevek())
               Assert.False(m.btnRight.Visible)
               ' The handler is called directly even though the button is hidden, to show that a
               ' move past the last position changes nothing.
               Hív(m, "btnRight_Click", Nothing, EventArgs.Empty)
               Assert.Equal("b c a", Nevek())
               m.btnLeft.PerformClick()
               Assert.True(m.btnRight.Visible)
               m.btnLeft.PerformClick()
               Assert.Equal("a b c", Nevek())
               Assert.False(m.btnLeft.Visible)
               Hív(m, "btnLeft_Click", Nothing, EventArgs.Empty)
               Assert.Equal("a b c", Nevek())
               m.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Másolás_a_választott_lapra_teszi_a_gombot_teli_lapra_nem()
        UI(Sub()
               Hetedik_lap("a")
               ' Nr = -1 empties page 8, so the copy must land in slot 0.
               Nr(8) = -1
               Kattint(0, MouseButtons.Right)
               Hív(Főablak, "mnuMásol_Click", Nothing, EventArgs.Empty)
               Dim f = Global.Pult.My.MyProject.Forms.Form2
               ' The source page cannot be chosen as the target.
               Assert.False(f.RB7.Enabled)
               f.RB8.Checked = True
               ' Choosing a page copies the button and closes the dialog at once.
               Assert.True(f.IsDisposed)
               Assert.Equal(0, Nr(8))
               Assert.Equal("a", Név(8, 0))
               Assert.Equal(Cél(7, 0), Cél(8, 0))
               ' Page 8 is filled up to slot 38, so the next copy must be refused and the last
               ' slot kept.
               Nr(8) = 38
               Név(8, 38) = "utolsó"
               Hív(Főablak, "mnuMásol_Click", Nothing, EventArgs.Empty)
               ' My.Forms creates a fresh Form2 here, because the previous one was disposed.
               Global.Pult.My.MyProject.Forms.Form2.RB8.Checked = True
               Assert.Equal(38, Nr(8))
               Assert.Equal("utolsó", Név(8, 38))
           End Sub)
    End Sub

    <Fact>
    Public Sub Törlés_teli_lapon_is_bezárja_a_rést()
        UI(Sub()
               ' 39 names fill slots 0 to 38, a full page.
               Hetedik_lap(Enumerable.Range(0, 39).Select(Function(i) "g" & i).ToArray())
               Kattint(5, MouseButtons.Right)
               Hív(Főablak, "A_Gomb_Törlése_Click", Nothing, EventArgs.Empty)
               ' Deleting slot 5 moves every later button one place to the left, so g38 ends up in
               ' slot 37 and the last button is hidden.
               Assert.Equal(37, Nr(7))
               Assert.Equal("g6", Név(7, 5))
               Assert.Equal("g38", Név(7, 37))
               Assert.False(Gmb(38).Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub Az_összes_törlése_kiüríti_és_elmenti_a_lapot()
        UI(Sub()
               Hetedik_lap("a", "b", "c")
               Kattint(1, MouseButtons.Right)
               Hív(Főablak, "Az_összes_törlése_Click", Nothing, EventArgs.Empty)
               Assert.Equal(-1, Nr(7))
               ' The cleared slot holds empty strings for both name and target.
               Assert.Equal("", Név(7, 2) & Cél(7, 2))
               Assert.False(Gmb(0).Visible)
               ' Reading the saved Data.ini back shows the cleared page was written to disk, not
               ' only reset in memory.
               Assert.Equal("-1", File.ReadAllLines(Path.Combine(Munkamappa, "Data.ini"))(27))
           End Sub)
    End Sub

    <Fact>
    Public Sub Az_egér_alatt_a_gomb_megnő_és_súgót_mutat_a_lap_végén_túl_nem()
        UI(Sub()
               Hetedik_lap("Jegyzet")
               ' The target mixes a tab, a CRLF and an accented letter to test how the title bar
               ' text is built.
               Cél(7, 0) = "/x/a" & vbTab & "b c" & vbCrLf & "é"
               Főablak.Megjelenítés()
               Dim hely = Gmb(0).Location
               Hív(Főablak, "gmb_MouseEnter", Gmb(0), EventArgs.Empty)
               ' Hovering grows the 35×35 button to 55×55, 10 px on every side, so it stays
               ' centred on the same spot.
               Assert.Equal(New Rectangle(hely.X - 10, hely.Y - 10, 55, 55), Gmb(0).Bounds)
               Hív(Főablak, "Gmb_Mousemove", Gmb(0), New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
               Assert.Equal("Jegyzet", Főablak.ToolTip1.ToolTipTitle)
               Assert.Equal(Cél(7, 0), Főablak.ToolTip1.GetToolTip(Gmb(0)))
               ' The tab becomes two spaces, and CR and LF each become two spaces: "/x/a\tb
               ' c\r\né" shows as "/x/a  b c    é".
               Assert.Equal("/x/a  b c    é", Főablak.Text)
               Hív(Főablak, "gmb_MouseLeave", Gmb(0), EventArgs.Empty)
               Assert.Equal(New Rectangle(hely, New Size(35, 35)), Gmb(0).Bounds)
               ' Az 1. gomb már a lap végén túl van: sem felirat, sem cím.
               Hív(Főablak, "Gmb_Mousemove", Gmb(1), New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
               ' Button 1 lies beyond Nr(7) = 0, so the title and tooltip still hold the values
               ' from button 0.
               Assert.Equal("/x/a  b c    é", Főablak.Text)
               Assert.Equal("Jegyzet", Főablak.ToolTip1.ToolTipTitle)
           End Sub)
    End Sub

End Class
