' Az indítás: a My.Forms Pult példánya a szállított adatokkal.
Public Class IndításTeszt

    <Fact>
    Public Sub Indításkor_a_lapok_a_névnap_a_nap_és_a_rendszersor_látszik()
        UI(Sub()
               Dim ini() As String = File.ReadAllLines(Path.Combine(AppMappa, "Data.ini"))
               Assert.Equal(ini(0), Főablak.lbllap0.Text)
               Assert.Equal(ini(5), Főablak.lblLap5.Text)
               Assert.Equal(MyArray(Today.Month)(Today.Day - 1), Főablak.lblNévnapok.Text)
               Assert.Equal({"Vasárnap", "Hétfő", "Kedd", "Szerda", "Csütörtök", "Péntek", "Szombat"}(Today.DayOfWeek), Főablak.lblNap.Text)
               Assert.Contains(New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, Főablak.Text)
               Assert.Contains("SP-0 ]", Főablak.Text)
           End Sub)
    End Sub

End Class
