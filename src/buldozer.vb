''' <summary>
''' Checks whether Buldozer can start from the P drive. When the external viewer set in the registry
''' points at P, it checks that P:\ is mounted, that steam_appid.txt holds an accepted ID and that
''' the required files exist, and shows a warning for each problem. files() records its result in
''' the shared filesCheck flag, which check() reads right after calling it.
''' </summary>
Public Class buldozer
    Public Shared Sub check()
        If isExternalViewerFromP() Then
            If configuration.parentName.ToLower = "steam" Then
                ' When the launcher was started from Steam, setting SteamAppId to an empty string
                ' removes it from this process's environment.
                Environment.SetEnvironmentVariable("SteamAppId", "")
            End If
            If My.Computer.FileSystem.DirectoryExists("p:\") Then
                If appId() = False Then
                    SharedResources.MessageBox.Show("Buldozer may not work: Wrong or missing ""Steam_appid.txt""", "Buldozer")
                End If
                filesReturn = files()
                If filesCheck = False Then
                    SharedResources.MessageBox.Show("Buldozer may not work:" + filesReturn, "Buldozer")
                End If
            Else
                SharedResources.MessageBox.Show("P Drive is not mounted.", "Buldozer")
            End If
        End If
    End Sub

    Private Shared appIDCheck As Boolean = False
    Private Shared filesCheck As Boolean = True
    Private Shared filesReturn As String = ""

    Public Shared Function appId() As Boolean
        Dim content As String = ""
        If My.Computer.FileSystem.FileExists("p:\steam_appid.txt") Then
            content = My.Computer.FileSystem.ReadAllText("p:\steam_appid.txt").Trim.ToLower
            ' InStr returns 0 when the text is absent, so the file is rejected only if it contains
            ' neither ID; any content that includes one of them, even with extra characters, is
            ' accepted.
            If InStr(content, "107410", CompareMethod.Text) = 0 And
                InStr(content, "228820", CompareMethod.Text) = 0 Then
                Main.Print("p:\steam_appid.txt exists but looks wrong. AppID=" + content, "WARNING")
                Return False
            End If
            Main.Print("p:\steam_appid.txt exists and looks good. AppID=" + content, "INFO")
            Return True
        Else
            Main.Print("p:\steam_appid.txt does not exist.", "WARNING")
            Return False
        End If
    End Function

    Public Shared Function files() As String
        Dim returnString As String = "Missing file(s): "
        Dim missingCount As Integer = 0
        Dim FilesArray = {"dll\x86\PhysX3_x86.dll",
        "dll\x86\PhysX3Common_x86.dll",
        "dll\x86\PhysX3Cooking_x86.dll",
        "dll\x86\GFSDK_SSAO_D3D11.win32.dll",
        "dll\x86\PhysX3Gpu_x86.dll",
        "dll\x86\Tobii.EyeX.Client.dll",
        "dll\x64\PhysX3_x64.dll",
        "dll\x64\PhysX3Common_x64.dll",
        "dll\x64\PhysX3Cooking_x64.dll",
        "dll\x64\GFSDK_SSAO_D3D11.win64.dll",
        "dll\x64\PhysX3Gpu_x64.dll",
        "dll\x64\Tobii.EyeX.Client.dll",
        "steam_appid.txt",
        "steam_api.dll",
        "steam_api64.dll",
        "buldozer.exe",
        "bin\config.bin"}
        For Each sFile As String In FilesArray
            ' Example: if only buldozer.exe is missing, the result is "Missing file(s):
            ' buldozer.exe, " and filesCheck is false; the prefix is returned even when no file is
            ' missing.
            If IO.File.Exists("p:\" + sFile) Then Continue For
            missingCount += 1
            returnString += sFile + ", "
            filesCheck = False
        Next
        If missingCount < 1 Then filesCheck = True
        Return returnString
    End Function

#Region "isExternalViewerFromP"
    Public Shared Function getExternalViewer() As String
        ' GetValue returns the "P:\" default when the value is absent and Nothing when the key is
        ' absent, so both cases count as P.
        Dim value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Selrovel Interactive\Object Builder\CConfig", "%External Viewer", "P:\")
        If value Is Nothing Then value = "P:\"
        Return value.ToString
    End Function

    Public Shared Function isExternalViewerFromP() As Boolean
        Dim externalViewer As String = getExternalViewer()
        ' Only the first character is tested, after an optional leading quote, so both
        ' P:\buldozer.exe and "p:\buldozer.exe" pass.
        If externalViewer.ToLower.StartsWith("p") Or externalViewer.ToLower.StartsWith("""p") Then
            Return True
        End If
        Return False
    End Function
#End Region

End Class
