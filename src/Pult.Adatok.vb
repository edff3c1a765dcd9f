' Loads and saves a launcher's state in the line-oriented file Data.ini, and handles adding,
' removing and clearing buttons on the current page. Init reads 18 page names, the active group
' (Mező) and tab (Fül), a slot count for each page, then 39 targets and 39 names per page, and
' finally colours and flags. Mentés writes the same lines in the same order, so the two methods
' must change together. Lap = Mező * 6 + Fül picks the current page in Nr, Cél and Név. The delete
' handlers save and then redraw through Megjelenítés, while a drop only redraws; Option Compare
' Text makes string tests such as the ".lnk" check ignore case.
Option Compare Text

Partial Public Class Pult
     Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the file strictly by position, so the number of ReadLine calls here must match the
    ''' WriteLine calls in Mentés. With FileMode.Open, a missing Data.ini raises
    ''' FileNotFoundException.
    ''' </summary>
    Public Sub Init()
        Dim i As Integer
        Dim j As Integer
        Dim Readfromfile_Streamreader As System.IO.StreamReader
        Dim Fájlfolyam As System.IO.FileStream
        Dim warning As String
        Dim t As String
        t = ""
        warning = ""
        Fájlfolyam = New System.IO.FileStream("Data.ini", IO.FileMode.Open, IO.FileAccess.Read)
        Readfromfile_Streamreader = New System.IO.StreamReader(Fájlfolyam)
        Readfromfile_Streamreader.BaseStream.Seek(0, IO.SeekOrigin.Begin)

        ' One pass reads a whole record. The loop runs again only if lines remain after the last
        ' field.
        While (Readfromfile_Streamreader.Peek > -1)
            For i = 0 To 17
                Lapnév(i) = Readfromfile_Streamreader.ReadLine()
            Next
            ' Mező picks one of three groups of six page names, and Label2 moves under that group.
            ' A value other than 0, 1 or 2 leaves the captions and Label2 where they were.
            Mező = Val(Readfromfile_Streamreader.ReadLine())
            If Mező = 0 Then
                Label2.Location = New Point(23, 25)
                For i = 0 To 5
                    Oldal(i).Text = Lapnév(i)
                Next
            End If
            If Mező = 1 Then
                Label2.Location = New Point(308, 25)
                For i = 6 To 11
                    Oldal(i - 6).Text = Lapnév(i)
                Next
            End If
            If Mező = 2 Then
                Label2.Location = New Point(591, 25)
                For i = 12 To 17
                    Oldal(i - 12).Text = Lapnév(i)
                Next
            End If

            ' Fül is the tab within the group and must be 0 to 5, or Oldal(Fül) fails. For
            ' example, Mező 1 and Fül 2 give Lap = 8.
            Fül = Val(Readfromfile_Streamreader.ReadLine())
            For i = 0 To 5
                Oldal(i).BackColor = Color.Gray
            Next
            Oldal(Fül).BackColor = Color.Red
            Lap = Mező * 6 + Fül
            ' Nr(i) holds the index of the last used slot on page i, and -1 means empty (see
            ' Az_összes_törlése), so a page holds Nr(i) + 1 buttons.
            For i = 0 To 17
                Nr(i) = Val(Readfromfile_Streamreader.ReadLine())
            Next
            ' Skips the "[CÉL START]" marker. Inside the loop, each page's "[LAP-i]" header is
            ' skipped and then its 39 slots (0 to 38) are read.
            t = Readfromfile_Streamreader.ReadLine()
            For i = 0 To 17
                t = Readfromfile_Streamreader.ReadLine()
                For j = 0 To 38
                    Cél(i, j) = Readfromfile_Streamreader.ReadLine()
                Next
            Next
            ' Skips "[CÉL VÉGE]" and "[NÉV START]". The marker text is never checked; only the
            ' number of lines counts.
            t = Readfromfile_Streamreader.ReadLine()
            t = Readfromfile_Streamreader.ReadLine()
            For i = 0 To 17
                t = Readfromfile_Streamreader.ReadLine()
                For j = 0 To 38
                    Név(i, j) = Readfromfile_Streamreader.ReadLine()
                Next
            Next
            ' Skips "[NÉV VÉGE]" before the background colour components.
            t = Readfromfile_Streamreader.ReadLine()
            R0 = Val(Readfromfile_Streamreader.ReadLine())
            G0 = Val(Readfromfile_Streamreader.ReadLine())
            B0 = Val(Readfromfile_Streamreader.ReadLine())
            ' Color.FromArgb throws if any stored component is outside 0 to 255.
            BackColor = Color.FromArgb(R0, G0, B0)
            Bubor = Readfromfile_Streamreader.ReadLine()
            ' ToolTip1.Active needs a Boolean, so the stored line must convert, for example "True"
            ' or "False".
            ToolTip1.Active = Bubor
            elsőfutás = Readfromfile_Streamreader.ReadLine()
            winStart = Readfromfile_Streamreader.ReadLine()
            Gr = Readfromfile_Streamreader.ReadLine()
            R1 = Val(Readfromfile_Streamreader.ReadLine())
            G1 = Val(Readfromfile_Streamreader.ReadLine())
            B1 = Val(Readfromfile_Streamreader.ReadLine())
            ' col1 and col2 are each built from three component lines. Mentés writes back the
            ' components of col1 and col2 themselves, not R1..B2.
            col1 = Color.FromArgb(R1, G1, B1)
            R2 = Val(Readfromfile_Streamreader.ReadLine())
            G2 = Val(Readfromfile_Streamreader.ReadLine())
            B2 = Val(Readfromfile_Streamreader.ReadLine())
            col2 = Color.FromArgb(R2, G2, B2)
            angle = Readfromfile_Streamreader.ReadLine()

        End While
        Readfromfile_Streamreader.Close()

        ' Months 1 to 12 index the arrays directly, and element d - 1 holds the names for day d.
        ' Entries with two names separate them with "; ". February has 29 entries.
        Névnapok(1) = New String() {"Fruzsina", "Ábel", "Genovéva; Benjámin", "Titusz; Leona", "Simon", "Boldizsár", "Attila; Ramóna", _
                                                    "Gyöngyvér", "Marcell", "Melánia", "Ágota", "Ernő", "Veronika", "Bódog", "Lóránt; Lóránd", "Gusztáv", "Antal; Antónia", "Piroska", "Sára; Márió", _
                                                    "Fábián; Sebestyén", "Ágnes", "Artúr; Vince", "Zelma; Rajmund", "Timót", "Pál", "Vanda; Paula", "Angelika", "Karola; Károly", "Adél", "Martina; Gerda", "Marcella"}
        Névnapok(2) = New String() {"Ignác", "Karolina; Aida", "Balázs", "Ráhel; Csenge", _
                                                    "Ingrid; Ágota", "Dorottya; Dóra", "Tódor; Rómeó", "Aranka", "Abigél; Alex", "Elvira", "Bertold; Marietta", "Lídia; Livia", "Ella; Linda", "Bálint; Valentin", "Kolos; Georgina", "Julianna; Lilla", "Donát", "Bernadett", "Zsuzsanna", _
                                                    "Aladár; Álmos", "Eleonóra", "Gerzson", "Alfréd", "Mátyás", "Géza", "Edina", "Ákos; Bátor", "Elemér", "Szökőnap; Vince"}
        Névnapok(3) = New String() {"Albin", "Lujza", "Kornélia", "Kázmér", "Adorján; Adrián", "Leonóra; Inez", "Tamás", "Zoltán", "Franciska; Fanni", "Ildikó", "Szilárd", "Gergely", "Krisztián; Ajtony", "Matild", "Kristóf", "Henrietta", "Gertrúd; Patrik", "Sándor; Ede", _
                           "József; Bánk", "Klaudia", "Benedek", "Beáta; Izolda", "Emőke", "Gábor; Karina", "Irén; Írisz", "Emánuel", "Hajnalka", "Johanna; Gedeon", "Auguszta", "Zalán", "Árpád"}
        Névnapok(4) = New String() {"Hugó", "Áron", "Buda; Richárd", "Izidor", "Vince", "Bíborka; Vilmos", _
                            "Herman", "Dénes", "Erhard", "Zsolt", "Leó; Szaniszló", "Gyula", "Ida", "Tibor", "Anasztázia; Tas", "Csongor", "Rudolf", "Andrea; Ilma", "Emma", "Tivadar", "Konrád", "Csilla; Noémi", "Béla", "György", "Márk", "Ervin", "Zita; Mariann", "Valéria", "Péter", "Kitti; Katalin"}
        Névnapok(5) = New String() {"Fülöp; Jakab", "Zsigmond", "Tímea; Irma", "Mónika; Flórián", _
                             "Györgyi", "Ivett; Frida", "Gizella", "Mihály", "Gergely", "Ármin; Pálma", "Ferenc", "Pongrác", "Szervác; Imola", "Bonifác", "Szonja; Zsófia", "Mózes; Botond", "Paszkál", "Erik; Alexandra", "Ivó; Milán", "Bernát; Felícia", "Konstantin", "Júlia; Rita", "Dezső", "Eszter; Eliza", "Orbán", "Fülöp; Evelin", "Hella", "Emil; Csanád", "Magdolna", "Janka; Zsanett", "Angéla; Petronella"}
        Névnapok(6) = New String() {"Tünde", "Kármen; Anita", "Klotild", "Bulcsú", "Fatime", "Norbert; Cintia", _
                             "Róbert", "Medárd", "Félix", "Margit; Gréta", "Banabás", "Villő", "Anett; Antal", "Vazul", "Vid; Jolán", "Jusztin", "Laura; Aida", "Arnold; Levente", "Gyárfás", "Rafael", "Alajos; Leila", "Paulina", "Zoltán", "Iván", "Vilmos", "János; Pál", "László", "Levente; Irén", "Péter; Pál", "Pál"}
        Névnapok(7) = New String() {"Tihamér; Annamária", "Ottó", "Soma; Kornél ", "Ulrik", "Emese; Sarolta", "Csaba", _
                             "Apollónia", "Ellák", "Lukrécia", "Amália", "Nóra; Lili", "Izabella; Dalma", "Jenő", "Őrs; Stella", "Henrik; Roland", "Valter", "Endre; Elek", "Frigyes", "Emília", "Illés", "Dániel; Daniella", "Magdolna", "Lenke", "Kinga; Kincső", "Jakab; Kristóf", "Anna; Anikó", "Olga; Liliána", "Szabolcs", "Márta; Flóra", "Xénia; Judit", "Oszkár"}
        Névnapok(8) = New String() {"Boglárka", "Lehel", "Hermina", "Domonkos; Dominika", "Krisztina", "Berta; Bettina", _
                            "Ibolya", "László", "Emőd", "Lőrinc", "Tiborc; Zsuzsanna", "Klára", "Ipoly", "Marcell", "Mária", "Ábrahám", "Jácint", "Ilona", "Huba", "István", "Sámuel; Hajna", "Menyhért; Mirjam", "Bence", "Bertalan", "Lajos; Patrícia", "Izsó", "Gáspár", "Ágoston", "Beatrix; Erna", "Rózsa", "Erika; Bella"}
        Névnapok(9) = New String() {"Egyed; Egon", "Rebeka; Dorina", "Hilda", "Rozália", "Viktor; Lőrinc", "Zakariás", "Regina", _
                             "Adrienn; Mária", "Ádám", "Nikolett; Hunor", "Teodóra", "Mária", "Kornél ", "Szeréna; Roxána", "Enikő; Melitta", "Edit", "Zsófia", _
                              "Diána", "Vilhelmina", "Friderika", "Máté; Mirella", "Móric", "Tekla", "Gellért; Mercédesz", "Eufrozina; Kende", "Jusztina", "Adalbert", "Vencel", "Mihály", "Jeromos"}
        Névnapok(10) = New String() {"Malvin", "Petra", "Helga", "Ferenc", "Aurél", "Brúnó; Renáta", "Amália", "Koppány", _
                             "Dénes", "Gedeon", "Brigitta; Gitta", "Miksa", "Ede; Kálmán", "Helén", "Teréz", "Gál", "Hedvig", "Lukács", "Nándor", "Vendel", "Orsolya", "Előd", "Gyöngyi", "Salamon", "Blanka; Bianka", "Dömötör", "Szabina", "Szimonetta; Simon", "Nárcisz", "Alfonz", "Farkas"}
        Névnapok(11) = New String() {"Marianna", "Achilles", "Győző", "Károly", "Imre", "Lénárd", "Rezső", "Zsombor", _
                            "Tivadar", "Réka", "Márton", "Jónás; Renátó", "Szilvia", "Alíz", "Albert; Lipót", "Ödön", "Hortenzia; Gergő", "Jenő", "Erzsébet; Zsóka", "Jolán", "Olivér", "Cecília", "Kelemen; Klementina", "Emma", "Katalin", "Virág", "Virgil", "Stefánia", "Taksony", "András; Andor"}
        Névnapok(12) = New String() {"Elza", "Melinda; Vivien", "Ferenc; Olívia", "Borbála; Barbara", "Vilma", "Miklós", _
                     "Ambrus", "Mária", "Natália", "Judit", "Árpád", "Gabriella", "Luca; Otília", "Szilárda", "Valér", "Etelka; Aletta", "Lázár; Olimpia", "Auguszta", "Viola", "Teofil", "Tamás", "Zénó", "Viktória", "Éva; Ádám", "Eugénia", "István", "János", "Kamilla", "Tamás; Tamara", "Dávid", "Szilveszter"}

    End Sub

    ''' <summary>
    ''' FileMode.Create truncates any existing file, so each call rewrites every field in the order
    ''' Init reads them.
    ''' </summary>
    Public Sub Mentés()
        Dim i As Integer
        Dim j As Integer
        Dim Fájlfolyam As System.IO.FileStream
        Dim Wrt As System.IO.StreamWriter
        Fájlfolyam = New System.IO.FileStream("Data.ini", IO.FileMode.Create, IO.FileAccess.Write)
        Wrt = New System.IO.StreamWriter(Fájlfolyam)
        For i = 0 To 17
            Wrt.WriteLine(Lapnév(i))
        Next
        Wrt.WriteLine(Mező)
        Wrt.WriteLine(Fül)
        For i = 0 To 17
            Wrt.WriteLine(Nr(i))
        Next
        ' These markers and the "[LAP-i]" headers are written only so that Init can skip them by
        ' count.
        Wrt.WriteLine("[CÉL START]")
        For i = 0 To 17
            Wrt.WriteLine("[LAP-" & i & "]")
            For j = 0 To 38
                Wrt.WriteLine(Cél(i, j))
            Next
        Next
        Wrt.WriteLine("[CÉL VÉGE]")
        Wrt.WriteLine("[NÉV START]")
        For i = 0 To 17
            Wrt.WriteLine("[LAP-" & i & "]")
            For j = 0 To 38
                Wrt.WriteLine(Név(i, j))
            Next
        Next
        Wrt.WriteLine("[NÉV VÉGE]")
        Wrt.WriteLine(R0)
        Wrt.WriteLine(G0)
        Wrt.WriteLine(B0)
        Wrt.WriteLine(Bubor)
        Wrt.WriteLine(elsőfutás)
        Wrt.WriteLine(winStart)
        Wrt.WriteLine(Gr)
        Wrt.WriteLine(col1.R)
        Wrt.WriteLine(col1.G)
        Wrt.WriteLine(col1.B)
        Wrt.WriteLine(col2.R)
        Wrt.WriteLine(col2.G)
        Wrt.WriteLine(col2.B)
        Wrt.WriteLine(angle)

        ' Close flushes the StreamWriter's buffer. Without it, the last lines might never reach
        ' the file.
        Wrt.Close()
    End Sub

    ''' <summary>
    ''' Only file drops are accepted, and they show the copy cursor.
    ''' </summary>
    Private Sub Pult_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Each dropped file takes the next slot on the current page, because Nr(Lap) is raised before
    ''' use. With Nr(Lap) = 4, the first file goes to slot 5, the next to slot 6.
    ''' </summary>
    Public Sub Pult_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim fájlok() As String
        Dim n As Integer = -1

        fájlok = e.Data.GetData(DataFormats.FileDrop)
        For Each filnév As String In fájlok
            Nr(Lap) += 1
            n += 1


            If Nr(Lap) = 39 Then
                ' Resets the counter to the last slot before the warning, whose wait lets Timer1
                ' redraw the page. Files placed earlier in the same drop stay on the page.
                Nr(Lap) = 38
                MsgBox("Az oldalra maximum 39 - gombot lehet ráhúzni!", vbExclamation, "Tele az oldal!")
                Exit Sub
            End If
            ' Because of Option Compare Text, ".LNK" matches as well. If resolving fails,
            ' GetTarget's "Hiba !" is stored as the target.
            If Microsoft.VisualBasic.Right(filnév, 4) = ".lnk" Then
                filnév = GetTarget(filnév) 'egy változóba bekérjük az objektum célját
            End If
            ' Gmb(Nr(Lap)) is the picture box for the new slot. T_title and T_tip for that slot
            ' receive the same name and full path that Név and Cél hold.
            AddIcon(filnév, Gmb(Nr(Lap)))
            Cél(Lap, Nr(Lap)) = filnév
            Név(Lap, Nr(Lap)) = System.IO.Path.GetFileNameWithoutExtension(filnév)
            T_title(Nr(Lap)) = Név(Lap, Nr(Lap))
            T_tip(Nr(Lap)) = filnév
        Next
        ' The drop is only redrawn here. It reaches Data.ini the next time Mentés runs.
        Megjelenítés()
    End Sub

    ''' <summary>
    ''' Asks the shell for the file's icon handle through SHGetFileInfo with SHGFI_ICON, copies it
    ''' into a bitmap, then frees the handle. The string fields are pre-sized to 260 and 80
    ''' characters to match the structure's fixed-length buffers. With On Error Resume Next, a
    ''' failing step is skipped and the picture box keeps its previous image.
    ''' </summary>
    Private Sub AddIcon(ByVal Útvonal As String, ByRef Objektum As PictureBox)
        On Error Resume Next
        Dim ShInf As New SHFILEINFO
        ShInf.szDisplayName = New String(Chr(0), 260)
        ShInf.szTypeName = New String(Chr(0), 80)
        SHGetFileInfo(Útvonal, 0, ShInf, System.Runtime.InteropServices.Marshal.SizeOf(ShInf), SHGFI_ICON)
        Objektum.Image = Icon.FromHandle(ShInf.hIcon).ToBitmap
        ' ToBitmap has already copied the pixels, so the icon handle can be released here.
        DestroyIcon(ShInf.hIcon)
    End Sub

    ''' <summary>
    ''' Opens the .lnk file through the late-bound WScript.Shell COM object and returns its
    ''' TargetPath. Any error jumps to Hiba and returns "Hiba !" in place of a path.
    ''' </summary>
    Public Function GetTarget(ByVal strPath As String) As String
        On Error GoTo Hiba
        Dim Wshshell As Object
        Dim Lnk As Object
        Wshshell = CreateObject("WScript.Shell")
        Lnk = Wshshell.CreateShortcut(strPath)
        GetTarget = Lnk.TargetPath

        Lnk = Nothing
        Wshshell = Nothing
        Exit Function
