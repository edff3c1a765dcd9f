Public Class frmEml

    Private Sub frmEml_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Üzenet(1) a dátum, Üzenet(2) az emlékeztető szövege (Pult.Emlékeztető tölti fel).
        lblDátum.Text = Üzenet(1)
        txtÜzenet.Text = Üzenet(2)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
