' Lapok: fülek, csoportváltó nyilak, lap átnevezése, mentés és visszatöltés.
Public Class LapokTeszt

    ' A 0. csoportba lép vissza (a bal nyíllal, ahogy a felhasználó).
    Private Shared Sub ElsőCsoport()
        ' The loop ends only once the left arrow has brought Mező down to 0. The form is shared
        ' between tests, so tests call this to start from group 0.
        Do While Főablak.Mező > 0
            Főablak.PictureBox1_Click(Főablak.PictureBox1, EventArgs.Empty)
        Loop
    End Sub

    <Fact>
    Public Sub Fülre_kattintva_a_lap_gombjai_látszanak_és_a_fül_piros()
        UI(Sub()
               ElsőCsoport()
               ' Nr holds the last used button index, so 1 means two buttons: Kép1 is visible and
               ' Kép2 hidden.
               Nr(3) = 1
               Cél(3, 0) = "/bin/true" : Név(3, 0) = "Egy"
               Cél(3, 1) = "/bin/false" : Név(3, 1) = "Kettő"
               ' Clicking tab 3 in group 0 selects Lap 3 and marks only that tab red. It also
               ' fills T_title from that tab's Név values.
               Főablak.Lap_Click(Főablak.lblLap3, EventArgs.Empty)
               Assert.Equal(3, Lap)
               Assert.Equal(Color.Red, Főablak.lblLap3.BackColor)
               Assert.Equal(Color.Gray, Főablak.lblLap2.BackColor)
               Assert.True(Főablak.Kép1.Visible)
               Assert.False(Főablak.Kép2.Visible)
               Assert.Equal("Kettő", Mező(Főablak, "T_title")(1))
           End Sub)
    End Sub

    <Fact>
    Public Sub A_nyilak_csoportot_váltanak_a_két_szélen_megállnak()
        UI(Sub()
               ElsőCsoport()
               ' Tabs come six to a group. With tab 2 chosen, the right arrow gives Lap = 1*6+2 =
               ' 8 and the first tab label shows Lapnév(6). Label2 moves to the group-1 position.
               Főablak.Lap_Click(Főablak.lblLap2, EventArgs.Empty)
               Főablak.PictureBox2_Click(Főablak.PictureBox2, EventArgs.Empty)
               Assert.Equal(New Point(308, 25), Főablak.Label2.Location)
               Assert.Equal(Lapnév(6), Főablak.lbllap0.Text)
               Assert.Equal(8, Lap)
               ' Two more right clicks stop at the last group, 2. Its tab 5 is Lapnév(2*6+5) =
               ' Lapnév(17).
               Főablak.PictureBox2_Click(Főablak.PictureBox2, EventArgs.Empty)
               Főablak.PictureBox2_Click(Főablak.PictureBox2, EventArgs.Empty)
               Assert.Equal(2, Főablak.Mező)
               Assert.Equal(New Point(591, 25), Főablak.Label2.Location)
               Assert.Equal(Lapnév(17), Főablak.lblLap5.Text)
               ElsőCsoport()
               ' At group 0 the left arrow changes nothing: Mező, Label2 and the tab labels stay
               ' as they were.
               Főablak.PictureBox1_Click(Főablak.PictureBox1, EventArgs.Empty)
               Assert.Equal(0, Főablak.Mező)
               Assert.Equal(New Point(23, 25), Főablak.Label2.Location)
               Assert.Equal(Lapnév(5), Főablak.lblLap5.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Lap_átnevezése_mentődik_üres_név_és_a_0_lap_nem_változik()
        UI(Sub()
               ElsőCsoport()
               Főablak.Lap_Click(Főablak.lblLap4, EventArgs.Empty)
               ' The prompt is answered with the new name. The name shows on the label and is
               ' saved to Data.ini, whose fifth line (index 4) holds tab 4's name.
               Válaszol(Sub(f) BeírÉsOK(f, "Új név"))
               Hív(Főablak, "mnuLapNev_Click", Nothing, EventArgs.Empty)
               Assert.Equal("Új név", Főablak.lblLap4.Text)
               Assert.Equal("Új név", File.ReadAllLines("Data.ini")(4))
               ' An empty answer leaves the old name in place.
               Válaszol(Sub(f) BeírÉsOK(f, ""))
               Hív(Főablak, "mnuLapNev_Click", Nothing, EventArgs.Empty)
               Assert.Equal("Új név", Főablak.lblLap4.Text)
               Főablak.Lap_Click(Főablak.lbllap0, EventArgs.Empty)
               Dim kérdés As Boolean = False
               ' On tab 0 no prompt may appear. The watcher would set kérdés if a form opened
               ' during the 300 ms wait. It is stopped afterwards so it cannot catch a later
               ' dialog.
               Dim figyelő As Timer = Válaszol(Sub(f)
                                                   kérdés = True
                                                   f.Close()
                                               End Sub)
               Hív(Főablak, "mnuLapNev_Click", Nothing, EventArgs.Empty)
               Várj(Function() kérdés, 300)
               figyelő.Stop()
               Assert.False(kérdés)
           End Sub)
    End Sub

    <Fact>
    Public Sub Mentés_után_az_Init_mindent_visszaállít()
        UI(Sub()
               Lapnév(9) = "Mentett lap"
               Nr(9) = 0 : Cél(9, 0) = "/bin/true" : Név(9, 0) = "Igaz"
               ' Group 1, tab 3 is Lap 1*6+3 = 9. Init must restore it together with the red tab
               ' and the group-1 position (308, 25).
               Főablak.Mező = 1 : Főablak.Fül = 3
               Főablak.Mentés()
               ' Clearing the globals first proves the values come back from the saved file, not
               ' from memory.
               Lapnév(9) = "" : Nr(9) = -1 : Cél(9, 0) = "" : Név(9, 0) = ""
               Főablak.Mező = 0 : Főablak.Fül = 0
               Főablak.Init()
               Assert.Equal(9, Lap)
               Assert.Equal("Mentett lap", Főablak.lblLap3.Text)
               Assert.Equal(Color.Red, Főablak.lblLap3.BackColor)
               Assert.Equal(New Point(308, 25), Főablak.Label2.Location)
               Assert.Equal(0, Nr(9))
               Assert.Equal("/bin/true", Cél(9, 0))
               Assert.Equal("Igaz", Név(9, 0))
               ' Returns to group 0 so the shared form does not carry group 1 into other tests.
               ElsőCsoport()
           End Sub)
    End Sub

End Class
