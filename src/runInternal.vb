' Starts bundled tools that live in subfolders of the application directory. ui and the three
' standard overloads each check that the tool is present and build a working directory, then hand
' off to StartProcess, which appends ".exe" where needed, resolves relative folders against
' currentPath, starts the process and logs what it can about it. Errors are reported by message
' box or Main.main_error and end the call without starting anything.
Imports System.IO
Imports SharedResources
Public Class runInternal

    ''' <summary>
    ''' Both parameters are ByRef, so the caller's variables are rewritten: ui("X") leaves relPath =
    ''' currentPath\X and Application = "XGUI", while ui("X", "sub") leaves "XGUI.exe" and
    ''' currentPath\sub.
    ''' </summary>
    Shared Sub ui(ByRef Application As String, Optional ByRef relPath As String = "")
        Main.Print("Shared Sub ui(ByRef application As String = " & Application & ", Optional ByRef path As String = " & relPath & ")")

        ' The error path runs only when the tool's folder and its GUI executable under relPath are
        ' both missing; either one existing passes.
        If Not Directory.Exists(currentPath & "\" & Application) And Not File.Exists(currentPath & "\" & relPath & "\" & Application & "GUI.exe") Then
            Main.main_error(-1)
            Return
        End If

        If relPath = "" Then
            relPath = currentPath & "\" & Application
            Application = Application & "GUI"
        Else
            Application = Application & "GUI.exe"
            relPath = currentPath & "\" & relPath
        End If
        StartProcess(Application, relPath)

    End Sub

    Shared Sub standard(ByRef fileName As String, Optional ByVal cutSteamLink As Boolean = True)
        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & fileName & "\" & fileName & ".exe") Then
            MessageBox.Show("Missing " & Chr(34) & "\" & fileName & "\" & fileName & ".exe" & Chr(34) & ", cannot continue.", "Arma3Tools")
        Else
            If cutSteamLink Then
                ' Clearing SteamAppId before starting means the child inherits the cleared value;
                ' pass False to keep it.
                Environment.SetEnvironmentVariable("SteamAppId", "")
            End If

            Dim relPath As String = My.Application.Info.DirectoryPath & "\" & fileName
            StartProcess(fileName, relPath)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other overloads, this one forwards command-line arguments to the started process.
    ''' </summary>
    Shared Sub standard(ByVal fileName As String, ByVal relPath As String, ByVal args As String, Optional ByVal cutSteamLink As Boolean = True)
        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & relPath & "\" & fileName & ".exe") Then
            MessageBox.Show("Missing " & Chr(34) & "\" & relPath & "\" & fileName & ".exe" & Chr(34) & ", cannot continue.", "Arma3Tools")
        Else

            If cutSteamLink Then
                Environment.SetEnvironmentVariable("SteamAppId", "")
            End If

            StartProcess(fileName, My.Application.Info.DirectoryPath & "\" & relPath, args)

        End If

    End Sub

    Shared Sub standard(ByRef fileName As String, ByRef relPath As String, Optional ByVal cutSteamLink As Boolean = True)
        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & relPath & "\" & fileName & ".exe") Then
            MessageBox.Show("Missing " & Chr(34) & "\" & relPath & "\" & fileName & ".exe" & Chr(34) & ", cannot continue.", "Arma3Tools")
        Else

            If cutSteamLink Then
                Environment.SetEnvironmentVariable("SteamAppId", "")
            End If

            StartProcess(fileName, My.Application.Info.DirectoryPath & "\" & relPath)
        End If
    End Sub

    Private Shared Sub StartProcess(ByVal fileName As String, ByVal workingDirectory As String, Optional ByVal arguments As String = "")
        ' Set up the working Directory
        If fileName.Contains(".exe") = False Then
            fileName += ".exe"
            Main.Print("FileName adjusted - " & fileName)
        End If

        If Directory.Exists(workingDirectory) = False Then
            ' Path.Combine returns workingDirectory itself when it is rooted, so only relative
            ' folders are actually re-resolved against currentPath.
            workingDirectory = Path.Combine(currentPath, workingDirectory)
            Main.Print("workingDirectory adjusted - " & workingDirectory)
            If Directory.Exists(workingDirectory) = False Then
                Dim errorMsg = "Cannot proceed, the working directory doesn't exist: " & workingDirectory
                Main.Print(errorMsg)
                MessageBox.Show(errorMsg, "Arma3Tools")
                Return
            Else
                Main.Print("workingDirectory validated")
            End If
        End If

        Dim filePath = Path.Combine(workingDirectory, fileName)
        If IO.File.Exists(filePath) = False Then
            Dim errorMsg = "Missing " & Chr(34) & "\" & workingDirectory & "\" & fileName & ", cannot continue."
            Main.Print(errorMsg)
            MessageBox.Show(errorMsg, "Arma3Tools")
            Return
        End If
        Main.Print("filePath validated")

        Dim externalProcess As New Process()
        Dim startInfo As New ProcessStartInfo()
        With startInfo
            .FileName = filePath
            .WorkingDirectory = workingDirectory
            .Arguments = arguments
        End With
        externalProcess.StartInfo = startInfo
        Main.Print("process ready to be started")

        ' A launch failure is logged with its HResult and stack trace, shown to the user and ends
        ' the call.
        Try
            externalProcess.Start()
        Catch ex As Exception
            Main.Print(ex.Message)
            Main.Print(ex.HResult.ToString)
            Main.Print(ex.StackTrace)
            MessageBox.Show("Exception " & ex.HResult.ToString & " : " & ex.Message, "Arma3Tools")
            Return
        End Try

        ' Reading MainModule, Handle or StartTime can throw, e.g. once the process has exited or
        ' across 32/64-bit boundaries; such failures are only logged and do not affect the launch.
        Try
            Main.Print("Module=" & externalProcess.MainModule.ToString)
            Main.Print("Id=" & externalProcess.Id.ToString)
            Main.Print("Handle=" & externalProcess.Handle.ToString)
            Main.Print("StartTime=" & externalProcess.StartTime.ToString)
            Main.Print("WorkingDirectory=" & externalProcess.StartInfo.WorkingDirectory)
        Catch ex As Exception
            Main.Print("Unable to retrieve all process info: " & ex.Message)
            Main.Print(ex.StackTrace)
            'ignore
        End Try
        ' Dispose releases this Process object's resources only; the started program keeps
        ' running.
        externalProcess.Dispose()
        Main.Print("Process started: " & fileName)
    End Sub

End Class
