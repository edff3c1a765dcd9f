' A Beállítások, a Névjegy, a mai események és az emlékeztető ablaka.
Public Class ŰrlapokTeszt
    ' Az OK a Run kulcsba ír vagy onnan töröl: a tesztek a végén visszaállítják, ami előtte ott volt.
    Private Const Run As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"

    ' A színválasztó (a program ColorDialog-ja) megnyílásakor a megadott színt választja OK-val.
    Private Shared Sub SzíntVálaszt(ByVal párbeszéd As ColorDialog, ByVal szín As Color)
        ' The colour is set on the dialog object while it is open, so OK returns it to the handler
        ' that opened it.
        Válaszol(Sub(f)
                     párbeszéd.Color = szín
                     Gomb(f, "OK").PerformClick()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Renders the form's own Paint handler into a blank bitmap of the form's size. Pixels it does
    ''' not paint keep alpha 0.
    ''' </summary>
    Private Shared Function Festés() As Bitmap
        Dim kép As New Bitmap(Főablak.Width, Főablak.Height)
        Using g = Graphics.FromImage(kép)
            Hív(Főablak, "Pult_Paint", Főablak, New PaintEventArgs(g, New Rectangle(Point.Empty, kép.Size)))
        End Using
        Return kép
    End Function

    <Fact>
    Public Sub A_beállítások_OK_után_érvényesek_a_Data_iniba_kerülnek_és_Init_után_is_megmaradnak()
        UI(Sub()
               ' The colour globals are saved here. Finally writes them back, saves and reloads,
               ' so later tests see the old settings and Data.ini.
               Dim régi = {R0, G0, B0, Bubor, Gr, col1, col2, angle}
               Dim visszaállít As Action = RegistryÁllapot(Microsoft.Win32.Registry.CurrentUser, Run, "Pult")
               Dim s As Global.Pult.Setup = Nothing
               Try
                   Gr = False
                   ' With Gr off, painting leaves (5, 5) untouched.
                   Assert.Equal(0, Festés().GetPixel(5, 5).A)
                   Hív(Főablak, "mnuSetup_Click", Nothing, EventArgs.Empty)
                   s = Global.Pult.My.MyProject.Forms.Setup
                   ' The background picker uses the main form's ColorDialog1, while the two
                   ' gradient pickers use Setup's own dialogs.
                   SzíntVálaszt(Főablak.ColorDialog1, Color.FromArgb(10, 20, 30))
                   Hív(s, "PictureBox1_Click", s.PictureBox1, EventArgs.Empty)
                   SzíntVálaszt(s.ColorDialog1, Color.FromArgb(250, 0, 0))
                   Hív(s, "pbCol_Click", s.pbCol1, EventArgs.Empty)
                   SzíntVálaszt(s.ColorDialog2, Color.FromArgb(0, 0, 250))
                   Hív(s, "pbCol_Click", s.pbCol2, EventArgs.Empty)
                   s.chkBubor.Checked = False
                   s.chkGr.Checked = True
                   s.nudAngle.Value = 90
                   s.btnOK.PerformClick()
                   ' The settings follow the "[NÉV VÉGE]" line. First come R, G, B and the Bubor
                   ' flag, then two unchecked lines, then Gr, the R, G, B of the start and end
                   ' colours, and the angle.
                   Dim ini = File.ReadAllLines(Path.Combine(Munkamappa, "Data.ini")).SkipWhile(Function(l) l <> "[NÉV VÉGE]").ToArray()
                   Assert.Equal({"10", "20", "30", "False"}, ini.Skip(1).Take(4))
                   Assert.Equal({"True", "250", "0", "0", "0", "0", "250", "90"}, ini.Skip(7))
                   ' The first pass checks the values right after OK. The second clears them and
                   ' checks them again after Init rereads Data.ini.
                   For Each újraolvasva In {False, True}
                       If újraolvasva Then
                           Főablak.BackColor = Color.White : Főablak.ToolTip1.Active = True : Gr = False : angle = 0
                           Főablak.Init()
                       End If
                       Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb, Főablak.BackColor.ToArgb)
                       ' Bubor off turns the tooltips off.
                       Assert.False(Főablak.ToolTip1.Active)
                       Assert.True(Gr)
                       Assert.Equal({250, 0, 0, 250}, {col1.R, col1.B, col2.R, col2.B})
                       Assert.Equal(90, angle)
                   Next
                   ' 90 fokos színátmenet: fent a kezdő-, lent a végszín.
                   Dim kép = Festés()
                   ' At 90 degrees the top edge is red from col1 and the bottom edge blue from
                   ' col2.
                   Assert.True(kép.GetPixel(kép.Width \ 2, 0).R > 240 AndAlso kép.GetPixel(kép.Width \ 2, kép.Height - 1).B > 240)
               Finally
                   If s IsNot Nothing AndAlso Not s.IsDisposed Then s.Close()
                   R0 = régi(0) : G0 = régi(1) : B0 = régi(2) : Bubor = régi(3) : Gr = régi(4)
                   col1 = régi(5) : col2 = régi(6) : angle = régi(7)
                   Főablak.Mentés()
                   Főablak.Init()
                   visszaállít()
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub Indítás_Windowszal_beírja_és_törli_a_Run_értéket_a_Mégse_semmit_sem_változtat()
        UI(Sub()
               ' Registry.GetValue needs the full hive path, and a missing value gives Nothing.
               Const kulcs As String = "HKEY_CURRENT_USER\" & Run
               Dim visszaállít As Action = RegistryÁllapot(Microsoft.Win32.Registry.CurrentUser, Run, "Pult")
               ' Creates the Run key if it is absent, so the test starts with the key present.
               Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Run).Close()
               Dim s As Global.Pult.Setup = Nothing
               Try
                   For Each be In {True, False}
                       Hív(Főablak, "mnuSetup_Click", Nothing, EventArgs.Empty)
                       s = Global.Pult.My.MyProject.Forms.Setup
                       s.chkWinStart.Checked = be
                       s.btnOK.PerformClick()
                       ' Checked writes the program's path under "Pult"; unchecked removes it.
                       Assert.Equal(If(be, Application.ExecutablePath, Nothing), Microsoft.Win32.Registry.GetValue(kulcs, "Pult", Nothing))
                   Next
                   Dim háttér = Főablak.BackColor.ToArgb
                   Hív(Főablak, "mnuSetup_Click", Nothing, EventArgs.Empty)
                   s = Global.Pult.My.MyProject.Forms.Setup
                   ' A fekete választás nem változtat.
                   SzíntVálaszt(Főablak.ColorDialog1, Color.Black)
                   ' After black is picked, the preview keeps the current background colour.
                   Hív(s, "PictureBox1_Click", s.PictureBox1, EventArgs.Empty)
                   Assert.Equal(háttér, s.PictureBox1.BackColor.ToArgb)
                   SzíntVálaszt(Főablak.ColorDialog1, Color.FromArgb(10, 20, 30))
                   Hív(s, "PictureBox1_Click", s.PictureBox1, EventArgs.Empty)
                   ' A real colour updates R0, G0 and B0 as soon as it is picked, before OK.
                   Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb, Color.FromArgb(R0, G0, B0).ToArgb)
                   ' Cancel closes the form and puts back both the globals and the background.
                   s.btnMégse.PerformClick()
                   Assert.True(s.IsDisposed)
                   Assert.Equal(háttér, Főablak.BackColor.ToArgb)
                   Assert.Equal(háttér, Color.FromArgb(R0, G0, B0).ToArgb)
               Finally
                   If s IsNot Nothing AndAlso Not s.IsDisposed Then s.Close()
                   visszaállít()
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub A_mai_emlékeztető_megjelenik_és_törlődik_a_régebbi_figyelmeztet_a_későbbi_vár()
        UI(Sub()
               Dim mappa = Path.Combine(AppMappa, "Reminder")
               ' The reminder file name is the first 11 characters of the current date-time text,
               ' which must also appear in lblDátum.
               Dim mai = Path.Combine(mappa, Left(CStr(Now), 11) & ".txt")
               Dim későbbi = Path.Combine(mappa, "2099. 01. 0.txt")
               Dim régi = Path.Combine(mappa, "2020. 01. 0.txt")
               Try
                   Global.Pult.My.MyProject.Forms.frmEml.Close()
                   File.WriteAllText(későbbi, "Jövőre")
                   ' A file with a later date is left waiting and shows nothing.
                   Hív(Főablak, "Timer3_Tick", Nothing, EventArgs.Empty)
                   Assert.False(Global.Pult.My.MyProject.Forms.frmEml.Visible)
                   File.WriteAllText(régi, "Elmaradt")
                   ' An older file raises the missed-reminder warning, and no file is deleted.
                   Hív(Főablak, "Timer3_Tick", Nothing, EventArgs.Empty)
                   Assert.StartsWith("Figyelem elmaradt figyelmeztetések vannak!", Global.Pult.My.MyProject.Forms.frmEml.txtÜzenet.Text)
                   Assert.True(File.Exists(régi) AndAlso File.Exists(későbbi))
                   Global.Pult.My.MyProject.Forms.frmEml.Close()
                   ' A mai fájl a régebbi mellett is megjelenik, és törlődik.
                   File.WriteAllText(mai, "Fogorvos 10-kor")
                   ' The exception is recorded so the window and file checks run first. The tick
                   ' still must not throw.
                   Dim hiba = Record.Exception(Sub() Hív(Főablak, "Timer3_Tick", Nothing, EventArgs.Empty))
                   Dim f = Global.Pult.My.MyProject.Forms.frmEml
                   Assert.True(f.Visible)
                   Assert.Equal({Left(CStr(Now), 11), "Fogorvos 10-kor"}, {f.lblDátum.Text, f.txtÜzenet.Text})
                   Assert.Null(hiba)
                   ' Today's file is deleted once it has been shown.
                   Assert.False(File.Exists(mai))
               Finally
                   Global.Pult.My.MyProject.Forms.frmEml.Close()
                   ' File.Delete does not fail on a missing file, so all three are removed
                   ' whatever state the test stopped in.
                   File.Delete(mai) : File.Delete(későbbi) : File.Delete(régi)
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub A_nap_nevére_kattintva_a_mai_események_nyílnak_meg_bezárás_után_újra_is()
        UI(Sub()
               Dim hónap = Globalization.CultureInfo.GetCultureInfo("hu-HU").DateTimeFormat.GetMonthName(Today.Month)
               ' For example, the 5th of March gives "Március 5.", which the events text must
               ' start with.
               Dim sor = StrConv(hónap, VbStrConv.ProperCase) & " " & Today.Day & "."
               Dim előző As Form = Nothing
               ' The second pass checks that after closing, a new form instance opens rather than
               ' the closed one.
               For i = 1 To 2
                   Hív(Főablak, "lblNap_Click", Főablak.lblNap, EventArgs.Empty)
                   Dim f = Global.Pult.My.MyProject.Forms.Események
                   Assert.True(f.Visible AndAlso f IsNot előző)
                   Assert.StartsWith(sor, f.RTB1.Text)
                   f.Close()
                   előző = f
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub A_Home_gomb_a_névjegyet_a_szerelvény_címével_és_verziójával_mutatja()
        UI(Sub()
               ' The expected title and version come from the program's assembly attributes.
               Dim szerelvény = GetType(Global.Pult.Pult).Assembly
               Dim cím = CType(Attribute.GetCustomAttribute(szerelvény, GetType(Reflection.AssemblyTitleAttribute)), Reflection.AssemblyTitleAttribute).Title
               Hív(Főablak, "Home_Click", Főablak.Home, EventArgs.Empty)
               Dim a = Global.Pult.My.MyProject.Forms.AboutBox1
               Try
                   Assert.Equal("Pult", cím)
                   Assert.Equal("Névjegy: " & cím, a.Text)
                   Assert.StartsWith(cím & " - ", a.LabelProductName.Text)
                   Assert.Equal("Verzió: " & szerelvény.GetName().Version.ToString(), a.LabelVersion.Text)
               Finally
                   a.Close()
               End Try
           End Sub)
    End Sub

End Class
