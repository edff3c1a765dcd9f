' A 0. lap: meghajtónként gomb, sáv és címke (Drv_counter), a sávok súgója, a CD-menü, az összesítő sáv.
Public Class MeghajtóTeszt

    ''' <summary>
    ''' Leaves every group through the left arrow, then opens tab 0, the drive tab.
    ''' </summary>
    Private Shared Sub MeghajtóLap()
        Do While Főablak.Mező > 0
            Főablak.PictureBox1_Click(Főablak.PictureBox1, EventArgs.Empty)
        Loop
        Főablak.Lap_Click(Főablak.lbllap0, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub A_meghajtó_lap_meghajtónként_gombot_sávot_és_súgót_mutat_lapváltás_után_is()
        UI(Sub()
               ' Switching to tab 2 first checks that the drive tab is rebuilt after a tab change.
               Főablak.Lap_Click(Főablak.lblLap2, EventArgs.Empty)
               MeghajtóLap()
               Dim meghajtók = DriveInfo.GetDrives()
               ' At most 13 drives get buttons, and Nr(0) is the last index. For example, three
               ' drives give Nr(0) = 2, and Gmb(3) must then be hidden.
               Dim n As Integer = Math.Min(meghajtók.Length, 13)
               Assert.Equal(n - 1, Nr(0))
               For x As Integer = 0 To n - 1
                   Assert.True(Gmb(x).Visible)
                   Assert.Equal(meghajtók(x).RootDirectory.FullName, Cél(0, x))
                   Assert.StartsWith(meghajtók(x).Name, Mező(Főablak, "T_title")(x))
                   Assert.Contains("Méret =", Mező(Főablak, "T_tip")(x))
                   Assert.Contains(" %", Mező(Főablak, "T_teli")(x))
                   Assert.Equal(meghajtók(x).Name, Főablak.Controls("lbl_MH" & x).Text)
                   Assert.True(Főablak.Controls("Pb" & x).Visible)
               Next
               Assert.False(Gmb(n).Visible)
               ' The indicator label stays hidden on the drive tab.
               Assert.False(Főablak.lblJelző.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub A_sáv_fölött_a_súgó_és_a_címsor_a_telítettséget_mutatja()
        UI(Sub()
               MeghajtóLap()
               ' Hovering the first bar shows its fill text both in the tooltip and in the
               ' caption, with each CRLF turned into four spaces.
               Hív(Főablak, "Teli_MouseMove", Főablak.Pb0, New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
               Dim teli As String = Mező(Főablak, "T_teli")(0)
               Assert.Equal("Telítettség:", Főablak.ToolTip1.ToolTipTitle)
               Assert.Equal(teli, Főablak.ToolTip1.GetToolTip(Főablak.Pb0))
               Assert.Equal(teli.Replace(vbCrLf, "    "), Főablak.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Jobb_kattintásra_csak_a_CD_meghajtó_kínál_nyitást_és_zárást()
        UI(Sub()
               MeghajtóLap()
               Dim jobb As New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)
               Hív(Főablak, "Gomb_MouseDown", Főablak.Kép0, jobb)
               Assert.False(Főablak.mnuCD_Open.Available)
               Assert.False(Főablak.A_Gomb_Törlése.Available)
               ' The CD/DVD items depend only on T_tip: the same right click hides them before
               ' this text is set and shows them after. Button deletion is not offered in either
               ' case.
               Mező(Főablak, "T_tip")(0) = "CD/DVD meghajtó"
               Hív(Főablak, "Gomb_MouseDown", Főablak.Kép0, jobb)
               Assert.True(Főablak.mnuCD_Open.Available)
               Assert.True(Főablak.mnuCD_Close.Available)
               Assert.False(Főablak.A_Gomb_Törlése.Available)
           End Sub)
    End Sub

    <Fact>
    Public Sub Változott_meghajtószámnál_az_összesítő_sáv_újraszámolódik()
        UI(Sub()
               MeghajtóLap()
               Főablak.Label3.Text = "régi"
               ' With an unchanged drive count Drv_counter does nothing, so Label3 keeps "régi".
               Hív(Főablak, "Drv_counter")
               Assert.Equal("régi", Főablak.Label3.Text)
               ' Zeroing OldDCount forces a recount. Label3 gets the summary percent, OldDCount
               ' the real drive count and T_teli(13) the summary text.
               Főablak.OldDCount = 0
               Hív(Főablak, "Drv_counter")
               Assert.EndsWith(" %", Főablak.Label3.Text)
               Assert.Equal(DriveInfo.GetDrives().Length, Főablak.OldDCount)
               Assert.Contains("Méret =", Mező(Főablak, "T_teli")(13))
           End Sub)
    End Sub

End Class
