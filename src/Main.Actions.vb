' Main window's actions: loading the window, every button and menu handler, and the shared launch
' and error routines. Main_Load sets menus from settings, the P: drive, Steam and the installed
' external tools, then runs checkInstallation, which may end the application. Most handlers call
' proceed, which chooses how to start a file, command, folder or helper by ProcessType; main_error
' reports failures with a notification, a sound and, for known codes, a message box. Startup
' toggles are stored in My.Settings or in the user's Run registry key, and applyStartSettings
' applies them after the window is shown.
Imports System
Imports System.Diagnostics
Imports System.IO
Imports System.Security.Principal
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports arma3tools_common
Imports log4net
Imports LibCommon

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a fixed order: license prompt, log-size warning, Steam state, menu states,
    ''' settings.ini, checkInstallation, then MountPonStartup. checkInstallation may close the form
    ''' or end the message loop, but the lines after it in this method still run.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Writes the load event to the common debug log; sender.name is resolved at run time, so
        ' any sender with a name member works.
        arma3tools_common.debug.write(sender.name + " " + e.ToString, "INFO", False)

        If Not arma3tools_common.license.isSigned() Then
            ' The license window is shown without blocking, so loading goes on while it is open.
            license.Show()
        End If

        ' Makes the menu toggles below, which write to My.Settings, persist when the application
        ' exits.
        My.Application.SaveMySettingsOnExit = True

        If My.Computer.FileSystem.DirectoryExists(configuration.logFolder) Then
            Dim directory As DirectoryInfo = New DirectoryInfo(configuration.logFolder)
            Dim fsi As System.Collections.Generic.IEnumerable(Of System.IO.FileInfo) = directory.EnumerateFiles
            ' With under 100 files the sizes are summed and a warning appears above 40 MB
            ' (41,943,040 bytes); e.g. 52,428,800 bytes is shown as "50MB". With 100 or more files
            ' the warning is given without summing. Either warning also turns the Open Logs item
            ' dark red.
            If fsi.Count < 100 Then
                Dim size As Long = fsi.Sum(Function(file) file.Length)
                If size > 1024 * 1024 * 40 Then
                    Dim csize As String = FormatNumber((size / 1024 / 1024), 0, TriState.UseDefault, TriState.UseDefault, TriState.True)
                    fnc.showNotify("You may want to cleanup the logs (CTRL+L). Log directory size: " & csize & "MB", ToolTipIcon.Warning, "Arma 3 Community Tools")
                    OpenLogsFolderToolStripMenuItem.ForeColor = Drawing.Color.DarkRed
                End If
            Else
                fnc.showNotify("You may want to cleanup the logs (CTRL+L). It contains more than 100 files.", ToolTipIcon.Warning, "Arma 3 Community Tools")
                OpenLogsFolderToolStripMenuItem.ForeColor = Drawing.Color.DarkRed
            End If
        End If

        ' When Steam is running, the Steam API is shut down here; the AddonBuilder handler
        ' initialises it only around its own launch.
        If steam_api.SteamAPI_IsSteamRunning() Then steam_api.SteamAPI_Shutdown()

        showSteamState()

        If steam_api.SteamAPI_IsSteamRunning Then
            RunSteamToolStripMenuItem.Text = "Steam is running"
            RunSteamToolStripMenuItem.Image = My.Resources.isUp
        Else
            RunSteamToolStripMenuItem.Text = "Steam is not running"
            RunSteamToolStripMenuItem.ToolTipText = "Click here to run Steam"
            RunSteamToolStripMenuItem.ForeColor = Drawing.Color.DarkRed
        End If

        ' The window starts visible, so the tray menu offers Hide rather than Show, and the tray
        ' icon takes the form's icon.
        With Me
            .mnu_notify_show.Visible = False
            .mnu_notify_hide.Visible = True
            .main_notify.Icon = .Icon
            .WindowState = FormWindowState.Normal

            ' The presence of P:\ picks the drive entries: no drive shows only the second Mount
            ' entry, and a mounted drive hides it and shows both Unmount entries.
            If Not My.Computer.FileSystem.DirectoryExists("P:\") Then
                .UnmountPDriveToolStripMenuItem.Visible = False
                .UnmountPDriveToolStripMenuItem1.Visible = False
                .MountPDriveToolStripMenuItem1.Visible = True
            Else
                .MountPDriveToolStripMenuItem1.Visible = False
                .UnmountPDriveToolStripMenuItem.Visible = True
                .UnmountPDriveToolStripMenuItem1.Visible = True
            End If

            ' Menu items that appear twice for one setting are set from the same value so both
            ' menus agree.
            checkSetting(.CheckIfSteamIsRunningAtStartupToolStripMenuItem, My.Settings.startSteamAtStartup)
            checkSetting(.CheckIfSteamIsRunningAtStartupToolStripMenuItem1, My.Settings.startSteamAtStartup)
            checkSetting(.AlwaysStartMinimizedToolStripMenuItem, My.Settings.startHidden)
            checkSetting(.AlwaysHideAtStartupToolStripMenuItem, My.Settings.startHidden)
            checkSetting(.QuickCheckOfBulldozerAtStartupToolStripMenuItem, My.Settings.checkBulldozerAtStartup)
            checkSetting(.StartArma3ToolsexeAtStartupToolStripMenuItem, My.Settings.LaunchAtStartup)
            checkSetting(.AlwaysStartWithDebugToolStripMenuItem, My.Settings.startDebug)
            ' The P: drive startup state is read from the Run registry entry that setStartUpItem
            ' writes, not from My.Settings.
            checkSetting(.MountPDriveOnStartupToolStripMenuItem, LibCommon.Helpers.Windows.IsStartUpItem("A3 Project Drive"))
            checkSetting(.MountPDriveOnStartupToolStripMenuItem1, LibCommon.Helpers.Windows.IsStartUpItem("A3 Project Drive"))
        End With

        ' Each tool key's presence, "bipte" or "mikero", enables or disables the menu entries; the
        ' loops below also disable the second entry for each and give a tooltip.
        Me.PoseidonToolsToolStripMenuItem.Enabled = runExternal.exist("bipte")
        Me.MikeroToolsToolStripMenuItem.Enabled = runExternal.exist("mikero")

        If Not runExternal.exist("bipte") Then
            For Each it In New ToolStripMenuItem() {PoseidonToolsToolStripMenuItem, PoseidonToolsToolStripMenuItem1}
                With it
                    .ToolTipText = """Poseidon Tools"" is not installed on your System"
                    .Enabled = False
                End With
            Next
        End If

        If Not runExternal.exist("mikero") Then
            For Each it In New ToolStripMenuItem() {MikeroToolsToolStripMenuItem, MikerosToolsToolStripMenuItem}
                With it
                    .ToolTipText = """Mikero Tools"" is not installed on your System"
                    .Enabled = False
                End With
            Next
        End If


        ' settings.ini is created from the embedded resource only when it is missing; an existing
        ' file is never overwritten here.
        If Not My.Computer.FileSystem.FileExists(configuration.currentPath & "\settings.ini") Then
            My.Computer.FileSystem.WriteAllText(configuration.currentPath & "\settings.ini", String.Empty, False)
            My.Computer.FileSystem.WriteAllText(configuration.currentPath & "\settings.ini", My.Resources.settings, False)
        End If
        Print("settings file checked", "INFO")

        ToolTip.IsBalloon = True
        ' Reads settings.ini only after the step above has made sure the file exists.
        configuration.readSettingsIni()

        Print("====================================================", "")
        Print("Parent: " & Process.GetCurrentProcess.ProcessName, "INFO")
        Print("BEGIN Main_Load", "INFO")
        checkInstallation()
        Print("END Main_Load", "INFO")

        configuration.MountPonStartup()

    End Sub


    ''' <summary>
    ''' Launch modes for proceed; their values run from 0 to 8 in declared order, and proceed's
    ''' trace line prints them as numbers.
    ''' </summary>
    Public Enum ProcessType
        standard
        askForConfirmation
        openDirectory
        openGui
        runAsShell
        runExternal
        runInternalUI
        runInternalStandard
        runInternalStandard_v2
    End Enum

    ''' <summary>
    ''' Shared, so it reaches main_error and openFolder through the default Main instance. It logs
    ''' and notifies before dispatching. Cases that exit early (missing file, missing folder,
    ''' unknown type) skip the closing "/proceed" trace line.
    ''' </summary>
    Public Shared Sub proceed(ByVal type As ProcessType,
                              ByVal application As String,
                              Optional ByVal arguments As String = "",
                              Optional ByVal path As String = "")
        Print("proceed [Application=""" & application & """ type=" & type & " Arguments=""" & arguments & """ path=""" & path & """]", "INFO")
        fnc.showNotify(application + " is starting.", ToolTipIcon.Info, "Arma 3 Community Tools")

        Select Case type
            'Run standard executable
            'exemple, start Addon Builder <Application=AddonBuilder type=0 arguments=""/>
            Case ProcessType.standard
                ' Tries currentPath\application first, then currentPath\path\application. E.g.
                ' application "X.exe" with path "Sub" and no currentPath\X.exe:
                ' currentPath\Sub\X.exe is found, application becomes "Sub\X.exe", and FileName is
                ' currentPath\Sub\X.exe. If neither exists, error 0 is shown with the application
                ' name.
                If Not IO.File.Exists(configuration.currentPath & "\" & application) Then
                    Print("NOT System.IO.File.Exists: " & configuration.currentPath & "\" & application, "WARNING")
                    If Not IO.File.Exists(configuration.currentPath & "\" & path & "\" & application) Then
                        Print("NOT System.IO.File.Exists: " & configuration.currentPath & "\" & path & "\" & application, "WARNING")
                        Main.main_error(0, application)
                        Exit Sub
                    Else
                        Print("System.IO.File.Exists: " & configuration.currentPath & "\" & path & "\" & application, "INFO")
                        application = path & "\" & application
                        Print("application = " & application, "INFO")
                    End If
                Else
                    Print("System.IO.File.Exists: " & configuration.currentPath & "\" & application, "INFO")
                End If

                ' Reuses the shared configuration.startInfo: only FileName and Arguments are
                ' replaced on each call, and any other properties it carries are left as they are.
                configuration.startInfo.FileName = configuration.currentPath & "\" & application
                configuration.startInfo.Arguments = arguments
                Process.Start(configuration.startInfo)

                'Run standard executable, but cancel operation if user refuses.
                'Ask the user if it's confortable with what's going to happen.
            Case ProcessType.askForConfirmation

                ' Regex.Unescape turns escape sequences in the warning resource into real
                ' characters; the command is appended so the user sees exactly what will run. Only
                ' OK runs it: cmd changes to currentPath and then runs the command, chained with
                ' "&".
                configuration.Result = MsgBox(Regex.Unescape(My.Resources.warn_sysImpact) + application + " " + arguments, MsgBoxStyle.OkCancel, "Warning")
                If configuration.Result = MsgBoxResult.Ok Then
                    configuration.sCommand = application + " " + arguments
                    Print("sCommand=""" & configuration.sCommand & """", "INFO")
                    Shell("cmd.exe /c cd """ & configuration.currentPath & """ & " & configuration.sCommand, AppWinStyle.MinimizedFocus)
                End If

                'Open Directory
                'exemple, Start "Directory Transfert" <Application=Transfert type=4 arguments="" type=0 />
                'Or open ../Archive directory.
            Case ProcessType.openDirectory     'Open Directory
                ' application is relative to currentPath: "" opens the tools folder itself, and
                ' "Logs" opens currentPath\Logs.
                If Not Main.openFolder(configuration.currentPath & "\" & application) Then Exit Sub

            Case ProcessType.openGui    'Run as executable GUI
                ' Runs the GUI executable inside the folder of the same name, from that folder;
                ' e.g. application "X" runs currentPath\X\XGUI.exe from currentPath\X.
                configuration.sCommand = " """ & configuration.currentPath & "\" & application & "\" & application & "GUI.exe"" " & arguments
                Print("sCommand=""" & configuration.sCommand & """", "INFO")
                Shell("cmd /c cd  """ & configuration.currentPath & "\" & application & """ & " & configuration.sCommand, AppWinStyle.MinimizedFocus)

            Case ProcessType.runAsShell  'Execute this file as cmd.exe
                ' Runs currentPath\path\application with arguments, after changing to
                ' currentPath\path.
                configuration.sCommand = " """ & configuration.currentPath & "\" & path & "\" & application & """ " & arguments
                Print("sCommand=""" & configuration.sCommand & """", "INFO")
                Shell("cmd /c cd  """ & configuration.currentPath & "\" & path & """ & " & configuration.sCommand, AppWinStyle.MinimizedFocus)

            Case ProcessType.runExternal 'Run external application

                ' Here application is a full path, and its folder becomes the working directory.
                ' ErrorDialog lets Windows show its own dialog when the start fails. The exception
                ' is also logged through log4net and reported as error 1.
                Dim psi As New ProcessStartInfo

                psi.FileName = application

                psi.WorkingDirectory = My.Computer.FileSystem.GetFileInfo(application).DirectoryName

                psi.Arguments = arguments
                psi.ErrorDialog = True

                Try
                    Process.Start(psi)
                Catch ex As Exception
                    Dim message As String = $"Cannot start {application} - {ex.Message}"
                    Logger.Log.Error(message)
                    Main.main_error(1, message)
                End Try

                ' These trace lines run whether or not the start succeeded.
                Print("EnvironmentVariables=" & psi.EnvironmentVariables.ToString, "INFO")
                Print("WorkingDirectory=" & psi.WorkingDirectory, "INFO")


            Case ProcessType.runInternalUI
                runInternal.ui(application, path)

            Case ProcessType.runInternalStandard
                runInternal.standard(application, True)

            Case ProcessType.runInternalStandard_v2
                ' This overload also passes path, the subfolder the helper lives in (e.g. "Audio"
                ' for the WAV and WSS GUIs).
                runInternal.standard(application, path, True)

            Case Else
                ' Any value outside the enum is reported as error -1.
                Main.main_error(-1)
                Exit Sub
        End Select
        Print("/proceed", "INFO")
    End Sub


    ''' <summary>
    ''' Each call notifies, plays the error sound and logs the code. Only codes 0, 1, -1, 4 and 5
    ''' show a message box, and only 0 and 1 append text. Any other code gives no dialog.
    ''' </summary>
    Public Sub main_error(ByVal errorType As Integer, Optional ByVal text As String = "")
        '0 does not exist
        fnc.showNotify("An error occured, please, check your installation.", ToolTipIcon.Error, My.Resources.err_title_critical)
        My.Computer.Audio.Play(My.Resources.snd_error, AudioPlayMode.Background)
        If errorType = 0 Then
            MessageBox.Show(My.Resources.err_1 + text, My.Resources.err_title_critical, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If errorType = 1 Then
            MessageBox.Show(My.Resources.err_2 + text, My.Resources.err_title_critical, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If errorType = -1 Then
            MessageBox.Show(My.Resources.err_TODO, My.Resources.err_title_critical, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If errorType = 4 Then
            MessageBox.Show(My.Resources.err_4, My.Resources.err_title_critical, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If errorType = 5 Then
            MessageBox.Show(My.Resources.err_5, My.Resources.err_title_critical, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Print("error: " & errorType, "WARNING")
    End Sub


    Private Sub help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Arma3ToolsToolStripMenuItem.Click
        ' Opens the official tools wiki in the default browser through the shell.
        Process.Start("https://community.bistudio.com/wiki/Category:Arma_3_Official_Tools")
    End Sub


    ''' <summary>
    ''' Both the Quit menu and the tray's close item end up in Main_FormClosing, which hides the
    ''' tray icon.
    ''' </summary>
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click, mnu_notify_close.Click
        Me.Close()
    End Sub


    Private Sub btn_licence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_licence.Click, ShowLicenceToolStripMenuItem.Click
        license.Show()
    End Sub


    Private Sub btn_devPMapDisk_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) _
        Handles btn_devPMapDisk.Click,
                MountPDriveToolStripMenuItem.Click,
                MountPDriveToolStripMenuItem1.Click,
                UnmountPDriveToolStripMenuItem.Click,
                UnmountPDriveToolStripMenuItem1.Click
        ' Mounts P: through the workdrive tool with /mount P: /y (the Unmount entries with /unmount
        ' P: /y); the menu entries are updated afterwards.
        runInternal.standard("workdrive", "workdrive", If(sender Is UnmountPDriveToolStripMenuItem Or sender Is UnmountPDriveToolStripMenuItem1, "/unmount P: /y", "/mount P: /y"), False)

        If My.Computer.FileSystem.DirectoryExists("p:\") Then
            UnmountPDriveToolStripMenuItem.Visible = True
            MountPDriveToolStripMenuItem1.Visible = True

        Else

            UnmountPDriveToolStripMenuItem.Visible = False
            MountPDriveToolStripMenuItem1.Visible = False
        End If

        UnmountPDriveToolStripMenuItem.Visible = True
        MountPDriveToolStripMenuItem1.Visible = True

    End Sub

    Private Sub checkSetting(ByVal item As ToolStripMenuItem, ByVal value As Boolean)
        ' Sets only the check mark; callers change My.Settings themselves before calling.
        item.Checked = value
    End Sub

    Private Sub AudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioToolStripMenuItem.Click
        proceed(ProcessType.standard,
                "Audio")
    End Sub


    Private Sub btn_bankRev_Click(ByVal sender As Object,
                                  ByVal e As System.EventArgs) _
        Handles btn_bankRev.Click, BrankRevToolStripMenuItem.Click
        proceed(ProcessType.runInternalUI, "bankRev")
    End Sub

    Private Sub btn_binarize_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
        Handles btn_binarize.Click, BinarizeToolStripMenuItem.Click
        proceed(ProcessType.openDirectory, "Binarize")
    End Sub

    Private Sub btn_binMake_Click(ByVal sender As Object,
                                  ByVal e As System.EventArgs) _
        Handles btn_binMake.Click, BinMakeToolStripMenuItem.Click
        proceed(ProcessType.openDirectory, "BinMake")
    End Sub

    Private Sub btn_cfgConvertFilecng_Click(ByVal sender As System.Object,
                                            ByVal e As System.EventArgs) _
        Handles btn_cfgConvertFilecng.Click,
                CfgConvertFilechngToolStripMenuItem.Click
        proceed(ProcessType.openDirectory, "CfgConvertFilechng")
    End Sub

    Private Sub btn_DSSignFileDir_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) _
        Handles btn_DSSignFileDir.Click
        proceed(ProcessType.openDirectory, "DSSignFile")
    End Sub

    Private Sub btn_AddonBuilder_Click(ByVal sender As System.Object,
                                       ByVal e As System.EventArgs) _
        Handles btn_AddonBuilder.Click,
                AddonBuilderToolStripMenuItem.Click

        ' AddonBuilder needs a running Steam client. The API is initialised just before the launch
        ' and shut down as soon as proceed returns.
        If steam_api.SteamAPI_IsSteamRunning Then
            steam_api.SteamAPI_Init()
            proceed(ProcessType.runInternalStandard, "AddonBuilder")

            steam_api.SteamAPI_Shutdown()
        Else
            Dim message As String = "Steam must be running to use AddonBuilder"
            fnc.showNotify(message, ToolTipIcon.Error, "Arma 3 Community Tools")
            ' The refusal is shown twice: as a tray notification and as a blocking message box.
            MsgBox(message, MsgBoxStyle.Critical)
        End If

    End Sub


    Private Sub btn_ob_Click(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles btn_ob.Click, ObjectBuilderToolStripMenuItem.Click
        ' Bulldozer is checked before ObjectBuilder and TerrainBuilder; both pass False to
        ' runInternal.standard, whereas the other editors pass True.
        buldozer.check()
        runInternal.standard("ObjectBuilder", False)
    End Sub


    Private Sub btn_pub_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) Handles btn_pub.Click, PublisherToolStripMenuItem.Click
        runInternal.standard("Publisher", True)
    End Sub


    Private Sub btn_tb_Click(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles btn_tb.Click, TerrainBuilderToolStripMenuItem.Click
        buldozer.check()
        runInternal.standard("TerrainBuilder", False)
    End Sub


    Private Sub btn_diag_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) _
        Handles btn_diag.Click, DiagnosticToolStripMenuItem.Click,
                DiagnosticToolStripMenuItem1.Click
        ' The batch file resolves under currentPath like any standard launch; the second
        ' notification follows the "is starting" one from proceed.
        proceed(ProcessType.standard,
                "Arma3Tools_diag_retail.bat",
                "-autoStart")
        fnc.showNotify("Diagnostic started, please wait until a new windows is opened with the report.", ToolTipIcon.Info, "Arma 3 Community Tools")
    End Sub

    Private Sub btn_ImageToPaa_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) _
        Handles btn_ImageToPaa.Click, ImageToPAAToolStripMenuItem.Click
        proceed(ProcessType.runInternalUI, "imageToPAA")
    End Sub

    Private Sub btn_FBXToRTM_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
        Handles btn_FBXToRTM.Click, FBXToRTMToolStripMenuItem.Click
        proceed(ProcessType.runInternalUI, "FBXToRTM")
    End Sub

    Private Sub btn_FontToTga_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) _
        Handles btn_FontToTga.Click, FontToTGAToolStripMenuItem.Click
        proceed(ProcessType.runInternalUI, "FontToTGA")
    End Sub

    Private Sub btn_cfgConvert_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) _
        Handles btn_cfgConvert.Click, CfgConvertToolStripMenuItem.Click
        proceed(ProcessType.runInternalUI, "CfgConvert")
    End Sub

    Private Sub btn_DevP_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) _
        Handles btn_DevP.Click
        ProjectDrive.Show()
    End Sub

    Private Sub btn_imageToPaaDir_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) _
        Handles btn_imageToPaaDir.Click
        proceed(ProcessType.openDirectory, "imageToPaa")
    End Sub

    Private Sub btn_cfgConvertDir_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) _
        Handles btn_cfgConvertDir.Click
        proceed(ProcessType.openDirectory, "cfgConvert")
    End Sub

    Private Sub btn_FBXToRTMDir_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) _
        Handles btn_FBXToRTMDir.Click
        proceed(ProcessType.openDirectory, "FBXToRTM")
    End Sub

    Private Sub btn_FontToTgaDir_Click(ByVal sender As System.Object,
                                       ByVal e As System.EventArgs) _
        Handles btn_FontToTgaDir.Click
        proceed(ProcessType.openDirectory, "FontToTga")
    End Sub

    Private Sub btn_FileBank_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
        Handles btn_FileBank.Click, FileBankToolStripMenuItem.Click
        proceed(ProcessType.runInternalUI, "FileBank")
    End Sub

    Private Sub btn_FileBankDir_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) _
        Handles btn_FileBankDir.Click
        proceed(ProcessType.openDirectory, "FileBank")
    End Sub

    Private Sub btn_audio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_audio.Click
        ' The Audio window is opened modally, so the main window waits until it closes.
        Audio.ShowDialog()
    End Sub

    Private Sub btn_DSUtils_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) _
        Handles btn_DSUtils.Click, DSUtilsToolStripMenuItem.Click
        ' The relative path is resolved on proceed's first try,
        ' currentPath\DSSignFile\DSUtils.exe.
        proceed(ProcessType.standard, "DSSignFile\DSUtils.exe")
    End Sub

    ''' <summary>
    ''' steam_api.dll must sit in currentPath or the form closes. Then, if the user registry key is
    ''' absent, the method looks for Steam, starts it and the tools through it, and ends the
    ''' application either way.
    ''' </summary>
    Private Sub checkInstallation()

        Print("checkInstallation", "INFO")

        ' steam_api.dll is used as the marker that the launcher sits in the tools root.
        If Not My.Computer.FileSystem.FileExists(configuration.currentPath & "\steam_api.dll") Then
            MsgBox("Cannot continue, ""Arma3Tools.exe"" is supposed to be in the root directory of Arma 3 Tools.",
                   MsgBoxStyle.Critical,
                   title:=My.Resources.err_title_critical)
            Me.Close()
            Exit Sub
        End If

        Print("checkInstallation/Registry", "INFO")
        Try
            ' configuration.exists is only ever set to True here; when the key is absent it keeps
            ' whatever value it already had.
            If My.Computer.Registry.CurrentUser.OpenSubKey("Software\bohemia interactive") IsNot Nothing Then
                configuration.exists = True
            End If
        Finally
            My.Computer.Registry.CurrentUser.Close()
        End Try

        If Not configuration.exists Then
            Print("checkInstallation/Force Registry", "INFO")
            Dim steamPath As String = "NONE"

            Try
                ' The 32-bit registry view under Wow6432Node is tried first, then the native Steam
                ' key.
                If My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Valve\Steam") IsNot Nothing Then
                    steamPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Valve\Steam", "InstallPath", "Default Value").ToString
                Else

                    Try
                        If My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Valve\Steam") IsNot Nothing Then
                            steamPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Valve\Steam", "InstallPath", "Default Value").ToString
                        End If
                    Finally
                        My.Computer.Registry.CurrentUser.Close()
                    End Try

                End If
            Finally
                My.Computer.Registry.CurrentUser.Close()
            End Try

            ' "NONE" is the sentinel for neither key being present.
            If steamPath = "NONE" Then
                Print("checkInstallation/Steam not found", "INFO")
                MsgBox("Cannot find path to Steam.",
                       MsgBoxStyle.Critical,
                       title:=My.Resources.err_title_critical)
            Else
                Print("checkInstallation/Prepare steam", "INFO")
                Dim psi As New ProcessStartInfo

                psi.FileName = steamPath + "\steam.exe"
                psi.ErrorDialog = True

                Print("checkInstallation/Start steam", "INFO")
                psi.Arguments = "-silent"

                Dim p As Process = Process.Start(psi)

                ' Gives Steam at most 5 seconds to start; WaitForExit returns after the timeout
                ' whether or not the process ended.
                p.WaitForExit(5000)

                Print("checkInstallation/Start Arma 3 Tools", "INFO")
                ' The same start info is reused with new arguments, so steam.exe is started again
                ' with an application launch request.
                psi.Arguments = "-applaunch 233800"
                psi.ErrorDialog = True

                p = Process.Start(psi)

                Me.UseWaitCursor = True
                ' Waits until the launched process has exited before ending the application below.
                While Not p.HasExited

                End While
            End If

            ' Reached whether or not Steam was found, so a missing registry key always ends the
            ' message loop.
            Application.ExitThread()
        End If
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        ' Hides the tray icon so it does not linger in the notification area after the window
        ' closes.
        main_notify.Visible = False
    End Sub



    Public Sub Main_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles Me.KeyDown
        ' Modifiers must match exactly, so Ctrl+Shift+N triggers neither branch for N.
        Select Case e.KeyCode

            Case Keys.E
                If e.Modifiers = Keys.Control Then Options.ShowDialog()
            Case Keys.Q
                If e.Modifiers = Keys.Control Then Me.Close()

            Case Keys.L
                If e.Modifiers = Keys.Control Then proceed(ProcessType.openDirectory, "Logs")

            Case Keys.N   'Start runOnDemand

                If e.Modifiers = Keys.Control Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\internal\runOnDemand.bat") Then
                        ' Runs the batch maximised and waits up to 3 seconds (3000 ms) for it
                        ' before returning.
                        Shell("cmd.exe /c """ & configuration.currentPath & "\internal\runOnDemand.bat""", AppWinStyle.MaximizedFocus, True, 3000)
                    End If
                ElseIf e.Modifiers = Keys.Shift Then


                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\internal\runOnDemand.bat") Then

                        Dim ps As New Process

                        ' Started through the shell from currentPath\internal, without waiting for
                        ' it to finish. The full path is given: Mono does not look a relative
                        ' FileName up in WorkingDirectory.
                        With ps.StartInfo
                            .Arguments = ""
                            .FileName = configuration.currentPath & "\internal\runOnDemand.bat"
                            .WorkingDirectory = configuration.currentPath & "\internal"
                            .Domain = "Arma3ToolsDummyDomain"
                            .UseShellExecute = True
                        End With

                        ps.Start()
                    End If
                End If
            ' Ctrl+H hides to the tray like the Hide menu, but writes no log line.
            Case Keys.H
                If e.Modifiers = Keys.Control Then
                    With Me
                        .mnu_notify_hide.Visible = False
                        .mnu_notify_show.Visible = True
                        .Hide()
                    End With
                End If
        End Select
    End Sub

    Private Sub mnu_notify_hide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_notify_hide.Click,
                                                                                            HideToolStripMenuItem.Click
        ' The form is hidden, not minimised; only the tray icon remains, and its menu now offers
        ' Show.
        With Me
            .mnu_notify_hide.Visible = False
            .mnu_notify_show.Visible = True
            .Hide()
            Print("Sub mnu_notify_hide_Click(sender As Object, e As EventArgs) Handles mnu_notify_hide.Click", "INFO")
        End With
    End Sub

    ''' <summary>
    ''' Both Steam entries share one text and colour. It runs at load, whenever the tray menu opens
    ''' and after the Run Steam click, so it reflects the state at that moment.
    ''' </summary>
    Private Sub showSteamState()
        If steam_api.SteamAPI_IsSteamRunning Then
            For Each it In New ToolStripMenuItem() {SteamToolStripMenuItem, RunSteamToolStripMenuItem}
                With it
                    .Text = "Steam is running"
                    .Image = My.Resources.isUp
                    .ForeColor = Drawing.Color.DarkGreen
                End With
            Next
        Else
            For Each it In New ToolStripMenuItem() {SteamToolStripMenuItem, RunSteamToolStripMenuItem}
                With it
                    .Text = "Steam is not running"
                    .ToolTipText = "Click here to run Steam"
                    .ForeColor = Drawing.Color.DarkRed
                End With
            Next
        End If
    End Sub

    Private Sub btn_tp_Click(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles btn_tp.Click, TerrainProcessorToolStripMenuItem.Click
        runInternal.standard("TerrainProcessor", True)
    End Sub

    Private Sub btn_tv2_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) Handles btn_tv2.Click, TexView2ToolStripMenuItem2.Click
        runInternal.standard("TexView2", True)
    End Sub

    Private Sub btn_fsm_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) Handles btn_fsm.Click, FSMEditorToolStripMenuItem2.Click
        runInternal.standard("FSMEditor", True)
    End Sub

    Private Sub btn_gu_Click(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles btn_gu.Click, GameUpdaterToolStripMenuItem.Click
        runInternal.standard("GameUpdater", True)
    End Sub

    Private Sub ModHashCalculator_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) _
        Handles ModHashCalculatorToolStripMenuItem.Click, ModHashCalculatorToolStripMenuItem1.Click
        runInternal.standard("ModHashCalculator", True)
    End Sub

    Private Sub WAVToLIPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WAVToLIPToolStripMenuItem.Click
        ' Launched through runInternal with the "Audio" subfolder passed as path.
        proceed(ProcessType.runInternalStandard_v2, "WAVToLIPGUI", "", "Audio")
    End Sub

    Private Sub WAVToWSSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WAVToWSSToolStripMenuItem.Click
        proceed(ProcessType.runInternalStandard_v2, "WAVToWSSGUI", "", "Audio")
    End Sub

    Private Sub WSSDecoderToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WSSDecoderToolStripMenuItem.Click
        proceed(ProcessType.runInternalStandard_v2, "WSSDecoderGUI", "", "Audio")
    End Sub

    Private Sub btn_audioDir_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles btn_audioDir.Click
        proceed(ProcessType.openDirectory, "Audio")
    End Sub

    Private Sub btn_bankRevDir_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) Handles btn_bankRevDir.Click
        proceed(ProcessType.openDirectory, "bankRev")
    End Sub

    Private Sub OpenLogsFolder_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles OpenLogsFolderToolStripMenuItem.Click, OpenLogsFolderToolStripMenuItem1.Click
        proceed(ProcessType.openDirectory, "Logs")
    End Sub

    Private Sub OpenArma3ToolsDirectoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenArma3ToolsDirectoryToolStripMenuItem.Click
        ' An empty name makes proceed open currentPath itself.
        proceed(ProcessType.openDirectory, "")
    End Sub

    Private Sub OpenSamplesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenSamplesToolStripMenuItem.Click
        proceed(ProcessType.openDirectory, "Samples")
    End Sub

    ''' <summary>
    ''' Opens a folder in the shell, for proceed's openDirectory and the folders outside the tools
    ''' folder; a missing one reports main_error(-1) and gives False.
    ''' </summary>
    Private Function openFolder(ByVal folder As String) As Boolean
        If Not Directory.Exists(folder) Then
            main_error(-1)
            Return False
        End If
        ' e.g. folder "P:\" gives sCommand explorer "P:\"; the shared configuration.sCommand field
        ' is overwritten on every call.
        configuration.sCommand = "explorer """ & folder & """"
        Print("sCommand=""" & configuration.sCommand & """", "INFO")
        Shell("cmd.exe /c" & configuration.sCommand, AppWinStyle.MinimizedFocus)
        Return True
    End Function

    Private Sub OpenPDriveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenPDriveToolStripMenuItem.Click
        openFolder("P:\")
    End Sub

    Private Sub MikerosToolsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MikerosToolsToolStripMenuItem.Click
        ' The external tool folder comes from runExternal.getPath, so it is opened even though it
        ' lies outside currentPath.
        openFolder(runExternal.getPath("mikero"))
    End Sub

    Private Sub MapFoldersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MapFoldersToolStripMenuItem.Click
        ' Empty arguments and path, so only currentPath\mapfolders.bat is tried before the
        ' fallback.
        proceed(ProcessType.standard, "mapfolders.bat", "", "")
    End Sub

    Private Sub SettingsiniFile_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SettingsiniFileToolStripMenuItem.Click, EditYoursettingsiniFileToolStripMenuItem.Click
        Options.ShowDialog()
    End Sub

    Private Sub mnu_notify_show_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_notify_show.Click
        With Me
            .mnu_notify_show.Visible = False
            .mnu_notify_hide.Visible = True
            .Show()
        End With
    End Sub

    Private Sub mnu_notify_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnu_notify.Opening
        ' Syncs Show and Hide with the window's real visibility, since hiding can happen through
        ' several paths.
        mnu_notify_show.Visible = Not Me.Visible
        mnu_notify_hide.Visible = Me.Visible
        showSteamState()
    End Sub

    Private Sub RunSteamToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles RunSteamToolStripMenuItem.Click, SteamToolStripMenuItem.Click
        ' Steam is started only when it is not running. Process.Start does not wait for Steam to
        ' come up, so the refresh below may still show it as not running.
        If Not steam_api.SteamAPI_IsSteamRunning Then
            proceed(ProcessType.runExternal, runExternal.getPath("steam"), "", "")
        End If
        showSteamState()
    End Sub

    Private Sub startHidden_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles AlwaysHideAtStartupToolStripMenuItem.Click, AlwaysStartMinimizedToolStripMenuItem.Click
        ' Toggles one setting and syncs both menu items that show it.
        My.Settings.startHidden = Not My.Settings.startHidden
        checkSetting(AlwaysHideAtStartupToolStripMenuItem, My.Settings.startHidden)
        checkSetting(AlwaysStartMinimizedToolStripMenuItem, My.Settings.startHidden)
    End Sub

    Private Sub startSteamAtStartup_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CheckIfSteamIsRunningAtStartupToolStripMenuItem.Click, CheckIfSteamIsRunningAtStartupToolStripMenuItem1.Click
        My.Settings.startSteamAtStartup = Not My.Settings.startSteamAtStartup
        checkSetting(CheckIfSteamIsRunningAtStartupToolStripMenuItem, My.Settings.startSteamAtStartup)
        checkSetting(CheckIfSteamIsRunningAtStartupToolStripMenuItem1, My.Settings.startSteamAtStartup)
    End Sub

    Private Sub checkBulldozerAtStartup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles QuickCheckOfBulldozerAtStartupToolStripMenuItem.Click
        My.Settings.checkBulldozerAtStartup = Not My.Settings.checkBulldozerAtStartup
        checkSetting(QuickCheckOfBulldozerAtStartupToolStripMenuItem, My.Settings.checkBulldozerAtStartup)
    End Sub

    Private Sub startDebug_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AlwaysStartWithDebugToolStripMenuItem.Click
        My.Settings.startDebug = Not My.Settings.startDebug
        checkSetting(AlwaysStartWithDebugToolStripMenuItem, My.Settings.startDebug)
    End Sub

    ''' <summary>
    ''' Adds the startup item that LibCommon.Helpers.Windows.IsStartUpItem looks for, running the
    ''' launcher with arguments, or removes it.
    ''' </summary>
    Private Sub setStartUpItem(ByVal name As String, ByVal enabled As Boolean, ByVal arguments As String)
        ' CreateSubKey opens the Run key or creates it. DeleteValue with False does not throw when
        ' the value is absent. E.g. "A3 Project Drive" stores the quoted ApplicationPath followed
        ' by /mode=run /tool=mapdisk.
        Using key = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            If enabled Then
                key.SetValue(name, """" & configuration.ApplicationPath & """ " & arguments)
            Else
                key.DeleteValue(name, False)
            End If
        End Using
    End Sub

    Private Sub LaunchAtStartup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartArma3ToolsexeAtStartupToolStripMenuItem.Click
        ' This toggle flips the stored setting, then writes or deletes the "Arma 3 Tools" Run
        ' entry to match.
        My.Settings.LaunchAtStartup = Not My.Settings.LaunchAtStartup
        setStartUpItem("Arma 3 Tools", My.Settings.LaunchAtStartup, "")
        checkSetting(StartArma3ToolsexeAtStartupToolStripMenuItem, My.Settings.LaunchAtStartup)
    End Sub

    Private Sub MountPDriveOnStartup_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles MountPDriveOnStartupToolStripMenuItem.Click, MountPDriveOnStartupToolStripMenuItem1.Click
        ' The new state is the inverse of what is in the Run key, not of My.Settings, so the
        ' setting corrects itself if the two had drifted apart.
        My.Settings.MountPOnStartup = Not LibCommon.Helpers.Windows.IsStartUpItem("A3 Project Drive")
        setStartUpItem("A3 Project Drive", My.Settings.MountPOnStartup, "/mode=run /tool=mapdisk")
        checkSetting(MountPDriveOnStartupToolStripMenuItem, My.Settings.MountPOnStartup)
        checkSetting(MountPDriveOnStartupToolStripMenuItem1, My.Settings.MountPOnStartup)
    End Sub

    ''' <summary>
    ''' Applies the start-up settings that nothing else applies, once the window is shown and the
    ''' current message is done, as on Windows, where Shown is posted; Mono raises it inside the
    ''' splash's Visible = True, before its Show, which would show the window again.
    ''' </summary>
    Private Sub Main_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        BeginInvoke(New EventHandler(AddressOf applyStartSettings), sender, e)
    End Sub

    Private Sub applyStartSettings(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs in this order: hide to the tray, start Steam, check Bulldozer, then show debug
        ' output; each step only when its setting is on.
        If My.Settings.startHidden Then mnu_notify_hide_Click(sender, e)
        If My.Settings.startSteamAtStartup Then RunSteamToolStripMenuItem_Click(sender, e)
        If My.Settings.checkBulldozerAtStartup Then fnc.checkBuldozer()
        If My.Settings.startDebug Then debugApp.displayStdOut()
    End Sub

    Private Sub checkBuldozer_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles BuldozerToolStripMenuItem.Click, BuldozerConfiguratorToolStripMenuItem1.Click
        fnc.checkBuldozer()
    End Sub

    Private Sub PoseidonTools_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PoseidonToolsToolStripMenuItem.Click, PoseidonToolsToolStripMenuItem1.Click
        ' Launched as an external program from the "bipte" path, followed by the notice that
        ' starting it is not supported.
        proceed(ProcessType.runExternal, runExternal.getPath("bipte"))
        fnc.showNotifyStartNonSupported("Poseidon Tools")
    End Sub

    Private Sub MikeroTool_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PboProjectToolStripMenuItem.Click, ElitnessToolStripMenuItem.Click, DePewToolStripMenuItem.Click,
                DeRapToolStripMenuItem.Click, DeWrpToolStripMenuItem.Click
        ' The clicked item's Text names the executable: e.g. text "DeRap" runs
        ' getPath("mikero")\DeRap.exe, so renaming a menu entry changes what is launched.
        proceed(ProcessType.runExternal, runExternal.getPath("mikero") & "\" & sender.Text & ".exe")
        fnc.showNotifyStartExternal(sender.Text)
    End Sub

    Private Sub FileAssoc_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles FileAssocToolStripMenuItem.Click, FileAssocToolStripMenuItem1.Click
        fnc.addKeys_HKCR()
    End Sub

    Private Sub LauncherToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LauncherToolStripMenuItem.Click
        ' The link from configuration opens in the default handler through the shell.
        Process.Start(configuration.wikiLink)
    End Sub

    Private Sub LatestNewsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LatestNewsToolStripMenuItem.Click
        Process.Start(My.Resources.wiki_link)
    End Sub

End Class
