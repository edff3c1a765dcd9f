' Az indítás: a My.Forms Pult példánya a szállított adatokkal.
Public Class IndításTeszt

    <Fact>
    Public Sub Indításkor_a_lapok_a_névnap_a_nap_és_a_rendszersor_látszik()
        UI(Sub()
               Dim ini() As String = File.ReadAllLines(Path.Combine(AppMappa, "Data.ini"))
               ' Induláskor was captured right after startup, before other tests could rename the
               ' tabs: the first tab shows the first Data.ini entry, and the last tab shows the
               ' sixth.
               Assert.Equal(ini(0), Induláskor(0))
               Assert.Equal(ini(5), Induláskor(1))
               Assert.Equal(Névnapok(Today.Month)(Today.Day - 1), Főablak.lblNévnapok.Text)
               ' DayOfWeek starts at Sunday = 0, so the list begins with Vasárnap.
               Assert.Equal({"Vasárnap", "Hétfő", "Kedd", "Szerda", "Csütörtök", "Péntek", "Szombat"}(Today.DayOfWeek), Főablak.lblNap.Text)
               Assert.Contains(New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, Induláskor(2))
               Assert.Contains("SP-0 ]", Induláskor(2))
           End Sub)
    End Sub

End Class
