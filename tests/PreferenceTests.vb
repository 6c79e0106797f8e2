''' <summary>Main's preference, external-tool and help entries that had no handler.</summary>
Public Class PreferenceTests

    ''' <summary>
    ''' Reads a Boolean My.Settings property by name through late-bound CallByName, so the test
    ''' tables can name settings as strings. SetSetting writes one the same way.
    ''' </summary>
    Private Shared Function Setting(name As String) As Boolean
        Return CBool(CallByName(Launcher.My.MySettings.Default, name, CallType.Get))
    End Function

    Private Shared Sub SetSetting(name As String, value As Boolean)
        CallByName(Launcher.My.MySettings.Default, name, CallType.Set, value)
    End Sub

    <Fact>
    Public Sub PreferenceEntriesTurnTheirSettingOverEverywhere()
        Dim m = UI.ShowMain()
        ' Each group is "setting|entry clicked|entries showing the same setting". For startHidden,
        ' clicking AlwaysHideAtStartup flips the setting, and both entries must then show the new
        ' value.
        For Each group In {"startHidden|AlwaysHideAtStartupToolStripMenuItem|AlwaysStartMinimizedToolStripMenuItem",
                           "startSteamAtStartup|CheckIfSteamIsRunningAtStartupToolStripMenuItem1|CheckIfSteamIsRunningAtStartupToolStripMenuItem",
                           "checkBulldozerAtStartup|QuickCheckOfBulldozerAtStartupToolStripMenuItem",
                           "startDebug|AlwaysStartWithDebugToolStripMenuItem"}
            Dim parts = group.Split("|"c)
            Dim before = Setting(parts(0))
            UI.Click(m, parts(1))
            Assert.NotEqual(before, Setting(parts(0)))
            ' Skip(1) includes the clicked entry as well as its twin.
            For Each entry In parts.Skip(1)
                Assert.Equal(Not before, UI.Item(Of ToolStripMenuItem)(m, entry).Checked)
            Next
            ' A second click restores the setting, so the test leaves every setting as it found
            ' it.
            UI.Click(m, parts(1))
        Next
    End Sub

    <Fact>
    Public Sub StartupEntriesAddAndRemoveTheirStartupItems()
        Dim m = UI.ShowMain()
        ' The first entry must write the Run value "A3 Project Drive" with the mapdisk command
        ' line, set the setting and check its twin. Clicking the twin must undo all of it.
        UI.Click(m, "MountPDriveOnStartupToolStripMenuItem1")
        Dim run = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        Assert.EndsWith("Arma3Tools.exe"" /mode=run /tool=mapdisk", CStr(run.GetValue("A3 Project Drive")))
        Assert.True(Setting("MountPOnStartup"))
        Assert.True(UI.Item(Of ToolStripMenuItem)(m, "MountPDriveOnStartupToolStripMenuItem").Checked)
        UI.Click(m, "MountPDriveOnStartupToolStripMenuItem")
        Assert.False(LibCommon.Helpers.Windows.IsStartUpItem("A3 Project Drive"))
        Assert.False(Setting("MountPOnStartup"))

        UI.Click(m, "StartArma3ToolsexeAtStartupToolStripMenuItem")
        ' VB And and Or do not short-circuit. Both checks run, and after adding both must hold,
        ' after removing neither.
        Assert.True(LibCommon.Helpers.Windows.IsStartUpItem("Arma 3 Tools") And Setting("LaunchAtStartup"))
        UI.Click(m, "StartArma3ToolsexeAtStartupToolStripMenuItem")
        Assert.False(LibCommon.Helpers.Windows.IsStartUpItem("Arma 3 Tools") Or Setting("LaunchAtStartup"))
    End Sub

    <Fact>
    Public Sub ShownAppliesTheStartSettings()
        Steam.Stop()
        For Each name In {"startHidden", "startSteamAtStartup", "checkBulldozerAtStartup"}
            SetSetting(name, True)
        Next
        UI.Answer = DialogResult.Cancel
        UI.Dialogs.Clear()
        Dim mark = StandIns.Mark()
        Try
            ' The Buldozer check needs the drive.
            ProjectDrive.Mount()
            ' Main is shown as the program shows it: by the splash's end.
            arma3tools_common.license.sign()
            Dim splash As Launcher.StartScreen = Nothing, m As Launcher.Main = Nothing
            UI.Run(Sub()
                       ' Main is cleared from My.Forms, so the splash's end builds a new Main that
                       ' applies the start settings set above.
                       Launcher.My.MyProject.Forms.Main = Nothing
                       splash = New Launcher.StartScreen()
                   End Sub)
            UI.Invoke(splash, "SplashScreenEnd")
            UI.Run(Sub() m = UI.Main())
            ' startHidden must keep the new window hidden, and the tray must then offer Show.
            Assert.False(m.Visible)
            UI.Invoke(m, "mnu_notify_Opening", m, New ComponentModel.CancelEventArgs())
            Assert.True(UI.Item(Of ToolStripMenuItem)(m, "mnu_notify_show").Available)
            Assert.Contains("Steam.exe", StandIns.WaitFor(mark, "Steam.exe"))
            ' The settings run after SplashScreenEnd's message: wait for the check's last dialog, so
            ' none of its dialogs runs on into another test.
            UI.WaitUntil(Function() UI.Dialogs.Any(Function(d) d.StartsWith("Bulldozer application is missing")))
            Assert.Contains(UI.Dialogs, Function(d) d.StartsWith("steam_appid.txt is missing"))
            ' With startDebug on, calling applyStartSettings again must throw, and the exception's
            ' text must mention kernel32.
            SetSetting("startDebug", True)
            Dim ex = Record.Exception(Sub() UI.Invoke(m, "applyStartSettings", m, EventArgs.Empty))
            Assert.Contains("kernel32", ex.ToString())
        Finally
            ' All four settings, the drive, Answer and Steam are reset even when an assertion
            ' fails.
            For Each name In {"startHidden", "startSteamAtStartup", "checkBulldozerAtStartup", "startDebug"}
                SetSetting(name, False)
            Next
            ProjectDrive.Unmount()
            UI.Answer = DialogResult.OK
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub BuldozerEntryChecksTheDrive()
        Dim m = UI.ShowMain()
        UI.Answer = DialogResult.Cancel
        UI.Dialogs.Clear()
        Try
            ' Without the drive there is nothing to check or fix.
            UI.Click(m, "BuldozerToolStripMenuItem")
            ' The first click is made with no drive mounted, so it must raise no dialog.
            Assert.Empty(UI.Dialogs)
            ProjectDrive.Mount()
            UI.Click(m, "BuldozerToolStripMenuItem")
        Finally
            ProjectDrive.Unmount()
            UI.Answer = DialogResult.OK
        End Try
        ' These run after the Finally, so the drive is unmounted even if they fail. The two
        ' dialogs must appear in this order.
        Assert.StartsWith("steam_appid.txt is missing", UI.Dialogs(0))
        Assert.StartsWith("Bulldozer application is missing", UI.Dialogs(1))
    End Sub

    <Fact>
    Public Sub PoseidonEntryStartsPoseidonFromTheSettingsPath()
        Dim folder = Path.Combine(StandIns.Install, "poseidon")
        Directory.CreateDirectory(folder)
        ' A copy of starter.exe named poseidon.exe gives the entry a program to launch from the
        ' configured folder.
        File.Copy(Path.Combine(StandIns.Install, "starter.exe"), Path.Combine(folder, "poseidon.exe"), True)
        ' The path is stored wrapped in quotes, yet the logged folder must end in the bare path.
        LibCommon.Config.IniSet("thirdparty", "poseidonPath", """" & folder & """", Launcher.configuration.settingsIni)
        Dim m = UI.ShowMain()
        Dim mark = StandIns.Mark()
        ' The entry is enabled by hand, because Main disables it when Poseidon is not installed.
        UI.Run(Sub() UI.Item(Of ToolStripMenuItem)(m, "PoseidonToolsToolStripMenuItem1").Enabled = True)
        UI.Click(m, "PoseidonToolsToolStripMenuItem1")
        Assert.EndsWith(" | " & folder, StandIns.WaitFor(mark, "poseidon.exe"))
        Assert.Contains("old tools suite", m.main_notify.BalloonTipText)
    End Sub

    <Fact>
    Public Sub MikeroEntriesStartTheirToolFromMikerosFolder()
        Dim m = UI.ShowMain()
        UI.Dialogs.Clear()
        ' Enabled by hand for the same reason; the launch must fail with this dialog and the
        ' non-official-tool balloon.
        UI.Run(Sub() UI.Item(Of ToolStripMenuItem)(m, "ElitnessToolStripMenuItem").Enabled = True)
        UI.Click(m, "ElitnessToolStripMenuItem")
        Assert.Contains("Cannot start \Eliteness.exe", UI.LastDialog())
        Assert.Contains("non official tool", m.main_notify.BalloonTipText)
    End Sub

    <Fact>
    Public Sub FileAssocRegistersTheToolsFileTypes()
        UI.Click(UI.ShowMain(), "FileAssocToolStripMenuItem1")
        ' For .fsm, the open command must be the quoted path Install\FSMEditor\FSMEditor.exe
        ' followed by a quoted %1.
        For Each pair In {".paa|TexView2", ".pac|TexView2", ".fsm|FSMEditor"}
            Dim parts = pair.Split("|"c)
            Dim command = CStr(Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(parts(0) & "\shell\open\command").GetValue(""))
            Assert.Equal("""" & StandIns.Install & "\" & parts(1) & "\" & parts(1) & ".exe"" ""%1""", command)
        Next
    End Sub

    <Fact>
    Public Sub UnmountEntryUnmountsTheDrive()
        Dim m = UI.ShowMain()
        Dim mark = StandIns.Mark()
        UI.Click(m, "UnmountPDriveToolStripMenuItem1")
        ' The unmount arguments must fill one whole field between separators.
        Assert.Contains("| /unmount P: /y |", StandIns.WaitFor(mark, "workdrive.exe"))
    End Sub
End Class
