' Locates third-party applications by key name. exist decides presence from registry keys or a
' fixed install folder, with "fsmeditor" and "texview" delegating to the "bipte" check; getPath
' builds the executable or folder path, and retPath combines the two, falling back to the
' Documents folder when exist reports the application absent.
Imports LibCommon
Public Class runExternal

    Shared Function exist(ByVal application As String) As Boolean
        Main.Print("Function exist(application As String = " & application & ") As Boolean")

        ' Names matching no Case reach the final Return False.
        Select Case application
            Case "bipte"
                If My.Computer.Registry.CurrentUser.OpenSubKey("Software\bohemia interactive\Poseidon Tools", True) IsNot Nothing Then
                    Return True
                End If
                Return False
            Case "fsmeditor"
                Return exist("bipte")
            Case "mikero"
                If My.Computer.FileSystem.DirectoryExists("C:\Program Files (x86)\Mikero\DePboTools\bin") Then
                    Return True
                End If
                Return False
            Case "texview"
                Return exist("bipte")
            Case "oxygen2"
                If My.Computer.Registry.CurrentUser.OpenSubKey("Software\bohemia interactive\oxygen 2", True) IsNot Nothing Then
                    Return True
                End If
                Return False
            Case "steam"
                ' The 32-bit registry view under Wow6432Node is tried first, then the native path;
                ' either key existing counts as installed.
                If My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Valve\Steam", False) IsNot Nothing Then
                    Return True
                End If
                If My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Valve\Steam", False) IsNot Nothing Then
                    Return True
                End If
                Return False
        End Select
        Return False
    End Function

    Shared Function retPath(ByVal application As String) As String
        Main.Print("Function retPath(application As String = " & application & ") As String")
        If exist(application) Then
            Return getPath(application)
        End If
        ' Absent applications resolve to the Documents folder instead of an empty string.
        Return My.Computer.FileSystem.SpecialDirectories.MyDocuments
    End Function

    Shared Function getPath(ByVal application As String) As String
        Dim defaultPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dim appPath As String = ""
        Main.Print("Function getPath(application As String = " & application & ") As String")

        Select Case application
            Case "bipte"
                ' The bipte path comes from the poseidonPath entry in the INI settings, not the
                ' registry, with the executable name appended.
                Return Config.IniGet("thirdparty", "poseidonPath", configuration.settingsIni) & "\poseidon.exe"
            Case "steam"
                If My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Valve\Steam") IsNot Nothing Then
                    appPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Valve\Steam", "InstallPath", defaultPath)
                ElseIf My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Valve\Steam") IsNot Nothing Then
                    appPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Valve\Steam", "InstallPath", defaultPath)
                End If
                ' GetValue falls back to the Documents folder only when the key exists but has no
                ' InstallPath value.
                Return appPath & "\Steam.exe"
            ' VB Case blocks do not fall through, so "fsmeditor" and "texview" leave the Select
            ' and return defaultPath, the Documents folder.
            Case "fsmeditor"
            Case "mikero"
                If My.Computer.FileSystem.DirectoryExists("C:\Program Files (x86)\Mikero\DePboTools\bin") Then
                    Return "C:\Program Files (x86)\Mikero\DePboTools\bin"
                End If
                Return ""
            Case "texview"
            Case "oxygen2"
                ' When this key is missing the Select ends and the Documents folder is returned
                ' instead of an executable path.
                If My.Computer.Registry.CurrentUser.OpenSubKey("Software\bohemia interactive\oxygen 2") IsNot Nothing Then
                    appPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\bohemia interactive\oxygen 2", "Path", defaultPath)
                    Return appPath & "\Oxygen2.exe"
                End If
            Case Else
                Return ""
        End Select
        Return defaultPath
    End Function

End Class
