Public Class frmFriss

    Private Sub frmFriss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblÜzenet.Text = "Elérhető a program új verziója!" & vbCrLf & vbCrLf & _
            "Új verzió: " & Pult.Version_1 & vbCrLf & "Jelenlegi verzió: " & Pult.Version_2
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
