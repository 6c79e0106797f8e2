' Shared helpers used by the main form: INI settings go through Config against settingsIni,
' notifications reuse Main.main_notify, and checkBuldozer inspects the P:\ drive, offering to
' repair steam_appid.txt through fix_steamAppID or to run the workdrive installer through
' runInternal.standard.
Imports System.IO
Imports LibCommon
Imports LibCommon.Extension_methods
Imports SharedResources

Public Class fnc

    Shared Sub resetAppID()
        ' Clearing SteamAppId here affects this process and any child started afterwards, since
        ' children inherit its environment.
        Environment.SetEnvironmentVariable("SteamAppId", "")
    End Sub

    Shared Sub writeInikey(ByVal appName As String, ByVal keyName As String, ByVal value As String, Optional ByVal isInteger As Boolean = False)

        ' Failure is only logged as a warning; callers get no signal and the write is not retried.
        Dim success As Boolean = Config.IniSet(appName, keyName, value, settingsIni)
        If Not success Then
            LibCommon.Logger.Log.WarnFormat("Failed to write parameter into {0}", settingsIni)
        End If

    End Sub

    Shared Function readIniKey(ByVal appName As String, ByVal keyName As String, Optional ByVal returnType As String = "string")
        Return Config.IniGet(appName, keyName, settingsIni)
    End Function

    Shared Function intToBool(ByVal [int] As Integer, Optional type As String = "bool")
        Return [int].IntToBool
    End Function

    Shared Sub fix_steamAppID(ByVal append As Boolean)
        Main.Print("fix_steamAppID", "FIX")
        Dim file As System.IO.StreamWriter
        Dim output As String

        output = "P:\steam_appid.txt"
        ' With append True the line is added after any existing content, or the file is created if
        ' absent; with False the file is overwritten so it holds just this one line.
        file = My.Computer.FileSystem.OpenTextFileWriter(output, append)

        file.WriteLine("107410")
        file.Close()

        Main.Print(output, "FIX")

        Main.Print("/fix_steamAppID", "FIX")
    End Sub

    Shared Sub checkBuldozer()
        Main.Print("checkBuldozer()", "INFO")
        Const drivePath As String = "P:\"

        If Not My.Computer.FileSystem.DirectoryExists(drivePath) Then Return

        'steam_appid.txt
        Dim input As String
        Dim appid_file = drivePath & "steam_appid.txt"
        Main.Print("checkBuldozer/appid", "FIX")
        If Not File.Exists(appid_file) Then

            Result = MsgBox("Bulldozer may not work, do you want to try to fix it?", MsgBoxStyle.OkCancel, Title:="steam_appid.txt is missing")
            If Result = MsgBoxResult.Ok Then
                fix_steamAppID(True)
            End If
        Else
            input = My.Computer.FileSystem.ReadAllText(appid_file)
            ' InStr returns 0 when the text is absent, so the file is rewritten only if the
            ' expected id appears nowhere in it, compared case-insensitively.
            If InStr(input, "107410", CompareMethod.Text) = 0 Then

                Result = MsgBox("Bulldozer may not work, do you want to try to fix it?", MsgBoxStyle.OkCancel, Title:="steam_appid.txt is incorrect")
                If Result = MsgBoxResult.Ok Then
                    fix_steamAppID(False)
                End If
            End If
        End If

        'buldozer
        Main.Print("checkBuldozer/buldozer", "FIX")
        ' The install is offered only when none of the three executable names exists; any one of
        ' them is enough to skip the prompt.
        If File.Exists(drivePath & "buldozer.exe") = False And File.Exists(drivePath & "bulldozer.exe") = False And File.Exists(drivePath & "arma3.exe") = False Then
            Result = MsgBox("Bulldozer may not work, do you want to try to fix it?", MsgBoxStyle.OkCancel, Title:="Bulldozer application is missing")
            If Result = MsgBoxResult.Ok Then
                Main.Print("checkBuldozer/run devp", "INFO")
                ' This matches the four-argument overload: it checks workdrive\workdrive.exe under
                ' the application folder, passes /installBuldozer as arguments and leaves
                ' SteamAppId untouched.
                runInternal.standard("workdrive", "workdrive", "/installBuldozer", False)
            End If
        End If

        Main.Print("/checkBuldozer", "INFO")
    End Sub

    Shared Sub showNotify(ByVal text As String, Optional ByVal icon As Integer = ToolTipIcon.Info, Optional ByVal title As String = "Arma 3 Community Tools")
        title = IIf(title = "", "Arma 3 Community Tools", title)
        With Main.main_notify
            .Icon = Main.Icon
            .BalloonTipIcon = icon
            .BalloonTipTitle = title
            .BalloonTipText = text
            .ShowBalloonTip(0)
        End With

    End Sub

    Shared Sub showNotifyStartExternal(ByVal application As String)
        showNotify("You have started a non official tool, use at your own risks.", ToolTipIcon.Warning, application)
    End Sub

    Shared Sub showNotifyStartNonSupported(ByVal application As String)
        showNotify("You have started a tool from an old tools suite, No support will be provided.", ToolTipIcon.Warning, application)
    End Sub

    Shared Function isRunningSteam() As Boolean
        Dim p() As Process
        p = Process.GetProcessesByName("steam")
        ' GetProcessesByName already filters by name; the loop returns True at the first
        ' case-insensitive match and False for an empty result.
        For Each Proc As Process In p
            If String.Equals(Proc.ProcessName, "steam", StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Const GW_HWNDNEXT = 2

    ''' <summary>
    ''' Opens .paa and .pac files with TexView 2 and .fsm files with the FSM editor of the tools folder.
    ''' </summary>
    Shared Sub addKeys_HKCR()
        For Each ext As String In {".paa", ".pac", ".fsm"}
            Dim tool As String = If(ext = ".fsm", "FSMEditor", "TexView2")
            ' Sets the command's default value, e.g. for .fsm:
            ' "<currentPath>\FSMEditor\FSMEditor.exe" "%1"; a failed write throws out of the loop
            ' with earlier extensions already set.
            Using key = My.Computer.Registry.ClassesRoot.CreateSubKey(ext & "\shell\open\command")
                key.SetValue("", """" & currentPath & "\" & tool & "\" & tool & ".exe"" ""%1""")
            End Using
        Next
    End Sub

End Class
