''' <summary>Main's entries that had no handler: tools, folders, window and tray.</summary>
Public Class MenuTests

    ''' <summary>
    ''' Same as JobTests' helper, but it takes the window and a timeout. The 15-second default is
    ''' shortened where nothing should be logged, so that the wait ends quickly.
    ''' </summary>
    Private Shared Function ClickAndWait(m As Launcher.Main, name As String, text As String, Optional timeoutMs As Integer = 15000) As String
        Dim mark = StandIns.Mark()
        UI.Click(m, name)
        Return StandIns.WaitFor(mark, text, timeoutMs)
    End Function

    <Fact>
    Public Sub ToolEntriesStartTheirTools()
        Dim m = UI.ShowMain()
        ' Each pair is "control name|tool"; the line must name the tool's .exe.
        For Each pair In {"btn_tp|TerrainProcessor", "TexView2ToolStripMenuItem2|TexView2", "btn_fsm|FSMEditor",
                          "GameUpdaterToolStripMenuItem|GameUpdater", "ModHashCalculatorToolStripMenuItem1|ModHashCalculator"}
            Dim parts = pair.Split("|"c)
            Assert.Contains(parts(1) & ".exe", ClickAndWait(m, parts(0), parts(1) & ".exe"))
        Next
    End Sub

    <Fact>
    Public Sub AudioEntriesStartTheAudioTools()
        Dim m = UI.ShowMain()
        For Each tool In {"WAVToLIP", "WAVToWSS", "WSSDecoder"}
            ' The menu entries must log the path with a forward slash, as Audio/<tool>GUI.exe.
            Assert.Contains("Audio/" & tool & "GUI.exe", ClickAndWait(m, tool & "ToolStripMenuItem", tool & "GUI.exe"))
        Next
    End Sub

    <Fact>
    Public Sub FolderEntriesOpenTheirFolders()
        Dim m = UI.ShowMain()
        ' The line must end with the folder field and then the install folder. For the first pair
        ' that is "\Audio | " followed by Install.
        For Each pair In {"btn_audioDir|\Audio", "btn_bankRevDir|\bankRev", "OpenLogsFolderToolStripMenuItem1|\Logs",
                          "OpenArma3ToolsDirectoryToolStripMenuItem|install\"}
            Dim parts = pair.Split("|"c)
            Assert.EndsWith(parts(1) & " | " & StandIns.Install, ClickAndWait(m, parts(0), "/explorer"))
        Next
    End Sub

    <Fact>
    Public Sub MissingSamplesAndProjectDriveAreErrors()
        Dim m = UI.ShowMain()
        For Each name In {"OpenSamplesToolStripMenuItem", "OpenPDriveToolStripMenuItem"}
            UI.Dialogs.Clear()
            ' Both folders are absent from the install. No explorer line may appear within one
            ' second, and each entry must raise a CRITICAL dialog.
            Assert.Equal("", ClickAndWait(m, name, "explorer", 1000))
            Assert.StartsWith("CRITICAL", UI.LastDialog())
        Next
    End Sub

    <Fact>
    Public Sub MapFoldersRunsItsBatch()
        Assert.Contains("mapfolders.bat", ClickAndWait(UI.ShowMain(), "MapFoldersToolStripMenuItem", "mapfolders.bat"))
    End Sub

    <Fact>
    Public Sub SettingsEntryOpensOneOptionsDialog()
        Dim m = UI.ShowMain()
        UI.Post(Sub() UI.Item(Of ToolStripMenuItem)(m, "SettingsiniFileToolStripMenuItem").PerformClick())
        Dim count = 0
        ' After the click is posted, exactly one visible Options form must exist, not one per
        ' click path.
        UI.Run(Sub() count = Application.OpenForms.OfType(Of Launcher.Options).Count(Function(f) f.Visible))
        Assert.Equal(1, count)
        Dim o As Launcher.Options = Nothing
        UI.Run(Sub() o = Launcher.My.MyProject.Forms.Options)
        UI.Click(o, "BTN_Cancel")
        Assert.False(o.Visible)
    End Sub

    <Fact>
    Public Sub TrayShowBringsTheHiddenWindowBack()
        Dim m = UI.ShowMain()
        UI.Run(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Control Or Keys.H)))
        ' After Ctrl+H hides Main, Show must make it visible and swap which of the two tray
        ' entries is Available.
        UI.Click(m, "mnu_notify_show")
        Assert.True(m.Visible)
        Assert.True(UI.Item(Of ToolStripMenuItem)(m, "mnu_notify_hide").Available)
        Assert.False(UI.Item(Of ToolStripMenuItem)(m, "mnu_notify_show").Available)
    End Sub

    <Fact>
    Public Sub TrayOpeningFollowsTheWindowAndSteam()
        Steam.Stop()
        ' Main is built while Steam is stopped, and Steam is started afterwards. The Steam text
        ' can only be right if the Opening handler reads Steam's state again.
        Dim m = UI.FreshMain()
        Steam.Start()
        Try
            UI.Run(Sub() m.Hide())
            UI.Invoke(m, "mnu_notify_Opening", m, New ComponentModel.CancelEventArgs())
            Assert.True(UI.Item(Of ToolStripMenuItem)(m, "mnu_notify_show").Available)
            Assert.False(UI.Item(Of ToolStripMenuItem)(m, "mnu_notify_hide").Available)
            Assert.Equal("Steam is running", UI.Item(Of ToolStripMenuItem)(m, "SteamToolStripMenuItem").Text)
        Finally
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SteamEntryStartsSteamAndShowsIt()
        Steam.Stop()
        Dim m = UI.FreshMain()
        Try
            Assert.Contains("Steam.exe", ClickAndWait(m, "SteamToolStripMenuItem", "Steam.exe"))
            ' Clicking the Steam entry starts Steam.exe, and the separate Run entry must then read
            ' as running.
            Assert.Equal("Steam is running", UI.Item(Of ToolStripMenuItem)(m, "RunSteamToolStripMenuItem").Text)
        Finally
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub QuitClosesTheWindow()
        Dim m = UI.ShowMain()
        UI.Click(m, "QuitToolStripMenuItem")
        Assert.True(m.IsDisposed)
    End Sub
End Class
