''' <summary>The launcher started as a program, with its command line.</summary>
Public Class CommandLineTests

    Private Shared Function RunToEnd(args As String, Optional waitFor As String = "") As String()
        Dim mark = StandIns.Mark()
        Dim psi As New ProcessStartInfo(Path.Combine(StandIns.Install, "Arma3Tools.exe"), args) With {
            .UseShellExecute = False, .WorkingDirectory = StandIns.Install}
        Using p = Process.Start(psi)
            Assert.True(p.WaitForExit(30000))
        End Using
        ' With the default empty waitFor any new line matches, so the wait ends at the first line,
        ' or after the full 5 seconds when the run started nothing.
        StandIns.WaitFor(mark, waitFor, 5000)
        Return StandIns.LinesSince(mark)
    End Function

    <Theory>
    <InlineData("objectbuilder", "objectbuilder.exe |  |")>
    <InlineData("terrainbuilder", "terrainbuilder.exe |  |")>
    <InlineData("devp", "workdrive.exe | /mount /installBuldozer |")>
    <InlineData("mapdisk", "workdrive.exe | /mount |")>
    <InlineData("mapfodler", "mapfolders.bat |")>
    Public Sub RunModeStartsTheToolAndEnds(tool As String, expected As String)
        Assert.Contains(RunToEnd("/mode=run /tool=" & tool, expected), Function(l) l.Contains(expected))
    End Sub

    <Fact>
    Public Sub RunModeStartsSteamWhenItIsNotRunning()
        Steam.Stop()
        Try
            Assert.Contains(RunToEnd("/mode=run /tool=steam", "Steam.exe"), Function(l) l.Contains("Steam.exe"))
        Finally
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ToolBeforeModeOnlyRecordsTheTool()
        Assert.DoesNotContain(RunToEnd("/tool=objectbuilder /mode=run"), Function(l) l.Contains("objectbuilder.exe"))
    End Sub

    <Fact>
    Public Sub StartupScriptRunsAndRunModeLeavesTheOneTimePatch()
        ' The Finally block sets patch back to 1, so later tests start from that value.
        LibCommon.Config.RegSet("arma 3 tools", "patch", "0")
        Try
            ' Waiting for buldozer_x64.exe, which must not appear, makes the run wait the full 5
            ' seconds before its absence is checked.
            Dim lines = RunToEnd("/mode=run /tool=mapdisk", "buldozer_x64.exe")
            Assert.Contains(lines, Function(l) l.Contains("runOnStartup.bat"))
            Assert.DoesNotContain(lines, Function(l) l.Contains("buldozer_x64.exe"))
        Finally
            LibCommon.Config.RegSet("arma 3 tools", "patch", "1")
        End Try
    End Sub

    <Fact>
    Public Sub UnhandledExceptionIsWrittenToTheLogFile()
        Dim ini = Path.Combine(StandIns.Install, "settings.ini")
        Dim saved = If(File.Exists(ini), File.ReadAllText(ini), Nothing)
        File.WriteAllText(ini, "[Arma3]" & vbLf & "A3_User=yes" & vbLf)
        arma3tools_common.license.sign()
        Dim rpt = Path.Combine(StandIns.Install, "Logs", "Arma3Tools.rpt")
        ' Only the text appended to the log after this length is searched, so output from earlier
        ' runs cannot satisfy the assertion.
        Dim before = If(File.Exists(rpt), File.ReadAllText(rpt).Length, 0)
        Try
            RunToEnd("")
            Assert.Contains("""yes""", File.ReadAllText(rpt).Substring(before))
        Finally
            If saved Is Nothing Then File.Delete(ini) Else File.WriteAllText(ini, saved)
        End Try
    End Sub
End Class
