' Handles the launcher's application events. On startup it may start a batch script from the
' internal folder, then reads the command-line arguments, then points the shared log file at the
' Logs folder. Arguments are read one at a time in the order given. /parent=, /tool= and /mode=
' update fields here and shared settings on Launcher.configuration. A tool is only started when
' /mode=run comes before /tool=, because mode_run is set only when the loop reaches that argument.
' An unhandled exception is written to the debug output and the log file, and the application then
' ends.
Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The prefixes are compared with the lowercased argument, so they must stay lowercase; the
        ''' value after the prefix keeps its original case.
        ''' </summary>
        Private inputMode As String = "/mode="
        Private inputName As String = ""
        ''' <summary>
        ''' Set by /mode=run and checked when a /tool= argument is reached; it is still false for
        ''' any argument that comes before /mode=run.
        ''' </summary>
        Private mode_run As Boolean = False
        Private inputTool As String = "/tool="
        Private toolname As String = ""

        Private parentParam As String = "/parent="
        Private parentName As String = ""

        ''' <summary>
        ''' (1) Run a startup script, if available
        ''' (2) Read commandline arguments
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub runLauncher(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' The script is started and its Process object is released without waiting, so the
            ' script may still be running while the arguments are evaluated.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\internal\runOnStartup.bat") Then
                'something to run?
                debugApp.logOperation("Startup script detected")
                debugApp.logOperation("New mode(internal)")
                Dim myProcess As New Process
                myProcess.StartInfo.Arguments = ""
                myProcess.StartInfo.FileName = My.Application.Info.DirectoryPath + "\internal\runOnStartup.bat"
                myProcess.StartInfo.WorkingDirectory = My.Application.Info.DirectoryPath + "\internal"
                myProcess.StartInfo.Domain = "Arma3ToolsDummyDomain"
                ' The full path is given: Mono does not look a relative FileName up in WorkingDirectory.
                myProcess.StartInfo.UseShellExecute = True
                debugApp.logOperation("StartInfo=" + myProcess.StartInfo.FileName + "; " + myProcess.StartInfo.Domain + "; " + myProcess.StartInfo.WorkingDirectory)
                myProcess.Start()
                myProcess.Dispose()
            End If
            evaluateArgs(My.Application.CommandLineArgs)
            ' Reassigned after the arguments are evaluated; for an assembly named Launcher this
            ' gives <application folder>\Logs\Launcher.rpt.
            arma3tools_common.configuration.logFile = My.Application.Info.DirectoryPath + "\Logs\" + My.Application.Info.AssemblyName + ".rpt"
        End Sub

        Private Sub my_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim appMessage As String = ""
            arma3tools_common.debug.write(e.Exception.Message, "INFO", False)
            ' Only the exception's Data entries reach the log file, each appended as "key: value";
            ' the exception message goes only to the debug output.
            For Each kvp As Collections.DictionaryEntry In e.Exception.Data
                Dim entry As String = $"{kvp.Key}: {kvp.Value}"
                appMessage += entry + vbNewLine
                arma3tools_common.debug.write(entry, "ERROR", True)
                My.Computer.FileSystem.WriteAllText(arma3tools_common.configuration.logFile, entry, True)
            Next
            e.ExitApplication = True
        End Sub

        Private Sub my_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

        End Sub

        Public Sub evaluateArgs(ByVal args As System.Collections.ObjectModel.ReadOnlyCollection(Of String))
            'Tell launch mode to launcher
            For Each element As String In args
                ' Example: "/Parent=Steam" matches because the test lowercases the argument, and
                ' parentName becomes "Steam".
                If element.ToLower.StartsWith(parentParam) Then
                    parentName = element.Remove(0, parentParam.Length)
                    debugApp.logOperation("Set parentName(" + parentName + ")")
                    Launcher.configuration.parentName = parentName
                End If
                If element.ToLower.StartsWith(inputTool) Then
                    toolname = element.Remove(0, inputTool.Length)
                    debugApp.logOperation("Set inputTool(" + toolname + ")")
                    ' Underscores stand for spaces so that a tool name can be passed as one
                    ' argument; "/tool=Object_Builder" stores "Object Builder", which matches none
                    ' of the names below and is reported as unknown.
                    Launcher.configuration.tool = toolname.Replace("_", " ")
                    toolname = toolname.Replace("_", " ")
                    If mode_run Then

                        If toolname.ToLower = "steam" Then
                            ' Steam is started through its external path only when the Steam API
                            ' reports that it is not already running.
                            If Not arma3tools_common.Steam_api.SteamAPI_IsSteamRunning Then
                                Launcher.Main.proceed(Launcher.Main.ProcessType.runExternal, runExternal.getPath("steam"), "", "")
                            Else
                                debugApp.logOperation("Aborted")
                            End If
                        ElseIf toolname.ToLower = "objectbuilder" Then
                            runInternal.standard(toolname.ToLower, True)
                        ElseIf toolname.ToLower = "terrainbuilder" Then
                            runInternal.standard(toolname.ToLower, True)
                        ElseIf toolname.ToLower = "publisher" Then

                        ElseIf toolname.ToLower = "devp" Then
                            ' The devp and mapdisk branches both need workdrive.exe in the
                            ' application folder; devp also passes /installBuldozer with the
                            ' mount.
                            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\workdrive\workdrive.exe") Then
                                runInternal.standard("workdrive", "workdrive", "/mount /installBuldozer", False)
                            Else
                                debugApp.logOperation("Aborted")
                            End If
                        ElseIf toolname.ToLower = "mapfodler" Then
                            ' The batch file is checked for in the application folder but is
                            ' passed to proceed by its bare name.
                            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\mapfolders.bat") Then
                                Launcher.Main.proceed(Launcher.Main.ProcessType.standard, "mapfolders.bat", "", "")
                            Else
                                debugApp.logOperation("Aborted")
                            End If
                        ElseIf toolname.ToLower = "mapdisk" Then
                            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\workdrive\workdrive.exe") Then
                                runInternal.standard("workdrive", "workdrive", "/mount", False)
                            Else
                                debugApp.logOperation("Aborted")
                            End If
                        Else
                            debugApp.logOperation("Unknown input tool")
                            debugApp.logOperation("Aborted")
                            ' Any other tool name in run mode, including an empty "/tool=", shows
                            ' an error and asks the Windows Forms application to exit.
                            MsgBox("Unknown input tool", MsgBoxStyle.Critical)
                            System.Windows.Forms.Application.Exit()
                        End If

                    End If
                End If

                If element.ToLower.StartsWith(inputMode) Then
                    inputName = element.Remove(0, inputMode.Length)
                    debugApp.logOperation("New mode(" + inputName + ")")
                    ' Every /mode= value, known or not, sets doNotRun and stores the lowercased
                    ' mode.
                    Launcher.configuration.doNotRun = True
                    Launcher.configuration.mode = inputName.ToLower

                    If inputName.ToLower = "license" Then
                        ' In license mode the main form is hidden and disabled, and the license
                        ' dialog is shown modally, so the loop waits here until the dialog closes;
                        ' the title names the tool only if /tool= came earlier.
                        With My.Forms.Main
                            .Hide()
                            .Visible = False
                            .Enabled = False
                        End With

                        If toolname <> "" Then
                            My.Forms.license.Text = "End User License Agreement for " + toolname
                        End If
                        My.Forms.license.ShowInTaskbar = True
                        My.Forms.license.ShowIcon = True
                        My.Forms.license.ShowDialog()

                    ElseIf inputName.ToLower = "run" Then
                        mode_run = True

                    ElseIf inputName.ToLower = "uninstall" Then

                    ElseIf inputName.ToLower = "install" Then

                    End If

                End If
            Next
        End Sub

    End Class

End Namespace
