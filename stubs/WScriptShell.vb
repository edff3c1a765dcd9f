' Stands in for the COM object WScript.Shell, which Mono does not have: CreateObject("WScript.Shell")
' finds this class by its ProgId. Only what GetTarget uses: CreateShortcut(path).TargetPath of an
' existing .lnk file, read from the file itself (the shell-link binary format, MS-SHLLINK).
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WshShell
    Public Function CreateShortcut(path As String) As WshShortcut
        Return New WshShortcut(path)
    End Function
End Class

Public Class WshShortcut
    Public ReadOnly Property TargetPath As String

    ' Raises when the file is missing, is not a shell link, or holds no local path in its LinkInfo.
    Friend Sub New(path As String)
        Dim b = System.IO.File.ReadAllBytes(path)
        ' Header: HeaderSize 0x4C and the CLSID 00021401-0000-0000-C000-000000000046.
        Dim clsid As New Guid("00021401-0000-0000-C000-000000000046")
        If b.Length < &H4C OrElse BitConverter.ToInt32(b, 0) <> &H4C OrElse
           New Guid(b.Skip(4).Take(16).ToArray()) <> clsid Then
            Throw New System.IO.InvalidDataException("Nem parancsikon: " & path)
        End If
        Dim linkFlags = BitConverter.ToInt32(b, &H14)
        Dim p = &H4C
        ' HasLinkTargetIDList: a 2-byte IDListSize, then the ID list, skipped.
        If (linkFlags And 1) <> 0 Then p += 2 + BitConverter.ToUInt16(b, p)
        ' HasLinkInfo, with VolumeIDAndLocalBasePath among its LinkInfoFlags.
        If (linkFlags And 2) = 0 OrElse (BitConverter.ToInt32(b, p + 8) And 1) = 0 Then
            Throw New System.IO.InvalidDataException("A parancsikonban nincs helyi cél: " & path)
        End If
        If BitConverter.ToInt32(b, p + 4) >= &H24 AndAlso BitConverter.ToInt32(b, p + &H1C) <> 0 Then
            ' LinkInfoHeaderSize >= 0x24: LocalBasePathOffsetUnicode and CommonPathSuffixOffsetUnicode.
            TargetPath = Szöveg(b, p + BitConverter.ToInt32(b, p + &H1C), True) &
                         Szöveg(b, p + BitConverter.ToInt32(b, p + &H20), True)
        Else
            ' LocalBasePathOffset and CommonPathSuffixOffset, null-terminated strings in the ANSI code page.
            TargetPath = Szöveg(b, p + BitConverter.ToInt32(b, p + &H10), False) &
                         Szöveg(b, p + BitConverter.ToInt32(b, p + &H18), False)
        End If
    End Sub

    ' A null-terminated string at offset i: UTF-16LE, or single bytes in the system's ANSI code page.
    Private Shared Function Szöveg(b As Byte(), i As Integer, unicode As Boolean) As String
        Dim vég = i
        If unicode Then
            Do While b(vég) <> 0 OrElse b(vég + 1) <> 0 : vég += 2 : Loop
            Return System.Text.Encoding.Unicode.GetString(b, i, vég - i)
        End If
        Do While b(vég) <> 0 : vég += 1 : Loop
        Return System.Text.Encoding.Default.GetString(b, i, vég - i)
    End Function
End Class
