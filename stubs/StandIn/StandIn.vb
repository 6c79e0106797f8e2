' Stand-in for every tool the launcher starts (and for Steam, as steam.exe): it appends its own
' path, arguments and working folder to standins.log in the installation folder (the nearest
' folder above it that holds steam_api.dll) and exits. As steam.exe it keeps running until
' stopped, unless another Steam stand-in already runs (it holds steam.lock beside it), as a second
' start of Steam hands over and ends.
Module StandIn
    Sub Main(ByVal args As String())
        Dim exe As String = Reflection.Assembly.GetEntryAssembly().Location
        Dim folder As String = IO.Path.GetDirectoryName(exe)
        Dim install As String = folder
        While install IsNot Nothing AndAlso Not IO.File.Exists(IO.Path.Combine(install, "steam_api.dll"))
            install = IO.Path.GetDirectoryName(install)
        End While
        Dim line As String = exe & " | " & String.Join(" ", args) & " | " & Environment.CurrentDirectory
        IO.File.AppendAllText(IO.Path.Combine(If(install, folder), "standins.log"), line & Environment.NewLine)

        If IO.Path.GetFileNameWithoutExtension(exe).ToLower = "steam" Then
            Try
                Using lock = IO.File.Open(IO.Path.Combine(folder, "steam.lock"), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                    lock.Lock(0, 1)
                    Threading.Thread.Sleep(Threading.Timeout.Infinite)
                End Using
            Catch ex As IO.IOException
            End Try
        End If
    End Sub
End Module
