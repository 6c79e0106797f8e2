''' <summary>The start: splash checks, then the licence and the main window.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartReachesTheMainWindow()
        Dim mark = StandIns.LauncherLogMark()
        Using p = StandIns.Launch("")
            Try
                Assert.True(StandIns.WaitForLauncherLog(mark, "END Main_Load"))
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MissingFolderStopsTheStartWithItsMessage()
        Dim docs = Path.Combine(StandIns.Install, "docs")
        Directory.Move(docs, docs & ".away")
        Dim mark = StandIns.Mark()
        Try
            Using p = StandIns.Launch("")
                Dim xdo = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ""Arma3Tools: Launcher"" windowfocus %1 sleep 0.5 key Return") With {.UseShellExecute = False})
                Assert.True(xdo.WaitForExit(30000))
                Assert.Contains("/mode=validate", StandIns.WaitFor(mark, "starter.exe"))
                Assert.True(p.WaitForExit(15000))
            End Using
        Finally
            Directory.Move(docs & ".away", docs)
        End Try
    End Sub

    <Fact>
    Public Sub LicenceYesSignsTheConsentAndEnablesMain()
        arma3tools_common.license.destroy()
        Dim m = UI.ShowMain(signed:=False)
        Dim lic As Launcher.license = Nothing
        UI.Run(Sub() lic = Launcher.My.MyProject.Forms.license)
        Assert.False(m.Enabled)
        UI.Click(lic, "btn_AgreeEULA")
        Assert.True(arma3tools_common.license.isSigned())
        Assert.True(m.Enabled)
    End Sub
End Class
