' Az ablak menüje, a tálca, a kilépés, a leállítás és az újraindítás.
Public Class MenüTeszt

    <Fact>
    Public Sub Jobb_kattintásra_az_ablak_menüje_nyílik_az_Office_pont_csak_az_1_lapon()
        UI(Sub()
               Dim jobb As New MouseEventArgs(MouseButtons.Right, 1, 400, 150, 0)
               Lap = 1
               ' A right click on the form attaches FormMenu. The Office item is offered on tab 1
               ' and hidden on tab 3.
               Hív(Főablak, "Pult_MouseDown", Főablak, jobb)
               Assert.Same(Főablak.FormMenu, Főablak.ContextMenuStrip)
               Assert.True(Főablak.mnuOffice.Available)
               Lap = 3
               Hív(Főablak, "Pult_MouseDown", Főablak, jobb)
               Assert.False(Főablak.mnuOffice.Available)
           End Sub)
    End Sub

    <Fact>
    Public Sub Tálcára_téve_a_tálcaikon_menüjének_első_pontja_visszahozza_az_ablakot()
        UI(Sub()
               ' Sending the window to the tray shows the icon, drops the taskbar button and
               ' enables the icon's menu. The menu's first item undoes all three.
               Hív(Főablak.PictureBox4, "OnClick", EventArgs.Empty)
               Assert.True(Főablak.NotifyIcon1.Visible)
               Assert.False(Főablak.ShowInTaskbar)
               Assert.True(Főablak.ContextMenuStrip1.Enabled)
               Főablak.ToolStripMenuItem1.PerformClick()
               Assert.False(Főablak.NotifyIcon1.Visible)
               Assert.True(Főablak.ShowInTaskbar)
               Assert.False(Főablak.ContextMenuStrip1.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub Kilépéskor_az_ablak_és_a_tálca_menüje_is_ment_és_kilép()
        UI(Sub()
               For Each kezelő In {"mnuKilépés_Click", "ToolStripMenuItem2_Click"}
                   Dim mappa As String = Path.Combine(Munkamappa, kezelő)
                   ' Each exit handler runs in its own process and working folder, so the exit and
                   ' the saved Data.ini leave the shared form alone. The process must end with
                   ' code 0, and the eighteenth line (index 17) must read "Kilépéskor mentve".
                   Dim p As Process = KülönFolyamat(mappa, "--kilépés " & kezelő)
                   Assert.Equal(0, p.ExitCode)
                   Assert.Equal("Kilépéskor mentve", File.ReadAllLines(Path.Combine(mappa, "Data.ini"))(17))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub A_leállítás_és_az_újraindítás_a_shutdown_parancsot_hívja()
        UI(Sub()
               ' Ártalmatlan "shutdown" a PATH elején: csak felírja, amivel hívták.
               Dim mappa As String = Path.Combine(Munkamappa, "bin")
               Dim napló As String = Path.Combine(mappa, "napló")
               Directory.CreateDirectory(mappa)
               ' The script appends its arguments to napló, one line per call.
               File.WriteAllText(Path.Combine(mappa, "shutdown"), "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & napló & """" & vbLf)
               Process.Start("chmod", "+x """ & Path.Combine(mappa, "shutdown") & """").WaitForExit()
               Dim út As String = Environment.GetEnvironmentVariable("PATH")
               ' The colon is the Unix PATH separator. The old PATH is put back in Finally
               ' whatever the asserts do.
               Environment.SetEnvironmentVariable("PATH", mappa & ":" & út)
               Try
                   Hív(Főablak.imgKilép, "OnClick", EventArgs.Empty)
                   ' Várj polls until each call has left its line. The two lines are compared only
                   ' after both exist: shutdown (-s) first, restart (-r) second.
                   Assert.True(Várj(Function() File.Exists(napló)))
                   Hív(Főablak.imgÚjra, "OnClick", EventArgs.Empty)
                   Assert.True(Várj(Function() File.ReadAllLines(napló).Length = 2))
                   Assert.Equal({"-s -t 00", "-r -t 00"}, File.ReadAllLines(napló))
               Finally
                   Environment.SetEnvironmentVariable("PATH", út)
               End Try
           End Sub)
    End Sub

End Class
