''' <summary>The jobs that already had a handler, followed to the stand-ins' log or the window state.</summary>
Public Class JobTests

    ''' <summary>
    ''' Marks the StandIns log before the click, so the wait only accepts a line written after it
    ''' and not one left by an earlier test. The tests read an empty result as nothing matching
    ''' within the timeout.
    ''' </summary>
    Private Shared Function ClickAndWait(name As String, text As String) As String
        Dim m = UI.ShowMain()
        Dim mark = StandIns.Mark()
        UI.Click(m, name)
        Return StandIns.WaitFor(mark, text)
    End Function

    <Fact>
    Public Sub AddonBuilderStartsWhileSteamRuns()
        ' Steam is started only for this test, and the Finally stops it again so that tests
        ' expecting Steam to be stopped are not affected.
        Steam.Start()
        Try
            ' The wait keys on the short name, but the assertion requires the full executable name
            ' in the returned line.
            Assert.Contains("AddonBuilder.exe", ClickAndWait("btn_AddonBuilder", "AddonBuilder"))
        Finally
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub AddonBuilderWithoutSteamSaysSteamMustRun()
        ' With Steam stopped the button must refuse. The one-second wait below must come back
        ' empty, so no AddonBuilder line is logged after the refusal dialog.
        Steam.Stop()
        Dim m = UI.ShowMain()
        Dim mark = StandIns.Mark()
        UI.Click(m, "btn_AddonBuilder")
        Assert.Contains("Steam must be running", UI.LastDialog())
        Assert.Equal("", StandIns.WaitFor(mark, "AddonBuilder", 1000))
    End Sub

    <Fact>
    Public Sub ObjectBuilderChecksTheProjectDriveFirst()
        ' The dialogs are cleared first, so index 0 is the first dialog this click raises. The
        ' drive warning must come first, and the tool still starts.
        UI.Dialogs.Clear()
        Assert.Contains("ObjectBuilder.exe", ClickAndWait("btn_ob", "ObjectBuilder"))
        Assert.Contains("P Drive is not mounted.", UI.Dialogs(0))
    End Sub

    <Fact>
    Public Sub PublisherStartsWithoutSteamLink()
        ' The variable is set beforehand so that the later Null assertion shows that the Publisher
        ' launch removed it from this process.
        Environment.SetEnvironmentVariable("SteamAppId", "107410")
        Dim line = ClickAndWait("btn_pub", "Publisher.exe")
        ' Across these tests a logged line is read as fields joined by " | ", with the working
        ' folder last. Here that folder must be Install\publisher.
        Assert.EndsWith(Path.Combine(StandIns.Install, "publisher"), line)
        Assert.Null(Environment.GetEnvironmentVariable("SteamAppId"))
    End Sub

    <Fact>
    Public Sub GuiToolStartsInItsFolder()
        ' The last field must end in lower-case bankrev, the tool's folder.
        Assert.EndsWith("bankrev", ClickAndWait("btn_bankRev", "bankRevGUI.exe"))
        Dim mark = StandIns.Mark()
        ' The runInternalUI path is driven directly with the folder name "Audio". The logged
        ' folder must still end in lower-case audio, because EndsWith compares case-sensitively.
        UI.Run(Sub() Launcher.Main.proceed(Launcher.Main.ProcessType.runInternalUI, "WAVToLIP", "", "Audio"))
        Assert.EndsWith(Path.Combine(StandIns.Install, "audio"), StandIns.WaitFor(mark, "WAVToLIPGUI.exe"))
    End Sub

    <Fact>
    Public Sub DSUtilsStarts()
        Assert.Contains("DSUtils.exe", ClickAndWait("btn_DSUtils", "DSUtils"))
    End Sub

    <Fact>
    Public Sub DiagnosticRunsItsBatchAndTells()
        Assert.Contains("| -autoStart |", ClickAndWait("btn_diag", "Arma3Tools_diag_retail.bat"))
        Assert.StartsWith("Diagnostic started", UI.ShowMain().main_notify.BalloonTipText)
    End Sub

    <Fact>
    Public Sub AudioDialogStartsItsToolsAndClosesOnEscape()
        Dim m = UI.ShowMain()
        ' The Audio form is then read from VB's My.Forms default instance, so the test works on
        ' the same form the button opened.
        UI.Post(Sub() UI.Item(Of Button)(m, "btn_audio").PerformClick())
        Dim audio As Launcher.Audio = Nothing
        UI.Run(Sub() audio = Launcher.My.MyProject.Forms.Audio)
        ' Each tool gets its own mark, so a line from the previous tool cannot satisfy the next
        ' wait. All three must run in Install\audio.
        For Each tool In {"WAVToLIP", "WAVToWSS", "WSSDecoder"}
            Dim mark = StandIns.Mark()
            UI.Click(audio, "btn_" & tool)
            Assert.EndsWith(Path.Combine(StandIns.Install, "audio"), StandIns.WaitFor(mark, tool & "GUI.exe"))
        Next
        ' Escape goes straight to the private KeyDown handler. The assertion only requires the
        ' form to be hidden, not disposed.
        UI.Invoke(audio, "Audio_KeyDown", audio, New KeyEventArgs(Keys.Escape))
        Assert.False(audio.Visible)
    End Sub

    <Fact>
    Public Sub FolderButtonOpensTheFolderInTheShell()
        Dim line = ClickAndWait("btn_FBXToRTMDir", "explorer")
        ' The shell line must carry the full path Install\FBXToRTM, not only the folder name.
        Assert.Contains(StandIns.Install & "\FBXToRTM", line)
    End Sub

    <Fact>
    Public Sub CtrlLOpensTheLogsAndAMissingFolderIsAnError()
        Dim m = UI.ShowMain()
        Dim mark = StandIns.Mark()
        ' Ctrl+L is fed to Main_KeyDown directly, with no real key press.
        UI.Run(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Control Or Keys.L)))
        Assert.Contains("\Logs", StandIns.WaitFor(mark, "explorer"))
        UI.Dialogs.Clear()
        ' openDirectory with a folder that does not exist must end in a dialog starting with
        ' CRITICAL.
        UI.Run(Sub() Launcher.Main.proceed(Launcher.Main.ProcessType.openDirectory, "NoSuchFolder"))
        Assert.StartsWith("CRITICAL", UI.LastDialog())
    End Sub

    <Fact>
    Public Sub MapDiskMountsTheDrive()
        Dim line = ClickAndWait("btn_devPMapDisk", "workdrive.exe")
        ' The drive letter and /y must fill one whole field between separators.
        Assert.Contains("| /mount P: /y |", line)
    End Sub

    <Fact>
    Public Sub ProjectDriveRunsEachModeAfterItsQuestion()
        Dim m = UI.ShowMain()
        UI.Click(m, "btn_DevP")
        Dim pd As Launcher.ProjectDrive = Nothing
        UI.Run(Sub() pd = Launcher.My.MyProject.Forms.ProjectDrive)
        ' Main stays disabled while the ProjectDrive dialog is open, and the Escape at the end
        ' must enable it again.
        Assert.False(m.Enabled)
        ' With Answer at Yes each mode's question is accepted. The No after the loop checks that
        ' declining stops the run.
        UI.Answer = DialogResult.Yes
        Try
            ' Each entry is "radio suffix|expected arguments". For "mount|/mount /y",
            ' RadioButton_mount is checked and "| /mount /y" is expected. "debug| |" splits into
            ' "debug", " " and "", so the expected text is a bar followed by two spaces.
            For Each mode In {"install|/installBuldozer /y", "mount|/mount /y", "extract|/PurgeGameData /extractGameData", "debug| |"}
                Dim parts = mode.Split("|"c)
                UI.Run(Sub() UI.Item(Of RadioButton)(pd, "RadioButton_" & parts(0)).Checked = True)
                Dim mark = StandIns.Mark()
                UI.Dialogs.Clear()
                UI.Click(pd, "btnRun")
                Assert.Contains("| " & parts(1), StandIns.WaitFor(mark, "workdrive.exe"))
                ' Extract raises two dialogs per run; every other mode raises one.
                Assert.Equal(If(parts(0) = "extract", 2, 1), UI.Dialogs.Count)
            Next
            UI.Answer = DialogResult.No
            Dim before = StandIns.Mark()
            UI.Click(pd, "btnRun")
            ' After a No, no workdrive line may appear within one second.
            Assert.Equal("", StandIns.WaitFor(before, "workdrive", 1000))
        Finally
            ' Answer is reset to OK even on failure, so the Yes or No does not carry over into
            ' later tests.
            UI.Answer = DialogResult.OK
        End Try
        UI.Invoke(pd, "devp_KeyDown", pd, New KeyEventArgs(Keys.Escape))
        Assert.True(m.Enabled)
    End Sub

    <Fact>
    Public Sub OptionsShowsTheSettingsAndSaveWritesThem()
        Dim m = UI.ShowMain()
        Dim ini = Launcher.configuration.settingsIni
        ' A path that does not exist is stored first, so the Options field must open in red.
        LibCommon.Config.IniSet("Arma3", "A3_Path", "/no/such/folder", ini)
        UI.Post(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Control Or Keys.E)))
        Dim o As Launcher.Options = Nothing
        UI.Run(Sub() o = Launcher.My.MyProject.Forms.Options)
        Dim a3 = UI.Item(Of TextBox)(o, "PathToA3")
        Assert.Equal(Drawing.Color.Red, a3.ForeColor)
        UI.Run(Sub()
                   ' The existing install folder turns the field black. The Poseidon path is given
                   ' a folder that does not exist, and the default box is unchecked.
                   a3.Text = StandIns.Install
                   UI.Item(Of TextBox)(o, "PathToPoseidon").Text = "/no/such/folder"
                   UI.Item(Of CheckBox)(o, "Default_PathToA3").Checked = False
               End Sub)
        Assert.Equal(Drawing.Color.Black, a3.ForeColor)
        UI.Click(o, "BTN_Register")
        ' After Register the A3 path is stored, A3_User becomes "1" with the default box
        ' unchecked, and the Poseidon path that does not exist is saved as empty.
        Assert.Equal(StandIns.Install, LibCommon.Config.IniGet("Arma3", "A3_Path", ini))
        Assert.Equal("1", LibCommon.Config.IniGet("Arma3", "A3_User", ini))
        Assert.Equal("", LibCommon.Config.IniGet("thirdparty", "poseidonPath", ini))

        ' The dialog is opened a second time; editing the path and then pressing Cancel must leave
        ' the stored A3 path unchanged.
        UI.Post(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Control Or Keys.E)))
        UI.Run(Sub() o = Launcher.My.MyProject.Forms.Options)
        UI.Run(Sub() UI.Item(Of TextBox)(o, "PathToA3").Text = "/elsewhere")
        UI.Click(o, "BTN_Cancel")
        Assert.Equal(StandIns.Install, LibCommon.Config.IniGet("Arma3", "A3_Path", ini))
    End Sub

    <Fact>
    Public Sub LicenceShowsAgainAndNoHidesItWhenSigned()
        Dim m = UI.ShowMain()
        UI.Click(m, "btn_licence")
        Dim lic As Launcher.license = Nothing
        UI.Run(Sub() lic = Launcher.My.MyProject.Forms.license)
        Assert.True(lic.Visible)
        ' With the licence already signed, this button only hides the form; the signature stays
        ' and Main is enabled.
        UI.Click(lic, "btn_disagreeOrHide")
        Assert.False(lic.Visible)
        Assert.True(arma3tools_common.license.isSigned())
        Assert.True(m.Enabled)
    End Sub

    <Fact>
    Public Sub ClosingTheLicenceWithoutYesIsRefused()
        Dim m = UI.ShowMain()
        UI.Click(m, "btn_licence")
        Dim lic As Launcher.license = Nothing
        UI.Run(Sub()
                   lic = Launcher.My.MyProject.Forms.license
                   ' The private shared _clicked field is forced to False before Close. In that
                   ' state the close must be refused: the form stays visible and unsigned until
                   ' Agree is pressed.
                   GetType(Launcher.license).GetField("_clicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, False)
                   lic.Close()
               End Sub)
        Assert.True(lic.Visible)
        Assert.False(arma3tools_common.license.isSigned())
        UI.Click(lic, "btn_AgreeEULA")
        Assert.False(lic.Visible)
    End Sub

    <Fact>
    Public Sub CtrlHHidesAndCtrlQCloses()
        ' Ctrl+Q leaves the window disposed, so this test starts from FreshMain rather than a
        ' shown window reused by other tests.
        Dim m = UI.FreshMain()
        UI.Run(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Control Or Keys.H)))
        Assert.False(m.Visible)
        UI.Run(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Control Or Keys.Q)))
        Assert.True(m.IsDisposed)
    End Sub

    <Fact>
    Public Sub CtrlNAndShiftNRunTheOnDemandScript()
        Dim m = UI.ShowMain()
        Dim mark = StandIns.Mark()
        UI.Run(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Control Or Keys.N)))
        ' Ctrl+N must run the batch through cmd.exe.
        Assert.Contains("runOnDemand.bat", StandIns.WaitFor(mark, "cmd.exe"))
        mark = StandIns.Mark()
        UI.Run(Sub() m.Main_KeyDown(m, New KeyEventArgs(Keys.Shift Or Keys.N)))
        ' Shift+N must log the batch itself as the executable, with internal as its last field.
        Assert.EndsWith("internal", StandIns.WaitFor(mark, "runOnDemand.bat |"))
    End Sub

    <Fact>
    Public Sub MainLoadWarnsOfBigLogsAndShowsSteamAndMissingTools()
        Dim logs = Path.Combine(StandIns.Install, "Logs")
        ' A hundred empty .rpt files are added to Logs to trigger the file-count warning, the dark
        ' red Logs entry and the Steam text.
        For i = 1 To 100
            File.WriteAllText(Path.Combine(logs, "old" & i & ".rpt"), "")
        Next
        Try
            Steam.Stop()
            Dim m = UI.FreshMain()
            Assert.Contains("more than 100 files", m.main_notify.BalloonTipText)
            Assert.Equal(Drawing.Color.DarkRed, UI.Item(Of ToolStripMenuItem)(m, "OpenLogsFolderToolStripMenuItem").ForeColor)
            Assert.Equal("Steam is not running", UI.Item(Of ToolStripMenuItem)(m, "SteamToolStripMenuItem").Text)
            Dim poseidon = UI.Item(Of ToolStripMenuItem)(m, "PoseidonToolsToolStripMenuItem1")
            Assert.False(poseidon.Enabled)
            Assert.Contains("is not installed", poseidon.ToolTipText)
        Finally
            ' The files are removed in the Finally, so the size case below and later tests do not
            ' count them.
            For i = 1 To 100
                File.Delete(Path.Combine(logs, "old" & i & ".rpt"))
            Next
        End Try
        ' A VB array bound is inclusive, so this writes 41*1024*1024+1 = 43,008,001 bytes. That is
        ' just over 41 MiB, which the balloon must report as 41MB.
        File.WriteAllBytes(Path.Combine(logs, "big.rpt"), New Byte(41 * 1024 * 1024) {})
        Try
            Steam.Start()
            Dim m = UI.FreshMain()
            Assert.Contains("Log directory size: 41MB", m.main_notify.BalloonTipText)
            ' Note that the running state is read from RunSteamToolStripMenuItem, while the
            ' stopped state above is read from SteamToolStripMenuItem.
            Assert.Equal("Steam is running", UI.Item(Of ToolStripMenuItem)(m, "RunSteamToolStripMenuItem").Text)
        Finally
            File.Delete(Path.Combine(logs, "big.rpt"))
            Steam.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub MissingSettingsIniIsWrittenFromTheDefaultThenRead()
        ' With the ini deleted, a fresh Main must write it from the default text and then read
        ' iniP_DriveUser from it as 0.
        File.Delete(Launcher.configuration.settingsIni)
        UI.FreshMain()
        Assert.StartsWith("Use Setting button", File.ReadAllText(Launcher.configuration.settingsIni))
        Assert.Equal(0, Launcher.configuration.iniP_DriveUser)
    End Sub

    <Fact>
    Public Sub ParentSteamClearsSteamAppIdBeforeTheBuldozerCheck()
        Environment.SetEnvironmentVariable("SteamAppId", "107410")
        ' parentName is set to "steam" only around the check and cleared in the Finally, so later
        ' tests see no parent.
        Launcher.configuration.parentName = "steam"
        Try
            UI.Run(Sub() Launcher.buldozer.check())
        Finally
            Launcher.configuration.parentName = ""
        End Try
        Assert.Null(Environment.GetEnvironmentVariable("SteamAppId"))
        ' The check itself still runs after clearing the variable, and it reports the unmounted
        ' drive.
        Assert.Contains("P Drive is not mounted.", UI.LastDialog())
    End Sub

    <Fact>
    Public Sub MountOnStartupMountsTheMissingDrive()
        Dim mark = StandIns.Mark()
        UI.Run(Sub()
                   ' The setting is turned on only for this call and turned off again straight
                   ' after, so no later window mounts at start. The mount must go through cmd.exe.
                   Launcher.My.Settings.MountPOnStartup = True
                   Launcher.configuration.MountPonStartup()
                   Launcher.My.Settings.MountPOnStartup = False
               End Sub)
        Assert.Contains("workdrive\workdrive.exe /mount /y", StandIns.WaitFor(mark, "cmd.exe"))
    End Sub
End Class
