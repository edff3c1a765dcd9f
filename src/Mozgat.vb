' A small form that moves the selected entry of the current Pult page one slot left or right. On
' load it fills Gmb with Pult's picture boxes, sits beside Pult and shows the lblJelző marker
' under the selected box. Each click swaps the Cél and Név entries of slots Gomb and its
' neighbour, moves Gomb and the marker with the entry, then calls Pult.Megjelenítés and
' Pult.Mentés. Deactivating the form hides the marker and closes it.
Option Compare Text

Public Class Mozgat
    ''' <summary>
    ''' Temporaries that hold the selected entry during a swap.
    ''' </summary>
    Dim idCél As String = ""
    Dim idNév As String = ""


    ''' <summary>
    ''' Losing focus both hides the marker and closes the form, so the marker is visible only while
    ''' the form is active.
    ''' </summary>
    Private Sub Mozgat_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Pult.lblJelző.Visible = False
        Me.Close()
    End Sub

    Private Sub Mozgat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim kpx As Integer
        Dim kpy As Integer
        '--------------------------------------------------------
        Gmb(0) = Pult.Kép0
        Gmb(1) = Pult.Kép1
        Gmb(2) = Pult.Kép2
        Gmb(3) = Pult.Kép3
        Gmb(4) = Pult.Kép4
        Gmb(5) = Pult.Kép5
        Gmb(6) = Pult.Kép6
        Gmb(7) = Pult.Kép7
        Gmb(8) = Pult.Kép8
        Gmb(9) = Pult.Kép9
        Gmb(10) = Pult.Kép10
        Gmb(11) = Pult.Kép11
        Gmb(12) = Pult.Kép12
        Gmb(13) = Pult.Kép13
        Gmb(14) = Pult.Kép14
        Gmb(15) = Pult.Kép15
        Gmb(16) = Pult.Kép16
        Gmb(17) = Pult.Kép17
        Gmb(18) = Pult.Kép18
        Gmb(19) = Pult.Kép19
        Gmb(20) = Pult.Kép20
        Gmb(21) = Pult.Kép21
        Gmb(22) = Pult.Kép22
        Gmb(23) = Pult.Kép23
        Gmb(24) = Pult.Kép24
        Gmb(25) = Pult.Kép25
        Gmb(26) = Pult.Kép26
        Gmb(27) = Pult.Kép27
        Gmb(28) = Pult.Kép28
        Gmb(29) = Pult.Kép29
        Gmb(30) = Pult.Kép30
        Gmb(31) = Pult.Kép31
        Gmb(32) = Pult.Kép32
        Gmb(33) = Pult.Kép33
        Gmb(34) = Pult.Kép34
        Gmb(35) = Pult.Kép35
        Gmb(36) = Pult.Kép36
        Gmb(37) = Pult.Kép37
        Gmb(38) = Pult.Kép38
        '--------------------------------------------------------
        kpx = Pult.Location.X
        kpy = Pult.Location.Y
        ' Opens 300 pixels to the right of Pult's top-left corner, at the same height.
        Me.Location = New Point(kpx + 300, kpy)


        kpx = Gmb(Gomb).Location.X
        kpy = Gmb(Gomb).Location.Y
        Pult.lblJelző.Visible = True
        ' The marker goes 40 pixels below the selected box's corner: a box at (120, 60) puts it at
        ' (120, 100).
        Pult.lblJelző.Location = New Point(kpx, kpy + 40)

        ' Slot 0 has no left neighbour, so the left button is hidden at the start.
        If Gomb < 1 Then
            btnLeft.Visible = False
        End If

        ' Nr(Lap) is the last slot on this page, so an entry there cannot move right.
        If Gomb = Nr(Lap) Then
            btnRight.Visible = False
        End If
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        If Gomb < 1 Then
            btnLeft.Visible = False
            Return
        End If

        ' A three-step swap with slot Gomb - 1 through idCél and idNév.
        idCél = Cél(Lap, Gomb)
        idNév = Név(Lap, Gomb)

        Cél(Lap, Gomb) = Cél(Lap, Gomb - 1)
        Név(Lap, Gomb) = Név(Lap, Gomb - 1)

        Cél(Lap, Gomb - 1) = idCél
        Név(Lap, Gomb - 1) = idNév

        ' Gomb follows the moved entry, so repeated clicks keep moving the same entry and the
        ' marker tracks it.
        Gomb = Gomb - 1
        Dim kpx As Integer = Gmb(Gomb).Location.X
        Dim kpy As Integer = Gmb(Gomb).Location.Y
        Pult.lblJelző.Location = New Point(kpx, kpy + 40)
        ' Each single move is redrawn and then saved at once.
        Pult.Megjelenítés()
        Pult.Mentés()
        ' After a left move a right neighbour always exists, so the right button is shown again.
        btnRight.Visible = True
        If Gomb < 1 Then
            btnLeft.Visible = False
        End If
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        If Gomb = Nr(Lap) Then
            btnRight.Visible = False
            Return
        End If
        ' A three-step swap with slot Gomb + 1; the guard above keeps Gomb + 1 within Nr(Lap).
        idCél = Cél(Lap, Gomb)
        idNév = Név(Lap, Gomb)

        Cél(Lap, Gomb) = Cél(Lap, Gomb + 1)
        Név(Lap, Gomb) = Név(Lap, Gomb + 1)

        Cél(Lap, Gomb + 1) = idCél
        Név(Lap, Gomb + 1) = idNév

        Gomb = Gomb + 1
        Dim kpx As Integer = Gmb(Gomb).Location.X
        Dim kpy As Integer = Gmb(Gomb).Location.Y
        Pult.lblJelző.Location = New Point(kpx, kpy + 40)
        Pult.Megjelenítés()
        Pult.Mentés()

        ' After a right move slot Gomb - 1 exists, so the left button is shown again.
        btnLeft.Visible = True
        If Gomb = Nr(Lap) Then
            btnRight.Visible = False
        End If
    End Sub

End Class
