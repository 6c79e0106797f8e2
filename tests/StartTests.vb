''' <summary>
''' The start: splash checks, then the licence and the main window, and the windows the command
''' line shows before it. run.sh runs these first, on their own: Mono's window system fails to open
''' a new program's first window once many windows have come and gone on the same display.
''' </summary>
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

    ''' <summary>The launcher, started with args, is still held by the window it shows after a few seconds.</summary>
    Private Shared Function HeldByItsWindow(args As String) As Boolean
        ' Mono's window system now and then fails while a program opens its first window, so a
        ' start that ended at once is tried again, twice at most.
        For attempt = 1 To 3
            Using p = StandIns.Launch(args)
                If Not p.WaitForExit(5000) Then
                    p.Kill()
                    Return True
                End If
            End Using
        Next
        Return False
    End Function

    <Fact>
    Public Sub UnknownToolIsRefusedWithItsMessage()
        Dim mark = StandIns.Mark()
        Assert.True(HeldByItsWindow("/mode=run /tool=nothing"))
        Assert.DoesNotContain(StandIns.LinesSince(mark), Function(l) l.Contains(".exe |"))
    End Sub

    <Fact>
    Public Sub LicenceModeShowsTheLicenceAlone()
        Dim mark = StandIns.LauncherLogMark()
        Assert.True(HeldByItsWindow("/tool=Addon_Builder /mode=license"))
        Assert.False(StandIns.WaitForLauncherLog(mark, "Begin of diagnostic", 100))
    End Sub
End Class
