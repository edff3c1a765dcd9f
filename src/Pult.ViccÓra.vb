' Handles the Pult form's joke picture, clock and day labels, and background painting. Hovering
' the joke picture shows a random joke as a tooltip with longer delays, which are restored on
' leave. Clicking the picture opens Viccek, and clicking the day name opens Események. When Gr is
' True, Paint fills the form with a gradient from col1 to col2 at angle.
Imports System.ComponentModel
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Ports
Imports System.Media.SoundPlayer
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Security.Permissions

Partial Public Class Pult
    Inherits System.Windows.Forms.Form

    Private Sub pb_Vicc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_Vicc.Click
        Viccek.Show()
    End Sub

    Private Sub pb_Vicc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_Vicc.MouseEnter
        ' Setting AutomaticDelay also resets AutoPopDelay, so AutoPopDelay must be set after it to
        ' keep the joke up for 30 seconds.
        ToolTip1.AutomaticDelay = 3000
        ToolTip1.AutoPopDelay = 30000


        ' Reseeds from the timer so each hover can draw a different joke.
        Randomize()
        ' Rnd returns a value in [0, 1), so i falls in 0..V_max, the entries Vicc_olvas fills. For
        ' example, with V_max = 10 and Rnd = 0.95, Int(10.45) gives 10.
        Dim i As Integer = Int((V_max + 1) * Rnd())
        ToolTip1.ToolTipTitle = i & ". vicc."
        ToolTip1.SetToolTip(pb_Vicc, Vicc(i))

    End Sub

    Private Sub pb_Vicc_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_Vicc.MouseLeave
        ' Same order as on enter, because AutomaticDelay overwrites AutoPopDelay.
        ToolTip1.AutomaticDelay = 500
        ToolTip1.AutoPopDelay = 5000
    End Sub

    Private Sub lblÓra_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblÓra.MouseMove
        ToolTip1.ToolTipTitle = "A mai nap eseményei:"
        ToolTip1.SetToolTip(lblÓra, Esemeny & vbCrLf & vbCrLf & "  További adatokért klikkelj a mai nap nevére. ->" & lblNap.Text)
    End Sub

    Private Sub lblNap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNap.Click
        Események.Show()
    End Sub

    Private Sub Pult_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Gr = True Then
            Dim r As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
            ' Using disposes the brush after every paint.
            Using br As New System.Drawing.Drawing2D.LinearGradientBrush(r, col1, col2, angle)
                e.Graphics.FillRectangle(br, r)
            End Using
        End If
    End Sub


End Class
