' Stand-in for the maker's arma3tools_common library: only the members that the launcher calls,
' written from its calls. Steam_api stands in for Steam's native API: it only tells whether a
' Steam process runs. The licence consent is a value under the vendor key.
Imports LibCommon

Namespace arma3tools_common

    Public NotInheritable Class configuration
        Public Shared logFile As String = IO.Path.Combine(Config.InstallDir, "Logs", "Arma3Tools.rpt")
    End Class

    Public NotInheritable Class debug
        ''' <summary>Appends "[type] message" to configuration.logFile; toConsole also prints it.</summary>
        Public Shared Sub write(ByVal message As String, ByVal type As String, ByVal toConsole As Boolean)
            Dim line As String = DateTime.Now.ToString("s") & " [" & type & "] " & message
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(configuration.logFile))
            IO.File.AppendAllText(configuration.logFile, line & Environment.NewLine)
            If toConsole Then Console.WriteLine(line)
        End Sub
    End Class

    Public NotInheritable Class Steam_api
        ''' <summary>
        ''' True while a process named steam runs. Under Mono a managed Steam runs as mono, so a
        ''' process whose command line starts steam.exe counts as well.
        ''' </summary>
        Public Shared Function SteamAPI_IsSteamRunning() As Boolean
            If Process.GetProcessesByName("steam").Length > 0 Then Return True
            For Each p As Process In Process.GetProcesses()
                Try
                    If p.ProcessName.StartsWith("mono") AndAlso
                        IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").ToLower.Contains("steam.exe") Then Return True
                Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is IO.IOException
                    ' The process ended while it was looked at.
                End Try
            Next
            Return False
        End Function

        Public Shared Function SteamAPI_Init() As Boolean
            Return SteamAPI_IsSteamRunning()
        End Function

        Public Shared Sub SteamAPI_Shutdown()
        End Sub
    End Class

    Public NotInheritable Class license
        Private Const Application As String = "Arma 3 Tools"

        Public Shared Function isSigned() As Boolean
            Return Config.RegGet(Application, "license", "0") = "1"
        End Function

        Public Shared Sub sign()
            Config.RegSet(Application, "license", "1")
        End Sub

        Public Shared Sub destroy()
            Config.RegSet(Application, "license", "0")
        End Sub
    End Class

    Public NotInheritable Class functions
        ''' <summary>True when the installation holds the internal folder of scripts.</summary>
        Public Shared Function isInternal() As Boolean
            Return IO.Directory.Exists(IO.Path.Combine(Config.InstallDir, "internal"))
        End Function

        Public NotInheritable Class application
            Public Shared Function readParameter(ByVal applicationName As String, ByVal name As String, ByVal defaultValue As String) As String
                Return Config.RegGet(applicationName, name, defaultValue)
            End Function
        End Class
    End Class

End Namespace
