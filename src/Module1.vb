' Shared state and helpers for the program's forms. Public fields hold the button pages (Lapnév,
' Nr, Cél, Név, Gmb), the current page and slot (Lap, Gomb), the loaded jokes and some colours.
' MerevlemezIkon chooses a drive icon by calling VanWindows, which probes that drive's folders
' through DirExists. Vicc_olvas fills Vicc and V_max from a text file, and Mai_esemenyek loads
' today's RTF into Események.RTB1 and keeps its text in Esemeny. Option Compare Text makes the
' string = and InStr comparisons here case-insensitive.
Option Compare Text

Imports System.IO

Module Module1


    Public App_path As String = Application.StartupPath
    Public Üzenet(2) As String
    ''' <summary>
    ''' Declared with 2001 slots, but Vicc_olvas resizes it to exactly the number of entries read.
    ''' </summary>
    Public Vicc(2000) As String
    Public ÜnnepNap As String
    Public ÜnnepKép As String

    Public Esemeny As String
    Public Esemény_file As String


    Public V_max As Integer
    Public Bubor As Boolean
    Public winStart As Boolean

    Public Év As Integer = 1
    Public Hó As Integer = 1
    Public Nap As Integer = 1


    Public col1 As Color = Color.Yellow
    Public col2 As Color = Color.Red

    Public angle As Integer = 0
    Public Gr As Boolean

    Public R0, G0, B0, R1, G1, B1, R2, G2, B2 As Integer
    Public Névnapok(12)() As String
    ''' <summary>
    ''' Gmb(i) is Pult's picture box Kép i, filled in by Mozgat's Load, so a slot index also picks
    ''' its box.
    ''' </summary>
    Public Gmb(38) As PictureBox

    ''' <summary>
    ''' Gomb is the selected slot on page Lap, and Mozgat changes it as it moves an entry.
    ''' </summary>
    Public Gomb As Byte = 0
    Public Lap As Integer = 0
    Public Lapnév(17) As String
    ''' <summary>
    ''' Nr(p) is used as the highest slot index on page p; Cél and Név hold 18 pages of 39 slots (0
    ''' to 38), matching Gmb.
    ''' </summary>
    Public Nr(17) As Integer
    Public Cél(17, 38) As String
    Public Név(17, 38) As String

    ''' <summary>
    ''' Returns a relative icon path starting with "\": the Windows icon when MH has the system
    ''' directory's drive letter, the other-Windows icon when VanWindows finds its folders on MH,
    ''' otherwise the plain fixed-drive icon.
    ''' </summary>
    Function MerevlemezIkon(ByRef MH As String) As String
        Dim Ikon As String = "\Ikon\Fixed.png"
        If Left(System.Environment.SystemDirectory, 1) = Left(MH, 1) Then
            Ikon = "\Ikon\Fixed_Win.png"
        Else
            If VanWindows(MH) Then Ikon = "\Ikon\Fixed_Win_E.png"
        End If
        Return Ikon
    End Function

    ''' <summary>
    ''' MH is joined straight onto folder names, so it must end with a separator: "D:\" gives
    ''' "D:\Windows\". Entries 1 to 8 are probed, the result is True only if every one exists, and
    ''' the first missing folder returns False at once.
    ''' </summary>
    Function VanWindows(ByVal MH) As Boolean
        Dim Res As Boolean
        Dim WD As String
        Dim Mappák(10) As String
        Mappák(1) = "Windows\"
        Mappák(2) = "Windows\System32\"
        Mappák(3) = "Program Files\"
        Mappák(4) = "Program Files\Common Files\"
        Mappák(5) = "Program Files\Internet Explorer\"
        Mappák(6) = "Windows\Media\"
        Mappák(7) = "Windows\inf\"
        Mappák(8) = "Windows\Cursors\"
        Mappák(9) = "Windows\Fonts\"
        Mappák(10) = "Windows\Temp\"
        Res = False
        For r = 1 To 8
            WD = MH & Mappák(r)
            If DirExists(WD) = True Then
                Res = True
            Else
                Res = False
                Exit For
            End If
        Next
        Return Res
    End Function

    ''' <summary>
    ''' Dir with vbDirectory returns the first matching name for folders as well as for files, so
    ''' any non-empty result counts as existing.
    ''' </summary>
    Public Function DirExists(ByVal f As String) As Boolean

        Dim ret As Object

        ' Ha van ilyen mappa, item-je:
        ret = Dir(f, vbDirectory)

        ' Ha nincs, vagy üres a visszatérési érték, akkor hamis:
        If ret <> "" Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts days from March 1. A True comparison is -1 in arithmetic, so (Ae &gt; 48) subtracts
    ''' 1. For Y = 2024: Y Mod 19 = 10, so Ae = ((255 - 110 - 21) Mod 30) + 21 = 25, and (2024 + 506
    ''' + 25 + 1) Mod 7 = 1, giving 25 + 6 - 1 = 30 days and March 31. Ae always lies between 21 and
    ''' 50.
    ''' </summary>
    Function Húsvét(ByVal Y As Integer)
        Dim Ae As Integer
        Ae = (((255 - (((11 * (Y Mod 19))))) - 21) Mod 30) + 21
        Return New Date(Y, 3, 1).AddDays(Ae + (Ae > 48) + 6 - ((Y + Y \ 4 + Ae + (Ae > 48) + 1) Mod 7))
    End Function


    Function Hét_Napja()
        Dim Nap2 As String = ""
        ' DayOfWeek counts Sunday as 0, so subtracting 1 gives -1 for Sunday, which the last Case
        ' catches.
        Select Case DateTime.Now.DayOfWeek - 1
            Case 0
                Nap2 = "Hétfő"
            Case 1
                Nap2 = "Kedd"
            Case 2
                Nap2 = "Szerda"
            Case 3
                Nap2 = "Csütörtök"
            Case 4
                Nap2 = "Péntek"
            Case 5
                Nap2 = "Szombat"
            Case 6, -1
                Nap2 = "Vasárnap"
        End Select
        Return Nap2
    End Function

    Sub Vicc_olvas()
        ' The path is relative, so v.txt is looked up in the current working directory, not in
        ' App_path.
        Dim fs As New FileStream("v.txt", FileMode.Open, FileAccess.Read)
        Dim sr As New StreamReader(fs)
        sr.BaseStream.Seek(0, SeekOrigin.Begin)
        ' Starts at -1 so that the first "<>" line opens entry 0.
        Dim t As Integer = -1
        While sr.Peek() > -1
            Dim Sor = sr.ReadLine()
            ' The marker line itself is kept as an empty line, so each entry begins with a line
            ' break.
            If Sor = "<>" Then
                t = t + 1
                Sor = ""
            End If
            ' Resizing on every line keeps the array exactly t + 1 long.
            ReDim Preserve Vicc(t)
            Vicc(t) = Vicc(t) & Sor & vbCrLf
        End While
        sr.Close()
        ' V_max is the last entry's index and stays -1 for an empty file.
        V_max = t
    End Sub

    Sub Mai_esemenyek()
        Dim Nap As Integer
        Dim Honap As Integer
        Dim txt_Honap As String
        Dim D1 As Date = DateTime.Now
        Nap = (D1.Day)
        Honap = (D1.Month)
        txt_Honap = 1
        Select Case Honap
            Case 1
                txt_Honap = "Január"
            Case 2
                txt_Honap = "Február"
            Case 3
                txt_Honap = "Március"
            Case 4
                txt_Honap = "Április"
            Case 5
                txt_Honap = "Május"
            Case 6
                txt_Honap = "Június"
            Case 7
                txt_Honap = "Július"
            Case 8
                txt_Honap = "Augusztus"
            Case 9
                txt_Honap = "Szeptember"
            Case 10
                txt_Honap = "Október"
            Case 11
                txt_Honap = "November"
            Case 12
                txt_Honap = "December"
        End Select
        ' The day number is not zero-padded: March 5 gives App_path & "\Napok\Március\5.rtf".
        Esemény_file = App_path & "\Napok\" & txt_Honap & "\" & Nap & ".rtf"
        Események.RTB1.LoadFile(Esemény_file)
        Esemeny = Események.RTB1.Text
        Dim SportHely As Integer = InStr(Esemeny, "Sportesemények:")
        ' Keeps only the text before "Sportesemények:" and also drops the two characters ahead of
        ' it. A file without the marker is kept whole.
        If SportHely > 0 Then Esemeny = Left(Esemeny, SportHely - 3)

    End Sub

    ''' <summary>
    ''' Overwrites accented letters in place on the ByVal copy of T with the Mid statement, so the
    ''' length never changes and letters without a branch pass through as they are.
    ''' </summary>
    Function Ekezetlen(ByVal T As String) As String
        Dim Bet As String
        For r = 1 To Len(T)
            Bet = Mid(T, r, 1)
            If Bet = "á" Then
                Mid(T, r, 1) = "a"
            ElseIf Bet = "Á" Then
                Mid(T, r, 1) = "A"
            ElseIf Bet = "é" Then
                Mid(T, r, 1) = "e"
            ElseIf Bet = "É" Then
                Mid(T, r, 1) = "E"
            ElseIf Bet = "í" Then
                Mid(T, r, 1) = "i"
            ElseIf Bet = "Í" Then
                Mid(T, r, 1) = "I"
            ElseIf Bet = "ó" Then
                Mid(T, r, 1) = "o"
            ElseIf Bet = "Ó" Then
                Mid(T, r, 1) = "O"
            ElseIf Bet = "ö" Then
                Mid(T, r, 1) = "o"
            ElseIf Bet = "Ö" Then
                Mid(T, r, 1) = "O"
            ElseIf Bet = "ő" Then
                Mid(T, r, 1) = "o"
            ElseIf Bet = "Ő" Then
                Mid(T, r, 1) = "O"
            ElseIf Bet = "ú" Then
                Mid(T, r, 1) = "u"
            ElseIf Bet = "Ú" Then
                Mid(T, r, 1) = "U"
            ElseIf Bet = "ü" Then
                Mid(T, r, 1) = "u"
            ElseIf Bet = "Ü" Then
                Mid(T, r, 1) = "u"
            ElseIf Bet = "ű" Then
                Mid(T, r, 1) = "u"
            ElseIf Bet = "Ű" Then
                Mid(T, r, 1) = "U"
            End If
        Next
        Return T
    End Function

End Module
