' Drives a launcher form whose six tab labels page through three groups, giving eighteen pages
' numbered Mező*6 + Fül, and redraws the current page's button grid from the shared Cél and Név
' tables. Clicking a tab or an arrow picture box updates Mező, Fül and Lap before Megjelenítés
' repaints, so those fields must be set first. Closing or minimizing hides the form behind the
' tray icon, and a double-click or menu item restores it. On the page where Lap is 1, the default
' web browser is read from the registry and its button is marked.
Option Compare Text
Imports Softgroup.NetExplorerBar.NetIncludedIcons
Imports Softgroup.NetNotify
Imports System.Environment
Imports Microsoft.Win32
Partial Public Class Pult
    Inherits System.Windows.Forms.Form

    Private Sub Pult_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The state is saved before the window is hidden, and the tray icon and its context menu
        ' are enabled so the window can be restored.
        Mentés()
    Me.WindowState = FormWindowState.Minimized
    NotifyIcon1.Visible = True
    Me.ShowInTaskbar = False
    ContextMenuStrip1.Enabled = True
    IO.Directory.Delete("C:\CD_Shortcuts", True)
    AnimateWindow(Me.Handle.ToInt32, 500, winHide Or winBlend)
  End Sub

  Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.MouseDoubleClick, ToolStripMenuItem1.Click
    Me.WindowState = FormWindowState.Normal
    Me.ShowInTaskbar = True
    ContextMenuStrip1.Enabled = False
    Me.BringToFront()
    NotifyIcon1.Visible = False
  End Sub

  Private Sub Pult_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
    If Me.WindowState = FormWindowState.Minimized Then
      Me.ShowInTaskbar = False
      ContextMenuStrip1.Enabled = True
    End If
  End Sub


  ''' <summary>
  ''' MouseDown fires before Click on the same label, so both handlers compute Lap; only this one
  ''' toggles CntMenu2, keeping it off on page 0.
  ''' </summary>
  Private Sub Lap_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblLap1.MouseDown, lblLap2.MouseDown, lblLap3.MouseDown, lblLap4.MouseDown, lblLap5.MouseDown, lbllap0.MouseDown
    Dim i As Integer
    CntMenu2.Enabled = False
    Fül = sender.tag

    ' For example, with Mező 1 and the third tab (tag 2), Lap = 1*6 + 2 = 8.
    Lap = (Mező * 6) + Fül
    For i = 0 To 5
      Oldal(i).BackColor = Color.Gray
    Next
    Oldal(Fül).BackColor = Color.Red
    If Lap = 0 Then
      lblBrowser.Visible = False
      lblBrowser.Text = ""
      Drv_counter()
    Else
      Megjelenítés()
      CntMenu2.Enabled = True
    End If
  End Sub

  Private Sub LapSzin_MouseEnter(sender As Object, e As System.EventArgs) Handles lblLap1.MouseEnter, lblLap2.MouseEnter, lblLap3.MouseEnter, lblLap4.MouseEnter, lblLap5.MouseEnter, lbllap0.MouseEnter
    Index = sender.tag
    Oldal(Index).BackColor = Color.Cyan
    ' The selected tab is repainted red after the hover colour so the hover never hides which tab
    ' is current.
    Oldal(Fül).BackColor = Color.Red

  End Sub

  Private Sub LapSzinBack_MouseLeave(sender As Object, e As System.EventArgs) Handles lblLap1.MouseLeave, lblLap2.MouseLeave, lblLap3.MouseLeave, lblLap4.MouseLeave, lblLap5.MouseLeave, lbllap0.MouseLeave
    Index = sender.tag
    Oldal(Index).BackColor = Color.Gray
    Oldal(Fül).BackColor = Color.Red
  End Sub

  Public Sub Lap_Click(sender As Object, e As System.EventArgs) Handles lblLap1.Click, lblLap2.Click, lblLap3.Click, lblLap4.Click, lblLap5.Click, lbllap0.Click
    Dim i As Integer
      Fül = sender.tag
      For i = 0 To 5
        Oldal(i).BackColor = Color.Gray
      Next
      Oldal(Fül).BackColor = Color.Red
      Lap = (Mező * 6) + Fül
      If Lap = 0 Then
        Drv_counter()
      Else
        Megjelenítés()
      End If
    Lap_Hang(2)
  End Sub
  Public Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
    Dim i, j As Integer
    If Mező > 0 Then
      Mező = Mező - 1
    Else
      Exit Sub

    End If
    ' Lapnév is read at offset Mező*6, so group 0 uses entries 0–5 and group 1 uses 6–11; Label2
    ' moves to mark the active group.
    If Mező = 0 Then
      Label2.Location = New Point(23, 25)
      For i = 0 To 5
        Oldal(i).Text = Lapnév(i)
      Next
    End If
    If Mező = 1 Then
      Label2.Location = New Point(308, 25)
      For j = 6 To 11
        Oldal(j - 6).Text = Lapnév(j)
      Next
    End If
    ' Fül is kept, so the same tab position is shown in the new group.
    Lap = (Mező * 6) + Fül
    If Lap = 0 Then
      OldDCount = 0
    End If
    Lap_Hang(1)
    Megjelenítés()


  End Sub

  Public Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
    Dim i, j As Integer
    ' Mező is capped at 2, so three groups give eighteen pages (0–17).
    If Mező < 2 Then
      Mező = Mező + 1
    Else
      Exit Sub
    End If
    If Mező = 1 Then
      Label2.Location = New Point(308, 25)
      For i = 6 To 11
        Oldal(i - 6).Text = Lapnév(i)
      Next
    End If
    If Mező = 2 Then
      Label2.Location = New Point(591, 25)
      For j = 12 To 17
        Oldal(j - 12).Text = Lapnév(j)
      Next
    End If
    Lap = (Mező * 6) + Fül
    Lap_Hang(1)
    Megjelenítés()
  End Sub


  Public Sub másolás(hova As Integer)
    ' The check allows Nr(hova) to reach at most 38, which matches the highest Gmb index that
    ' Megjelenítés shows. The current button (Lap, Gomb) is appended to page hova.
    If Nr(hova) <= 37 Then
      Nr(hova) = Nr(hova) + 1
      Cél(hova, Nr(hova)) = Cél(Lap, Gomb)
      Név(hova, Nr(hova)) = Név(Lap, Gomb)
      Mentés()
      Megjelenítés()
    End If
  End Sub

  Private Sub A_Gomb_Átnevezése_Click(sender As System.Object, e As System.EventArgs) Handles A_Gomb_Átnevezése.Click
    Dim név2 As String

    név2 = InputBox("Kérem az új nevet:", "Névmódosítás", Név(Lap, Gomb))
    ' An empty reply, which is also what Cancel returns, leaves the name unchanged.
    If név2 = "" Then Exit Sub
    Név(Lap, Gomb) = név2
    Mentés()
    Megjelenítés()
  End Sub

  Public Sub Megjelenítés()
    Dim i, j, k As Integer
    Dim Brows As String
    Dim N_X, N_Y As Integer
    For i = 0 To Nr(Lap)
      Gmb(i).Visible = True
      AddIcon(Cél(Lap, i), Gmb(i))
      T_title(i) = Név(Lap, i)
      T_tip(i) = Cél(Lap, i)
    Next
    ' Buttons above Nr(Lap) up to index 38 are hidden so that controls from the previously shown
    ' page do not stay visible.
    For i = Nr(Lap) + 1 To 38 'törli ami nincs
      Gmb(i).Visible = False
    Next
    For j = 0 To 12
      Mh_név(j).Text = ""
      Teli(j).Visible = False
    Next

    ' GetDefaultBrowser has no Catch, so a missing registry key raises here, and Resume Next
    ' continues past the failing statement.
    On Error Resume Next
    If Lap = 1 Then
      lblBrowser.Visible = True
      Brows = GetDefaultBrowser()
      ' For example, "C:\X\chrome.exe" keeps the text after the last backslash, "chrome.exe", and
      ' the next line drops the last four characters to give "chrome".
      Brows = Microsoft.VisualBasic.Right(Brows, Microsoft.VisualBasic.Len(Brows) - Brows.LastIndexOf("\") - 1)
      Brows = Microsoft.VisualBasic.Left(Brows, Microsoft.VisualBasic.Len(Brows) - 4)
      lblBrowser.Text = "Az alapértelmezett Web böngésző: " & BrowserName(Brows)

      For k = 0 To Nr(1)
        ' The marker goes under the first page-1 button whose name appears inside the browser's
        ' display name, compared without regard to case.
        If InStr(BrowserName(Brows), Név(1, k), CompareMethod.Text) > 0 Then
          N_X = Gmb(k).Location.X
          N_Y = Gmb(k).Location.Y
          lblJelző.Visible = True
          If Gmb(k).Width = 35 Then
            lblJelző.Location = New Point(N_X, N_Y + 40)
          End If
          Exit For
        End If


      Next
    Else
      lblBrowser.Visible = False
      lblBrowser.Text = ""
      lblJelző.Visible = False
    End If

  End Sub

  Friend Function GetDefaultBrowser() As String
    Dim browser As String = String.Empty
    Dim key As RegistryKey = Nothing
    Dim myapp As String = ControlChars.Quote
    Try
      'read the browser's open command from the HTTP class key
      key = My.Computer.Registry.ClassesRoot.OpenSubKey("HTTP\shell\open\command", False)

      browser = key.GetValue(Nothing).ToString()
      ' For example, a command like "C:\X\app.exe" "%1" is cut just after ".exe"; the leading
      ' quote stays.
      If Not browser.EndsWith("exe") Then
        browser = browser.Substring(0, browser.LastIndexOf(".exe") + 4)
      End If

    Finally
      If key IsNot Nothing Then
        key.Close()
      End If
    End Try

    Return browser
  End Function
  Public Function BrowserName(név As String) As Object
    ' Because of Option Compare Text, these cases match without regard to case, so "firefox" still
    ' matches "Firefox". Any unlisted name falls back to Internet Explorer.
    Select Case név
      Case "chrome"
        Return ("Google Chrome")
      Case "iexplore"
        Return ("Microsoft Internet Explorer")
      Case "Firefox"
        Return ("Firefox")
      Case "Navigator"
        Return ("Netscape Navigator")
      Case "Opera"
        Return ("Opera")
      Case "Safari"
        Return ("Safari")
      Case "Sleipnir"
        Return ("Sleipnir")
      Case "Maxthon"
        Return ("Maxthon")
      Case "flock"
        Return ("Flock")
      Case "avant"
        Return ("Avant Browser")
      Case "k-meleon"
        Return ("K-Meleon")
      Case "GreenBrowser"
        Return ("GreenBrowser")
      Case Else
        Return ("Microsoft Internet Explorer")
    End Select
  End Function

End Class
