' A tesztek közös környezete. A Mono WinForms szálanként tartja az üzenetsort, ezért minden teszt
' ugyanazon az egy UI-szálon fut (UI), és a programot egyszer indítja el, ahogy a My.Application:
' a My.Forms alapértelmezett Pult példányát mutatja meg, egy ideiglenes munkamappában (Data.ini, v.txt).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Környezet
    Private ReadOnly Feladatok As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Szál As Threading.Thread
    Public Munkamappa As String
    Public SzerverMappa As String
    ' A két szélső fül felirata és a címsor rögtön az indítás után (a többi teszt később átírja őket).
    Public Induláskor() As String
    Public ReadOnly AppMappa As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)

    Public ReadOnly Property Főablak As Global.Pult.Pult
        Get
            Return Global.Pult.My.MyProject.Forms.Pult
        End Get
    End Property

    ' A munka a UI-szálon fut; az ott dobott kivétel (a hibás állítás is) a tesztben jön elő.
    Public Sub UI(ByVal munka As Action)
        If Szál Is Nothing Then
            Szál = New Threading.Thread(Sub()
                                            Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                            For Each f In Feladatok.GetConsumingEnumerable()
                                                f()
                                            Next
                                        End Sub)
            Szál.IsBackground = True
            Szál.SetApartmentState(Threading.ApartmentState.STA)
            Szál.Start()
            Indít()
        End If
        Dim hiba As Exception = Nothing
        Dim kész As New Threading.ManualResetEventSlim
        Feladatok.Add(Sub()
                          Try
                              munka()
                          Catch ex As Exception
                              hiba = ex
                          Finally
                              kész.Set()
                          End Try
                      End Sub)
        kész.Wait()
        If hiba IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(hiba).Throw()
    End Sub

    Private Sub Indít()
        Munkamappa = Path.Combine(Path.GetTempPath(), "pult-teszt-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Munkamappa)
        File.Copy(Path.Combine(AppMappa, "Data.ini"), Path.Combine(Munkamappa, "Data.ini"), True)
        File.Copy(Path.Combine(AppMappa, "v.txt"), Path.Combine(Munkamappa, "v.txt"), True)
        Environment.CurrentDirectory = Munkamappa
        For Each m In {"CD_Shortcuts", "Reminder", "Jegyzetek"}
            Directory.CreateDirectory(Path.Combine(AppMappa, m))
        Next
        SzerverIndítás()
        UI(Sub()
               ' A belépő szerelvény itt a futtató; a valódi indításkor a Pult.exe, annak adatait adja a My.Application.Info.
               GetType(Microsoft.VisualBasic.ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Global.Pult.My.MyProject.Application, New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(GetType(Global.Pult.Pult).Assembly))
               Főablak.Show()
               Várj(Function() Főablak.Visible, 2000)
               Induláskor = {Főablak.lbllap0.Text, Főablak.lblLap5.Text, Főablak.Text}
           End Sub)
    End Sub

    ' A frissítés-kiszolgáló helyettesítője saját mappából szolgál ki; a kért verziószámot ide kell írni.
    Private Sub SzerverIndítás()
        Dim gyökér As String = AppMappa
        Do Until Directory.Exists(Path.Combine(gyökér, "stubs"))
            gyökér = Path.GetDirectoryName(gyökér)
        Loop
        Dim forrás As String = Path.Combine(gyökér, "stubs", "UpdateServer", "bin", "Debug", "net48")
        SzerverMappa = Path.Combine(Munkamappa, "szerver")
        Directory.CreateDirectory(Path.Combine(SzerverMappa, "renbevan", "dat"))
        File.Copy(Path.Combine(forrás, "UpdateServer.exe"), Path.Combine(SzerverMappa, "UpdateServer.exe"), True)
        VerziótSzolgál(File.ReadAllText(Path.Combine(AppMappa, "Pult_ver.txt")))
        Dim figyelő As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        figyelő.Start()
        Dim port As Integer = CType(figyelő.LocalEndpoint, Net.IPEndPoint).Port
        figyelő.Stop()
        Dim szerver As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(SzerverMappa, "UpdateServer.exe") & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        szerver.StandardOutput.ReadLine()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            szerver.Kill()
                                                            Directory.Delete(Munkamappa, True)
                                                        End Sub
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
    End Sub

    Public Sub VerziótSzolgál(ByVal szám As String)
        File.WriteAllText(Path.Combine(SzerverMappa, "renbevan", "dat", "Pult_ver.txt"), szám)
    End Sub

    ' Az üzeneteket feldolgozva vár, amíg a feltétel teljesül (legfeljebb ms ezredmásodpercig).
    Public Function Várj(ByVal feltétel As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim vége As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            If feltétel() Then Return True
            Threading.Thread.Sleep(20)
        Loop While Now < vége
        Return False
    End Function

    ' A következő modális ablakot (MsgBox, InputBox, megerősítés) a kezelő kapja meg, amikor megjelenik.
    Public Function Válaszol(ByVal kezelő As Action(Of Form)) As Timer
        Dim időzítő As New Timer With {.Interval = 100}
        AddHandler időzítő.Tick, Sub()
                                     For Each f As Form In New ArrayList(Application.OpenForms)
                                         If f.Modal Then
                                             időzítő.Stop()
                                             kezelő(f)
                                             Exit For
                                         End If
                                     Next
                                 End Sub
        időzítő.Start()
        Return időzítő
    End Function

    ' Az InputBox szövegmezőjébe írja a választ és az OK-t nyomja meg.
    Public Sub BeírÉsOK(ByVal f As Form, ByVal szöveg As String)
        f.Controls.OfType(Of TextBox).First().Text = szöveg
        Gomb(f, "OK").PerformClick()
    End Sub

    Public Function Gomb(ByVal szülő As Control, ByVal felirat As String) As Button
        Return szülő.Controls.OfType(Of Button).First(Function(b) b.Text = felirat)
    End Function

    ' A program privát tagjai (eseménykezelők, mezők) elérése néven.
    Public Function Hív(ByVal o As Object, ByVal név As String, ParamArray ByVal args() As Object) As Object
        Return o.GetType().GetMethod(név, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(o, args)
    End Function

    Public Function Mező(ByVal o As Object, ByVal név As String) As Object
        Return o.GetType().GetField(név, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(o)
    End Function

    ' A programot külön folyamatban indítja (a tesztfuttató egy --próba módjában) a szállított adatok
    ' másolatával a megadott mappában, kérésre más dátummal (faketime); megvárja a végét.
    Public Function KülönFolyamat(ByVal mappa As String, ByVal próba As String, Optional ByVal dátum As String = Nothing) As Process
        Directory.CreateDirectory(mappa)
        File.Copy(Path.Combine(AppMappa, "Data.ini"), Path.Combine(mappa, "Data.ini"), True)
        File.Copy(Path.Combine(AppMappa, "v.txt"), Path.Combine(mappa, "v.txt"), True)
        Dim p As Process = Process.Start(New ProcessStartInfo("env", If(dátum Is Nothing, "", "faketime " & dátum & " ") & "mono """ & Path.Combine(AppMappa, "Pult.Tests.exe") & """ " & próba) With {.UseShellExecute = False, .WorkingDirectory = mappa, .RedirectStandardOutput = True})
        p.WaitForExit(60000)
        Return p
    End Function

    ' A registry (Mono alatt a gépen maradó tárolója) egy értékének mostani állapota; a visszaadott művelet
    ' ezt állítja vissza: a régi értéket visszaírja vagy az újat törli, a közben készült kulcsokat törli.
    Public Function RegistryÁllapot(ByVal gyökér As Microsoft.Win32.RegistryKey, ByVal kulcs As String, ByVal név As String) As Action
        Dim részek() As String = kulcs.Split("\"c)
        Dim új As String = Enumerable.Range(1, részek.Length).Select(Function(n) String.Join("\", részek.Take(n))).FirstOrDefault(Function(k) gyökér.OpenSubKey(k) Is Nothing)
        Dim előtte As Object = If(új Is Nothing, gyökér.OpenSubKey(kulcs).GetValue(név), Nothing)
        Return Sub()
                   If új IsNot Nothing Then
                       gyökér.DeleteSubKeyTree(új, False)
                   ElseIf előtte Is Nothing Then
                       gyökér.OpenSubKey(kulcs, True).DeleteValue(név, False)
                   Else
                       gyökér.OpenSubKey(kulcs, True).SetValue(név, előtte)
                   End If
               End Sub
    End Function

    ' A lap gombjainak nevei sorban.
    Public Function Gombnevek(ByVal lap As Integer) As String()
        Return Enumerable.Range(0, Nr(lap) + 1).Select(Function(i) Név(lap, i)).ToArray()
    End Function

    Public Sub Mezőbe(ByVal o As Object, ByVal név As String, ByVal érték As Object)
        o.GetType().GetField(név, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).SetValue(o, érték)
    End Sub
End Module
