''' <summary>
''' The start: splash checks, then the licence and the main window, and the windows the command
''' line shows before it. run.sh runs these first, on their own: Mono's window system fails to open
''' a new program's first window once many windows have come and gone on the same display.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartReachesTheMainWindow()
        LibCommon.Config.RegSet("arma 3 tools", "patch", "0")
        Dim mark = StandIns.LauncherLogMark(), standInsMark = StandIns.Mark()
        Using p = StandIns.Launch("")
            Try
                Assert.True(StandIns.WaitForLauncherLog(mark, "END Main_Load"))
                Assert.Contains("buldozer_x64.exe", StandIns.WaitFor(standInsMark, "buldozer_x64.exe"))
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>Without the tools' version or a Visual C++ runtime the start ends after its message, before the one-time patch.</summary>
    <Theory>
    <InlineData("HKEY_CURRENT_USER\Software\bohemia interactive\arma 3 tools", "version")>
    <InlineData("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\VisualStudio\11.0\VC\Runtimes\x86", "Version")>
    Public Sub MissingRegistryValueStopsTheStartWithItsMessage(key As String, name As String)
        Dim root = If(key.StartsWith("HKEY_CURRENT_USER"), Microsoft.Win32.Registry.CurrentUser, Microsoft.Win32.Registry.LocalMachine)
        Dim subKey = key.Substring(key.IndexOf("\"c) + 1)
        Dim value As Object
        Using k = root.OpenSubKey(subKey, True)
            value = k.GetValue(name)
            k.DeleteValue(name)
        End Using
        Try
            StartEndsAfterItsMessage("^Arma 3 Tools$")
        Finally
            Using k = root.OpenSubKey(subKey, True)
                k.SetValue(name, value)
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub MissingFolderStopsTheStartWithItsMessage()
        Dim docs = Path.Combine(StandIns.Install, "docs")
        Directory.Move(docs, docs & ".away")
        Try
            Dim mark = StartEndsAfterItsMessage("Arma3Tools: Launcher")
            Assert.Contains("/mode=validate", StandIns.WaitFor(mark, "starter.exe"))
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

    ''' <summary>
    ''' Starts the launcher with the one-time patch due, answers the message titled title and asserts
    ''' that the launcher ended without the patch. Returns the stand-ins' log mark from before the start.
    ''' </summary>
    Private Shared Function StartEndsAfterItsMessage(title As String) As Long
        LibCommon.Config.RegSet("arma 3 tools", "patch", "0")
        Dim mark = StandIns.Mark()
        Try
            Using p = StandIns.Launch("")
                Assert.True(PressReturnWhenShown(title).WaitForExit(30000))
                Assert.True(p.WaitForExit(15000))
            End Using
            Assert.DoesNotContain(StandIns.LinesSince(mark), Function(l) l.Contains("buldozer_x64.exe"))
            Return mark
        Finally
            LibCommon.Config.RegSet("arma 3 tools", "patch", "1")
        End Try
    End Function

    ''' <summary>
    ''' Presses Return once a window titled title shows, in the window that has the focus: Mono gives it
    ''' to its message box. A window focused through xdotool leaves the focus on the root when it
    ''' closes, and later programs' message boxes then close at once.
    ''' </summary>
    Private Shared Function PressReturnWhenShown(title As String) As Process
        Return Process.Start(New ProcessStartInfo("sh", "-c ""xdotool search --sync --onlyvisible --name '" & title & "' >/dev/null && sleep 0.5 && xdotool key Return""") With {.UseShellExecute = False})
    End Function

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
