' Registers or removes a program in the Windows Run key so that it starts at logon, under either
' the machine-wide or the current-user hive. Both functions open the same subkey with write
' rights, change one named value, close the key and return True. Any exception, such as a missing
' key or denied access, is caught and returned as False instead of propagating.
Option Compare Text
Module StartUp
    Public Function StartUpInstall(ByVal AppName As String, ByVal AppPath As String, ByVal InstallToLocalMachine As Boolean) As Boolean
        Dim regRoot As Microsoft.Win32.RegistryKey
        Dim regSubKey As Microsoft.Win32.RegistryKey
        Try
            If InstallToLocalMachine Then
                regRoot = Microsoft.Win32.Registry.LocalMachine
                ' OpenSubKey returns Nothing when the key is absent, so SetValue then throws and
                ' the Catch returns False. Writing under LocalMachine usually needs elevated
                ' rights.
                regSubKey = regRoot.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree, System.Security.AccessControl.RegistryRights.SetValue)
                ' An existing value with the same AppName is overwritten, so installing twice
                ' leaves one entry that points at the latest AppPath.
                regSubKey.SetValue(AppName, AppPath, Microsoft.Win32.RegistryValueKind.String)
                regSubKey.Close()
                StartUpInstall = True
            Else
                regRoot = Microsoft.Win32.Registry.CurrentUser
                regSubKey = regRoot.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree, System.Security.AccessControl.RegistryRights.SetValue)
                regSubKey.SetValue(AppName, AppPath, Microsoft.Win32.RegistryValueKind.String)
                regSubKey.Close()
                StartUpInstall = True
            End If
        Catch ex As Exception
            StartUpInstall = False
        End Try
    End Function
    Public Function StartUpUnInstall(ByVal AppName As String, ByVal InstallToLocalMachine As Boolean) As Boolean
        Dim regRoot As Microsoft.Win32.RegistryKey
        Dim regSubKey As Microsoft.Win32.RegistryKey
        Try
            If InstallToLocalMachine Then
                regRoot = Microsoft.Win32.Registry.LocalMachine
                regSubKey = regRoot.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree, System.Security.AccessControl.RegistryRights.SetValue)
                ' Passing False means a missing value is not an error, so uninstalling a program
                ' that was never installed still returns True.
                regSubKey.DeleteValue(AppName, False)
                regSubKey.Close()
                StartUpUnInstall = True
            Else
                regRoot = Microsoft.Win32.Registry.CurrentUser
                regSubKey = regRoot.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree, System.Security.AccessControl.RegistryRights.SetValue)
                regSubKey.DeleteValue(AppName, False)
                regSubKey.Close()
                StartUpUnInstall = True
            End If
        Catch ex As Exception
            StartUpUnInstall = False
        End Try
    End Function
End Module
