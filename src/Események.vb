Public Class Események

    Private Sub Események_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bezárás után a My.Forms új példányt ad, ezért a mai nap fájlját újra betölti.
        RTB1.LoadFile(Esemény_file)
    End Sub

End Class
