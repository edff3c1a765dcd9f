''' <summary>
''' Update notice that shows, on load, the new and the current version numbers held by Pult; OK just
''' closes the window.
''' </summary>
Public Class frmFriss

    Private Sub frmFriss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblÜzenet.Text = "Elérhető a program új verziója!" & vbCrLf & vbCrLf & _
            "Új verzió: " & Pult.ÚjVerzió & vbCrLf & "Jelenlegi verzió: " & Pult.JelenlegiVerzió
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
