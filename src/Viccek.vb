' Shows the whole text of v.txt in a rich text box when the form loads, and resizes the box
' whenever the form is resized.
Option Compare Text
Public Class Viccek

    Private Sub Vicc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        RTbox.Text = ""
        RTbox.Text = My.Computer.FileSystem.ReadAllText(App_path & "\v.txt")

    End Sub


    Private Sub Vicc_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        RTbox.Width = Me.Width - 8
        RTbox.Height = Me.Height - 24

    End Sub


End Class
