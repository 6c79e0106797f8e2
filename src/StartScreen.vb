' Acts as a splash form that runs a series of startup checks (license, runtime dependencies, UI
' thread, P drive, tool folders, registry version), sets a pass or fail icon for each and steps a
' progress bar, then hands over to the Main form. Load disables the form, runs CheckInstall, and
' runs Patch only if the checks finished. Shown starts the delay timer, and each Tick counts until
' more than four ticks have passed and _checkDone is True, then SplashScreenEnd shows Main.
' Failures that end the start stop the timer and return before _checkDone is set, so the handover
' never happens.
Imports System.Reflection
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports LibCommon
Imports LibCommon.Extension_methods
Public NotInheritable Class StartScreen
    ''' <summary>
    ''' Compared against 4 in delay_Tick, so at least five ticks pass before the splash can hand
    ''' over.
    ''' </summary>
    Dim _tickCount As Integer = 0
    ''' <summary>
    ''' Folder names that must exist under the application directory. They are appended in
    ''' CheckInstall rather than replaced.
    ''' </summary>
    Dim _rootContent As New List(Of String)
    ''' <summary>
    ''' Starts False, so a tick arriving before the checks end does nothing.
    ''' </summary>
    Dim _checkDone As Boolean = False

    Private Sub StartScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        LibCommon.Main.Init("Arma3Tools")
        ' The form stays disabled while the checks run and is re-enabled only after Load has done
        ' its work.
        Me.Enabled = False
        ' Under Mono a Close in Load does not end the program; Application.Exit does, as on Windows.
        If doNotRun Then Me.Close() : Application.Exit() : Return
        CheckInstall()
        ' Patch runs only after every check has passed.
        If _checkDone Then Patch()
        arma3tools_common.functions.isInternal()
        Me.Enabled = True
        ' "XX.X" is displayed when no version parameter is stored.
        l_version.Text = "v." & arma3tools_common.functions.application.readParameter("Arma 3 Tools", "version", "XX.X")
    End Sub

    Private Sub Patch()
        ' The registry flag defaults to "0" when absent. The first start therefore runs the patch
        ' executable from InstallDir\patches and stores "1", so later starts skip it.
        Dim patch_state As String = LibCommon.Config.RegGet("arma 3 tools", "patch", "0")
        If patch_state.Clean = "0" Then
            LibCommon.Modules.Tools.StartProcess("buldozer_x64.exe", IO.Path.Combine(LibCommon.Config.InstallDir, "patches"), New String() {}, False, False, False, 0, True)
            LibCommon.Config.RegSet("arma 3 tools", "patch", "1")
        End If
    End Sub


    Private Sub CheckInstall()
        ' Main stays hidden during the diagnostic; SplashScreenEnd makes it visible again.
        Main.Visible = False
        debugApp.Print("Begin of diagnostic", "INFO")
        '/license


        debugApp.Print("Check license", "INFO")
        ' The license result only chooses the icon; a failed check does not stop the start here.
        If licenseMgr.main.isSigned(True, "default") Then
            l_license.Image = My.Resources.taskSucceeded_ca
        Else
            l_license.Image = My.Resources.taskFailed_ca
        End If
        ProgressBar1.PerformStep()
        If doNotRun Then
            Application.Exit()
        End If

        debugApp.Print("Check dependencies", "INFO")
        Dim requirements As SharedResources.PrerequirementsStatus = SharedResources.PrerequirementsVerifier.DetectPrerequirements()
        debugApp.Print("	VisualCRuntime2010_X86: " + requirements.VisualCRuntime2010_X86_Version, "INFO")
        debugApp.Print("	VisualCRuntime2012_X86: " + requirements.VisualCRuntime2012_X86_Version, "INFO")

        ' A missing runtime shows a message and exits. The Return leaves _checkDone False, so
        ' delay_Tick never shows Main.
        If requirements.IsVisualCRuntimeOk Then
            l_Dependencies.Image = My.Resources.taskSucceeded_ca
        Else
            SharedResources.MessageBox.Show("Missing dependencie(s):" + Environment.NewLine + "VisualCRuntime2010_X86 or VisualCRuntime2012_X86" + Environment.NewLine + "Run Arma 3 Tools from Steam to fix this issue.", "Arma 3 Tools")
            l_Dependencies.Image = My.Resources.taskFailed_ca
            Application.Exit()
            Return
        End If
        If (Not doNotRun) Then
            debugApp.Print("Check system.drawing", "INFO")

            ' InvokeRequired is False on the thread that owns Main's handle, and also when that
            ' handle has not been created yet.
            If Main.InvokeRequired = False Then
                l_ui.Image = My.Resources.taskSucceeded_ca

            Else
                l_ui.Image = My.Resources.taskFailed_ca
            End If
            ProgressBar1.PerformStep()
            '/pdrive
            debugApp.Print("Check P drive", "INFO")
            ' A missing P: drive only marks the check as failed; the start continues.
            If My.Computer.FileSystem.DirectoryExists("P:\") Then
                l_pdrive.Image = My.Resources.taskSucceeded_ca
            Else
                l_pdrive.Image = My.Resources.taskFailed_ca
            End If
            ProgressBar1.PerformStep()
            '/integrity
            debugApp.Print("Check files", "INFO")
            _rootContent.Add("addonbuilder")
            _rootContent.Add("audio")
            _rootContent.Add("bankrev")
            _rootContent.Add("binarize")
            _rootContent.Add("binmake")
            _rootContent.Add("cameraretarget")
            _rootContent.Add("cfgconvert")
            _rootContent.Add("cfgconvertfilechng")
            _rootContent.Add("docs")
            _rootContent.Add("dssignfile")
            _rootContent.Add("fbxtortm")
            _rootContent.Add("filebank")
            _rootContent.Add("fonttotga")
            _rootContent.Add("fsmeditor")
            _rootContent.Add("gameupdater")
            _rootContent.Add("imagetopaa")
            _rootContent.Add("libs")
            _rootContent.Add("logs")
            _rootContent.Add("objectbuilder")
            _rootContent.Add("patches")
            _rootContent.Add("publisher")
            _rootContent.Add("renderworlds")
            _rootContent.Add("terrainbuilder")
            _rootContent.Add("terrainprocessor")
            _rootContent.Add("texview2")
            _rootContent.Add("ModHashCalculator")

            Dim err As Boolean = False
            Dim errorList As String = ""
            ' Keeps only folders absent under the application directory. For example, if "docs"
            ' and "logs" are missing, errorList gets two lines and the icon becomes canceled.
            For Each folder As String In _rootContent.Where(Function(x) My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath + "\" + x) = False)
                err = True
                errorList = errorList + "'" + folder + "' directory is missing" + Environment.NewLine
            Next
            If Not err Then
                l_integrity.Image = My.Resources.taskSucceeded_ca
            Else
                l_integrity.Image = My.Resources.taskCanceled_ca
                SharedResources.MessageBox.Show("Arma3Tools failled to verify the integrity:" + Environment.NewLine + errorList, "Arma3Tools: Launcher")
                ' Launches starter.exe in validate mode. Dispose releases only the Process object,
                ' not the started program.
                Dim newProcess = New Process()
                newProcess.StartInfo.Arguments = "/parent=arma3tools /mode=validate /appID=233800"
                newProcess.StartInfo.FileName = My.Application.Info.DirectoryPath + "\starter.exe"
                newProcess.Start()
                newProcess.Dispose()
                ' Stops the timer and ends this thread's message loop. The Return skips the
                ' remaining checks and the _checkDone flag.
                TimerOn(-1)
                My.Application.ApplicationContext.ExitThread()
                Return
            End If
            ProgressBar1.PerformStep()

            '/registry
            debugApp.Print("Check registry", "INFO")
            ' A missing or empty version value counts as not installed.
            If arma3tools_common.functions.application.readParameter("Arma 3 Tools", "version", "") = "" Then
                ' The timer is stopped before NotInstalled shows its message, so no tick can hand
                ' over meanwhile.
                TimerOn(-1)

                NotInstalled()
                Return
            Else
                l_registry.Image = My.Resources.taskSucceeded_ca
            End If

            '/validation
            debugApp.Print("Validatation", "INFO")
            ' Reached only when no earlier check in this block returned, so it is marked as
            ' succeeded directly.
            l_validate.Image = My.Resources.taskSucceeded_ca
            ProgressBar1.PerformStep()
            debugApp.Print("End of diagnostic", "INFO")
            debugApp.Print("Initializing Arma3Tools...", "INFO")

        End If
        ' delay_Tick waits for this flag, and Load runs Patch only with it. A failed check that ends
        ' the start returns before it.
        _checkDone = True
    End Sub

    Private Sub SplashScreenEnd()


        ' Nothing happens when doNotRun is True, and the splash then stays open.
        If (Not doNotRun) Then
            With Main
                Main.initialization = True
                .Visible = True
                .Focus()
                .Show()
            End With
            ' The splash closes only after Main has been shown and focused.
            Me.Close()
        End If
    End Sub

    Private Sub SplashScreen_shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Any positive value enables the timer; only the sign of the argument matters.
        TimerOn(1)
    End Sub


    Public Sub TimerOn(ByVal interval As Integer)
        ' The interval is always set to 1 regardless of the argument; for example, TimerOn(500)
        ' still gives 1 ms.
        If interval > 0 Then
            'Adjust these value to add delay until launch with appropriate intervale
            delay.Interval = 1
            delay.Enabled = True
        Else
            delay.Enabled = False
        End If
    End Sub

    Private Sub delay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delay.Tick
        _tickCount += 1
        ' On the fifth tick with _checkDone True, SplashScreenEnd runs. Before the checks finish,
        ' ticks only raise the count.
        If _tickCount > 4 AndAlso _checkDone Then SplashScreenEnd()
    End Sub

    Private Sub NotInstalled()
        l_registry.Image = My.Resources.taskFailed_ca
        l_integrity.Image = My.Resources.taskFailed_ca
        l_validate.Image = My.Resources.taskFailed_ca
        debugApp.Print("Cannot continue, ""Arma 3 Tools"" is not installed on your computer. You must run it from Steam before anything.", "INFO")
        SharedResources.MessageBox.Show("Cannot continue, ""Arma 3 Tools"" is not installed on your computer. You must run it from Steam before anything.", "Arma 3 Tools")

        TimerOn(-1)
        delay.Enabled = False
        ' Ends the message loop on this thread, then closes the splash.
        Application.ExitThread()
        Me.Close()
    End Sub
End Class
