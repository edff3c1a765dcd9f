' Stand-in for the commercial Softgroup.NetNotify component, written from its callers in Kieg
' (Kieg.vb, Kieg.Designer.vb): Display() shows a small popup at the bottom right of the screen
' that closes itself after AnimationDelay milliseconds.
Namespace Global.Softgroup.NetNotify

    Public Class NetNotify
        Inherits System.ComponentModel.Component

        Public Property AnimationDelay As Integer = 3000
        Public Property BackColor As Color = SystemColors.Info
        Public Property CloseButton As Boolean = True
        Public Property Font As Font = Control.DefaultFont
        Public Property ForeColor As Color = SystemColors.InfoText
        Public Property GradientColor As Color = SystemColors.Info
        Public Property Text As String = ""
        Public Property TitleActiveColor As Color = SystemColors.ActiveCaptionText
        Public Property TitleBackColor As Color = SystemColors.ActiveCaption
        Public Property TitleFont As Font = Control.DefaultFont
        Public Property TitleForeColor As Color = SystemColors.ActiveCaptionText
        Public Property TitleGradientColor As Color = SystemColors.ActiveCaption
        Public Property TitleText As String = ""

        Private Ablak As Form
        Private Cím, Szöveg As Label
        Private WithEvents Időzítő As New System.Windows.Forms.Timer

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ' Shows the popup; while one is still open, it is updated and its time starts again.
        Public Sub Display()
            If Ablak Is Nothing OrElse Ablak.IsDisposed Then
                Ablak = New Form With {.Name = "NetNotify", .FormBorderStyle = FormBorderStyle.None,
                    .ShowInTaskbar = False, .TopMost = True, .StartPosition = FormStartPosition.Manual,
                    .Size = New Size(260, 130)}
                Cím = New Label With {.Name = "Cím", .Dock = DockStyle.Top, .Height = 26, .TextAlign = ContentAlignment.MiddleLeft}
                Szöveg = New Label With {.Name = "Szöveg", .Dock = DockStyle.Fill, .Padding = New Padding(6)}
                Ablak.Controls.Add(Szöveg)
                Ablak.Controls.Add(Cím)
                AddHandler Ablak.Paint, AddressOf Ablak_Paint
            End If
            Ablak.BackColor = BackColor
            Cím.Text = TitleText
            Cím.Font = TitleFont
            Cím.ForeColor = TitleForeColor
            Cím.BackColor = TitleBackColor
            Szöveg.Text = Text
            Szöveg.Font = Font
            Szöveg.ForeColor = ForeColor
            Szöveg.BackColor = Color.Transparent
            Ablak.Text = TitleText
            Dim terület As Rectangle = Screen.PrimaryScreen.WorkingArea
            Ablak.Location = New Point(terület.Right - Ablak.Width - 4, terület.Bottom - Ablak.Height - 4)
            ' Under Mono the shown popup takes the keyboard focus; it goes back to where it was.
            Dim fókusz As Control = Nothing
            For Each f As Form In Application.OpenForms
                If f IsNot Ablak AndAlso f.ContainsFocus Then fókusz = f.ActiveControl
            Next
            Ablak.Show()
            If fókusz IsNot Nothing Then fókusz.Focus()
            Időzítő.Stop()
            Időzítő.Interval = AnimationDelay
            Időzítő.Start()
        End Sub

        Private Sub Ablak_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim r As Rectangle = Ablak.ClientRectangle
            Using b As New System.Drawing.Drawing2D.LinearGradientBrush(r, BackColor, GradientColor, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, r)
            End Using
            e.Graphics.DrawRectangle(Pens.DimGray, 0, 0, r.Width - 1, r.Height - 1)
        End Sub

        Private Sub Időzítő_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Időzítő.Tick
            Időzítő.Stop()
            Ablak.Close()
        End Sub
    End Class

End Namespace
