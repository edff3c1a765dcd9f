' A note-taking form that keeps each note as an RTF file, named after its title, in the Jegyzetek
' folder under the startup path. It lists those files in the explorer bar's second group and edits
' the selected note in RTB1. Label1 holds the open note's title and is the state everything
' shares: Mentés writes RTB1 to the file Label1 names. Each handler that switches or creates notes
' therefore calls Mentés first, before Label1 or RTB1 change. Frissítés rebuilds the list from the
' folder, clears the editor and runs on load, after a delete and after a failed create.
Option Compare Text
Imports System.IO
Public Class Kieg
    ''' <summary>
    ''' Set from the clicked group's or item's key, so 1 or 2 in the cases handled below.
    ''' </summary>
    Public Group As Integer
    ''' <summary>
    ''' Ends in a backslash, so every note and icon path is built by plain concatenation onto it.
    ''' </summary>
    Dim App_path As String = Application.StartupPath & "\"

    Private Sub Kieg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'A komponensek regisztrálása
        Softgroup.NetButton.License.LicenseName = "licensee"
        Softgroup.NetButton.License.LicenseUser = "user@mail.example"
        Softgroup.NetButton.License.LicenseKey = "NETBUTTON_LICENSE_KEY"
        Softgroup.NetExplorerBar.License.LicenseName = "licensee"
        Softgroup.NetExplorerBar.License.LicenseUser = "user@mail.example"
        Softgroup.NetExplorerBar.License.LicenseKey = "NETEXPLORERBAR_LICENSE_KEY"
        ' Runs after the component setup, since it fills Group2 and clears the editor.
        Frissítés()
    End Sub

    Private Sub ExplorerBar1_GroupClick(ByVal sender As Object, ByVal e As Softgroup.NetExplorerBar.GroupClickEventArgs) Handles ExplorerBar1.GroupClick
        ' Saves the open note before the panel changes, while Label1 still names it.
        Mentés()
        Dim Kulcs As String
        Kulcs = e.Group.Key
        ' Val reads leading digits only, so a key of "2" gives 2 and a non-numeric key gives 0.
        Group = CInt(Val(Kulcs))
        Select Case Kulcs
            Case "1"
                NetPanel1.BringToFront()
            Case "2"
                NetPanel2.BringToFront()
        End Select
    End Sub

    Private Sub ExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Softgroup.NetExplorerBar.ItemClickEventArgs) Handles ExplorerBar1.ItemClick
        Mentés()
        ' CInt fails if the key's first character is not a digit, and the exception is not caught
        ' here.
        Group = CInt(Strings.Left(e.Item.Key, 1))
        Select Case Group
            Case 1
                NetPanel1.BringToFront()
                Exit Select
            Case 2
                NetPanel2.BringToFront()
                ' The title is set before loading because the file path is built from Label1.Text.
                Label1.Text = e.Item.Text
                Try
                    ' A missing or unreadable note file is not opened: the editor is emptied and
                    ' Label1 cleared, so no save writes the previous note's text under its name.
                    RTB1.LoadFile(App_path & "Jegyzetek\" & Label1.Text & ".rtf")
                Catch
                    RTB1.Clear()
                    Label1.Text = ""
                End Try
                Exit Select
        End Select
    End Sub

    Private Sub NetButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NetButton1.Click
        Mentés()
        Dim Jnev As String
        ' InputBox returns an empty string on Cancel, which the length check below treats as no
        ' new note.
        Jnev = InputBox("Mi legyen a jegyzet címe? :", "Jegyzetcím.")
        Try
            If Len(Jnev) > 0 Then
                ' An existing note of that title is kept, not overwritten with an empty one.
                If File.Exists(App_path & "Jegyzetek\" & Jnev & ".rtf") Then
                    MsgBox("Már van ilyen című jegyzet: " & Jnev, MsgBoxStyle.Exclamation, "Jegyzetcím.")
                    Exit Sub
                End If
                Label1.Text = Jnev
                RTB1.Clear()
                Dim image As System.Drawing.Image
                ' On Windows the separator is a backslash, so the Replace leaves the path
                ' unchanged.
                image = System.Drawing.Image.FromFile((App_path & "Ikon\Wordpad.png").Replace("\", IO.Path.DirectorySeparatorChar))
                Group2.Items.Add(Jnev, "2", image)
                ' Saving the cleared editor creates the empty RTF file, so later refreshes list
                ' the new note.
                Mentés()
                ' A note now exists, so deleting is allowed again.
                NetButton2.Enabled = True
            End If
        Catch
            ' A title that is no valid file name cannot be saved: the list and Label1 are rebuilt
            ' from the folder, so the bad name does not stay open.
            MsgBox("Ezzel a címmel nem menthető a jegyzet: " & Jnev, MsgBoxStyle.Exclamation, "Jegyzetcím.")
            Frissítés()
        End Try
    End Sub

    Private Sub NetButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NetButton2.Click
        ' An empty title means no note is open, so there is nothing to delete.
        If Not (Label1.Text = "") Then
            Dim valasz As MsgBoxResult
            valasz = MsgBox("Valóban törlöd a: " & Label1.Text & " - jegyzetet?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Törlés megerősítése.")
            If valasz = MsgBoxResult.Yes Then
                File.Delete(App_path & "Jegyzetek\" & Label1.Text & ".rtf")
                NetNotify1.TitleText = "Üzenet - Jegyzet"
                ' The trailing line breaks only pad the notification's text area.
                NetNotify1.Text = "A """ & UCase(Label1.Text) & """ - jegyzetet töröltük!" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf
                NetNotify1.Display()
                ' Frissítés also empties Label1, so the deleted note's name cannot be saved back
                ' by a later Mentés.
                Frissítés()
                RTB1.Clear()
            End If
        End If
    End Sub

    Private Sub Frissítés()
        Group2.Items.Clear()
        RTB1.Clear()
        Label1.Text = ""
        Dim fajl As String
        Dim i As Integer
        Dim image As System.Drawing.Image
        i = 0
        image = System.Drawing.Image.FromFile((App_path & "Ikon\Wordpad.png").Replace("\", IO.Path.DirectorySeparatorChar))
        ' Every file in the folder is listed whatever its extension, titled by its name without
        ' extension; a missing folder makes GetFiles throw, uncaught here.
        For Each fajl In Directory.GetFiles(App_path & "Jegyzetek\")
            Group2.Items.Add(Path.GetFileNameWithoutExtension(fajl), "2", image)
            i = i + 1
        Next
        ' With no files found, the delete button is disabled; it is re-enabled only when a note is
        ' created.
        If i = 0 Then
            Group2.Items.Clear()
            NetButton2.Enabled = False
        End If
    End Sub

    Private Sub Mentés()
        If Not (Label1.Text = "") Then
            ' SaveFile overwrites the existing file of that title.
            RTB1.SaveFile(App_path & "Jegyzetek\" & Label1.Text & ".rtf")
        End If
    End Sub

    Private Sub NetButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NetButton3.Click
        Try
            ' SelectionFont is Nothing when the selection mixes fonts, so reading Name throws and
            ' the Catch shows the dialog without presetting the current font.
            Dim Fontnév As String = RTB1.SelectionFont.Name
            Dim Méret As Single = RTB1.SelectionFont.Size
            Dim Stílus As Drawing.FontStyle = RTB1.SelectionFont.Style
            FD1.Font = New Drawing.Font(Fontnév, Méret, Stílus)
            FD1.Color = RTB1.SelectionColor
            FD1.ShowColor = True
            If FD1.ShowDialog() <> DialogResult.OK Then Exit Sub
            RTB1.SelectionFont = New Drawing.Font(FD1.Font.Name, _
                    FD1.Font.Size, FD1.Font.Style)
            RTB1.SelectionColor = FD1.Color
        Catch
            FD1.ShowColor = True
            If FD1.ShowDialog() <> DialogResult.OK Then Exit Sub
            RTB1.SelectionFont = New Drawing.Font(FD1.Font.Name, _
                    FD1.Font.Size, FD1.Font.Style)
            RTB1.SelectionColor = FD1.Color
        End Try
    End Sub

    Private Sub RTB1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RTB1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The context menu is only enabled here, on a right click.
            ContextMenuStrip1.Enabled = True
        End If
    End Sub

    Private Sub RTB1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RTB1.TextChanged
        ' Text typed with no title open is never saved, because Mentés skips an empty Label1, so
        ' the user is told to create a note first.
        If Label1.Text = "" Then
            NetNotify1.TitleText = "Üzenet - Jegyzet"
            NetNotify1.Text = "Nem adtál nevet a jegyzetnek!" & vbCrLf & "-- ÚJ gomb --" & vbCrLf & vbCrLf & vbCrLf & vbCrLf
            NetNotify1.Display()
        End If
    End Sub

    Private Sub mnuMásolás_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMásolás.Click
        ' The context menu items and the NetButton4 to NetButton8 handlers call the same RTB1
        ' editing commands.
        RTB1.Copy()
    End Sub

    Private Sub mnuKivágás_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKivágás.Click
        RTB1.Cut()
    End Sub

    Private Sub mnuBeillesztés_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeillesztés.Click
        RTB1.Paste()
    End Sub

    Private Sub mnuUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUndo.Click
        RTB1.Undo()
    End Sub

    Private Sub mnuDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDo.Click
        RTB1.Redo()
    End Sub

    Private Sub NetButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetButton4.Click
        RTB1.Undo()
    End Sub

    Private Sub NetButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetButton5.Click
        RTB1.Redo()
    End Sub

    Private Sub NetButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetButton8.Click
        RTB1.Copy()
    End Sub

    Private Sub NetButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetButton7.Click
        RTB1.Cut()
    End Sub

    Private Sub NetButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetButton6.Click
        RTB1.Paste()
    End Sub
End Class
