' A tesztek futtatója. A Mono az Application.StartupPath-t a folyamat fő szerelvényéből veszi, ezért a
' tesztek nem a dotnet test saját tesztgazdájában, hanem ebből a programból futnak, a Pult.exe mellől:
' így a program a saját adatmappáját (Napok, Sound, Ikon, Reminder, Jegyzetek, Pult_ver.txt) látja.
Public Module Futtató
    Public Function Main(ByVal args() As String) As Integer
        Console.OutputEncoding = Text.Encoding.UTF8
        If args.Length > 0 AndAlso args(0).StartsWith("--") Then
            ' Külön folyamatban futó próbák: a kilépésé (az End az egész folyamatot leállítja) és az
            ' ünnepeké (faketime alatt, más dátummal indítva).
            Dim f = Global.Pult.My.MyProject.Forms.Pult
            f.Show()
            Application.DoEvents()
            If args(0) = "--ünnep" Then
                Console.WriteLine(f.pbÜnnep.Visible & "|" & (f.pbÜnnep.Image IsNot Nothing) & "|" & Mező(f, "ünTitle"))
                Return 0
            End If
            Lapnév(17) = "Kilépéskor mentve"
            Hív(f, args(1), Nothing, EventArgs.Empty)
            Return 3
        End If
        Dim hibák As Integer = 0
        Dim kész As New Threading.ManualResetEvent(False)
        Using futtató = Xunit.Runners.AssemblyRunner.WithoutAppDomain(GetType(Futtató).Assembly.Location)
            futtató.OnTestPassed = Sub(i) Console.WriteLine("[OK]    " & i.TestDisplayName)
            futtató.OnTestFailed = Sub(i)
                                                 hibák += 1
                                                 Console.WriteLine("[HIBA]  " & i.TestDisplayName & vbLf & i.ExceptionMessage & vbLf & i.ExceptionStackTrace)
                                             End Sub
            futtató.OnExecutionComplete = Sub(i)
                                                        Console.WriteLine(i.TotalTests & " teszt, " & i.TestsFailed & " hibás, " & i.TestsSkipped & " kihagyva.")
                                                        kész.Set()
                                                    End Sub
            futtató.Start(If(args.Length > 0, args(0), Nothing))
            kész.WaitOne()
            Do While futtató.Status <> Xunit.Runners.AssemblyRunnerStatus.Idle
                Threading.Thread.Sleep(50)
            Loop
        End Using
        Return If(hibák = 0, 0, 1)
    End Function
End Module
