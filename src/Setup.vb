''' <summary>
''' Settings dialog for Pult. Load copies the shared settings into the controls, and edits stay in
''' the controls until OK writes them back, installs or removes the startup entry, saves,
''' reinitializes Pult and repaints it, while Cancel restores only R0, G0 and B0.
''' </summary>
Public Class Setup

    Private Sub Setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.BackColor = Pult.BackColor
        chkBubor.Checked = Bubor
        chkWinStart.Checked = winStart
        chkGr.Checked = Gr
        pbCol1.BackColor = col1
        pbCol2.BackColor = col2
        nudAngle.Value = angle
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Pult.Háttérszín_Választás()
    End Sub

    Private Sub pbCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCol1.Click, pbCol2.Click
        ' Both colour swatches share this handler: the sender picks its own ColorDialog, and
        ' sender is late-bound, so BackColor is read and set on whichever swatch was clicked.
        Dim Párbeszéd As ColorDialog = If(sender Is pbCol1, ColorDialog1, ColorDialog2)
        Párbeszéd.Color = sender.BackColor
        If Párbeszéd.ShowDialog() = DialogResult.OK Then sender.BackColor = Párbeszéd.Color
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        R0 = PictureBox1.BackColor.R
        G0 = PictureBox1.BackColor.G
        B0 = PictureBox1.BackColor.B
        Bubor = chkBubor.Checked
        winStart = chkWinStart.Checked
        Gr = chkGr.Checked
        col1 = pbCol1.BackColor
        col2 = pbCol2.BackColor
        angle = nudAngle.Value
        ' The startup entry follows the checkbox on every OK, whether or not it changed.
        If winStart Then
            StartUpInstall("Pult", Application.ExecutablePath, False)
        Else
            StartUpUnInstall("Pult", False)
        End If
        ' Ugyanaz a pár, mint a lap átnevezésénél: Init visszaolvassa és alkalmazza a mentett adatokat.
        Pult.Mentés()
        Pult.Init()
        ' Invalidate makes Pult_Paint redraw the gradient with the new col1, col2 and angle.
        Pult.Invalidate()
        Me.Close()
    End Sub

    Private Sub btnMégse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMégse.Click
        ' A háttérszín-választó már átírta R0, G0, B0 értékét: a még érvényes háttérszín áll vissza.
        R0 = Pult.BackColor.R
        G0 = Pult.BackColor.G
        B0 = Pult.BackColor.B
        Me.Close()
    End Sub

End Class