Hiba:
        GetTarget = "Hiba !"
    End Function

    ''' <summary>
    ''' Replaces every character below code 32 with two spaces and keeps all others, so "a" &amp;
    ''' vbCrLf &amp; "b" becomes "a" followed by four spaces and "b". An empty input gives "".
    ''' </summary>
    Private Function Egysor(ByVal text As String) As String
        Dim i As Integer
        Dim n As Integer
        Dim eredmény As String
        eredmény = ""
        n = Len(text)
        For i = 1 To n
            If Asc(Mid(text, i, 1)) < 32 Then
                eredmény = eredmény & "  "
            Else
                eredmény = eredmény & Mid(text, i, 1)
            End If
        Next
        Return eredmény
    End Function


    Private Sub Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Home.Click
        AboutBox1.Show()
    End Sub
    ''' <summary>
    ''' A right click attaches FormMenu as the form's context menu. mnuOffice is shown only while
    ''' page 1 is current.
    ''' </summary>
    Private Sub Pult_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.ContextMenuStrip = FormMenu

            If Lap = 1 Then
                mnuOffice.Visible = True
            Else
                mnuOffice.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes slot Gomb from the current page by moving later entries down. For example, with Nr =
    ''' 5 and Gomb = 2, slots 3 to 5 move to 2 to 4, slot 5 takes slot 6's contents, and Nr becomes
    ''' 4. Capping the loop at 37 keeps i + 1 within 0 to 38. The change is saved and then redrawn.
    ''' </summary>
    Private Sub A_Gomb_Törlése_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_Gomb_Törlése.Click

        ' Each later entry moves one place down over index Gomb, closing the gap before the count
        ' drops by one. Slot 38, the last, has no later entry to take.
        For i As Integer = Gomb To Math.Min(Nr(Lap), 37)
            Cél(Lap, i) = Cél(Lap, i + 1)
            Név(Lap, i) = Név(Lap, i + 1)
        Next
        Nr(Lap) = Nr(Lap) - 1
        Mentés()
        Megjelenítés()
    End Sub

    ''' <summary>
    ''' Empties all 39 slots of the current page and hides every button. Nr = -1 marks the page
    ''' empty, so the next drop lands in slot 0.
    ''' </summary>
    Private Sub Az_összes_törlése_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Az_összes_törlése.Click
        For i As Integer = 0 To 38
            Név(Lap, i) = ""
            Cél(Lap, i) = ""
            Gmb(i).Visible = False
        Next
        Nr(Lap) = -1
        Mentés()
        Megjelenítés()
    End Sub

    ''' <summary>
    ''' Saves first, because End stops the process at once and skips any further cleanup.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Mentés()
        End
    End Sub

    ''' <summary>
    ''' Page 0 cannot be renamed. An empty reply, which Cancel also returns, keeps the old name.
    ''' Init then rereads the saved file so the tab captions show the new name.
    ''' </summary>
    Private Sub mnuLapNev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLapNev.Click
        Dim t As String
        If Lap = 0 Then Exit Sub
        t = InputBox("Írd be az új nevet:", "A lap nevének megváltoztatása", Lapnév(Lap))
        If t = "" Then t = Lapnév(Lap)
        Lapnév(Lap) = t
        Mentés()
        Init()
    End Sub

    Private Sub mnuKilépés_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKilépés.Click
        Mentés()
        ' The tray icon is hidden before End so that it is not left behind after the process
        ' stops.
        NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub mnuSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetup.Click

        Setup.Show()
    End Sub
    ''' <summary>
    ''' Builds a Win32 colour value laid out as 0x00BBGGRR from the current background. For example,
    ''' R = 10, G = 20, B = 30 gives 30 * 65536 + 20 * 256 + 10 = 1971210. That value goes first in
    ''' the custom colour list.
    ''' </summary>
    Public Sub Háttérszín_Választás()
        Dim színKód As Integer
        Dim Custom() As Integer
        ColorDialog1.Color = Setup.PictureBox1.BackColor
        színKód = 0
        R0 = Setup.PictureBox1.BackColor.R
        G0 = Setup.PictureBox1.BackColor.G
        B0 = Setup.PictureBox1.BackColor.B
        színKód = 65536 * B0 + G0 * 256 + R0

        ReDim Custom(-1)
        Custom = {65536, 6916092, 15195440, &HF5C889, &H1C077C, &H395A86, _
                   &H72D6BF, &H7100E1, &H69FCB6, &H3AF5E, &H230A9C, &H4E4836, &H2F5541, &H6FC1D9, &HE4C863, &HB30000}
        Custom(0) = színKód
        ColorDialog1.CustomColors = Custom
        ColorDialog1.ShowDialog()


        ' The dialog's result is not checked. On Cancel, Color still holds the preset colour, so
        ' the same values are written back. Choosing pure black returns without changing anything.
        If ColorDialog1.Color = Color.Black Then Exit Sub

        Setup.PictureBox1.BackColor = ColorDialog1.Color
        R0 = ColorDialog1.Color.R
        G0 = ColorDialog1.Color.G
        B0 = ColorDialog1.Color.B
        Exit Sub
    End Sub
    ''' <summary>
    ''' Minimising to the tray hides the form from the taskbar, shows the notify icon and enables
    ''' its menu. Clicking PictureBox4 does the same.
    ''' </summary>
    Private Sub mnuTálcára_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTálcára.Click, PictureBox4.Click

        Me.WindowState = FormWindowState.Minimized
        NotifyIcon1.Visible = True
        Me.ShowInTaskbar = False
        ContextMenuStrip1.Enabled = True
    End Sub

End Class
