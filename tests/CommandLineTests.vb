''' <summary>The launcher started as a program, with its command line.</summary>
Public Class CommandLineTests

    Private Shared Function RunToEnd(args As String, Optional env As String = Nothing) As String()
        Dim mark = StandIns.Mark()
        Dim psi As New ProcessStartInfo(Path.Combine(StandIns.Install, "Arma3Tools.exe"), args) With {
            .UseShellExecute = False, .WorkingDirectory = StandIns.Install}
        If env IsNot Nothing Then psi.EnvironmentVariables("HOME") = env
        Using p = Process.Start(psi)
            Assert.True(p.WaitForExit(30000))
        End Using
        Threading.Thread.Sleep(500)
        Return StandIns.LinesSince(mark)
    End Function

    <Theory>
    <InlineData("objectbuilder", "objectbuilder.exe |  |")>
    <InlineData("terrainbuilder", "terrainbuilder.exe |  |")>
    <InlineData("devp", "workdrive.exe | /mount /installBuldozer |")>
    <InlineData("mapdisk", "workdrive.exe | /mount |")>
    <InlineData("mapfodler", "mapfolders.bat |")>
    Public Sub RunModeStartsTheToolAndEnds(tool As String, expected As String)
        Assert.Contains(RunToEnd("/mode=run /tool=" & tool), Function(l) l.Contains(expected))
    End Sub

    <Fact>
    Public Sub RunModeStartsSteamWhenItIsNotRunning()
        Steam.Stop()
        Try
            Assert.Contains(RunToEnd("/mode=run /tool=steam"), Function(l) l.Contains("Steam.exe"))
        Finally
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ToolBeforeModeOnlyRecordsTheTool()
        Assert.DoesNotContain(RunToEnd("/tool=objectbuilder /mode=run"), Function(l) l.Contains("objectbuilder.exe"))
    End Sub

    <Fact>
    Public Sub StartupScriptAndOneTimePatchRunAtStart()
        LibCommon.Config.RegSet("arma 3 tools", "patch", "0")
        Dim lines = RunToEnd("/mode=run /tool=mapdisk")
        Assert.Contains(lines, Function(l) l.Contains("runOnStartup.bat"))
        Assert.Contains(lines, Function(l) l.Contains("buldozer_x64.exe"))
        Assert.DoesNotContain(RunToEnd("/mode=run /tool=mapdisk"), Function(l) l.Contains("buldozer_x64.exe"))
    End Sub

    Private Shared Sub PressEnterOn(title As String)
        Using xdo = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name """ & title & """ windowfocus --sync key Return") With {.UseShellExecute = False})
            Assert.True(xdo.WaitForExit(30000))
        End Using
    End Sub

    <Fact>
    Public Sub UnknownToolIsRefused()
        Using p = StandIns.Launch("/mode=run /tool=nothing")
            PressEnterOn("^Arma3Tools$")
            Assert.True(p.WaitForExit(15000))
        End Using
    End Sub

    <Fact>
    Public Sub LicenceModeShowsTheLicenceAloneForTheTool()
        Using p = StandIns.Launch("/tool=Addon_Builder /mode=license")
            Try
                Using xdo = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ""Agreement for Addon Builder""") With {.UseShellExecute = False})
                    Assert.True(xdo.WaitForExit(30000))
                    Assert.Equal(0, xdo.ExitCode)
                End Using
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WithoutTheVendorKeySteamStartsTheToolsAndTheLauncherEnds()
        Steam.Stop()
        Dim home = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(home)
        Try
            Dim lines = RunToEnd("", home)
            Assert.Contains(lines, Function(l) l.Contains("steam.exe | -silent"))
            Assert.Contains(lines, Function(l) l.Contains("steam.exe | -applaunch 233800"))
        Finally
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub UnhandledExceptionIsWrittenToTheLogFile()
        Dim ini = Path.Combine(StandIns.Install, "settings.ini")
        Dim saved = If(File.Exists(ini), File.ReadAllText(ini), Nothing)
        File.WriteAllText(ini, "[Arma3]" & vbLf & "A3_User=yes" & vbLf)
        arma3tools_common.license.sign()
        Dim rpt = Path.Combine(StandIns.Install, "Logs", "Arma3Tools.rpt")
        Dim before = If(File.Exists(rpt), File.ReadAllText(rpt).Length, 0)
        Try
            RunToEnd("")
            Assert.Contains("""yes""", File.ReadAllText(rpt).Substring(before))
        Finally
            If saved Is Nothing Then File.Delete(ini) Else File.WriteAllText(ini, saved)
        End Try
    End Sub
End Class
