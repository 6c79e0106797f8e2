' Stand-in for the maker's LibCommon library: only the members that the launcher calls, written
' from its calls. Registry values live under the vendor key, a sub-key per application; INI files
' go through the ini-parser package; logging goes through log4net into the Logs folder.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports IniParser
Imports log4net
Imports Microsoft.Win32

Namespace LibCommon

    Public NotInheritable Class Main
        ''' <summary>Starts logging for the application into Logs\name.log under the install folder.</summary>
        Public Shared Sub Init(ByVal applicationName As String)
            Dim appender As New log4net.Appender.FileAppender With {
                .File = Path.Combine(Config.InstallDir, "Logs", applicationName & ".log"),
                .AppendToFile = True,
                .Layout = New log4net.Layout.PatternLayout("%date [%thread] %-5level %logger - %message%newline")}
            appender.ActivateOptions()
            log4net.Config.BasicConfigurator.Configure(LogManager.GetRepository(GetType(Main).Assembly), appender)
        End Sub
    End Class

    Public NotInheritable Class Logger
        Public Shared ReadOnly Property Log As ILog
            Get
                Return LogManager.GetLogger(GetType(Logger).Assembly, "Arma3Tools")
            End Get
        End Property
    End Class

    Public NotInheritable Class Config
        Public Const VendorKey As String = "Software\bohemia interactive"

        Public Shared ReadOnly Property InstallDir As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Public Shared Function RegGet(ByVal application As String, ByVal name As String, ByVal defaultValue As String) As String
            Using key = Registry.CurrentUser.OpenSubKey(VendorKey & "\" & application)
                If key Is Nothing Then Return defaultValue
                Return CStr(key.GetValue(name, defaultValue))
            End Using
        End Function

        Public Shared Sub RegSet(ByVal application As String, ByVal name As String, ByVal value As String)
            Using key = Registry.CurrentUser.CreateSubKey(VendorKey & "\" & application)
                key.SetValue(name, value)
            End Using
        End Sub

        ''' <summary>Reads a value as the Windows INI functions do: "" when missing, without surrounding quotes.</summary>
        Public Shared Function IniGet(ByVal section As String, ByVal key As String, ByVal file As String) As String
            If Not IO.File.Exists(file) Then Return ""
            Dim value As String = NewParser().ReadFile(file)(section)?(key)
            If value Is Nothing Then Return ""
            If value.Length >= 2 AndAlso value.StartsWith("""") AndAlso value.EndsWith("""") Then value = value.Substring(1, value.Length - 2)
            Return value
        End Function

        Public Shared Function IniSet(ByVal section As String, ByVal key As String, ByVal value As String, ByVal file As String) As Boolean
            Try
                Dim parser = NewParser()
                Dim data = If(IO.File.Exists(file), parser.ReadFile(file), New Model.IniData())
                data.Sections.AddSection(section)
                data(section)(key) = value
                parser.WriteFile(file, data)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Shared Function NewParser() As FileIniDataParser
            Dim parser As New FileIniDataParser()
            parser.Parser.Configuration.SkipInvalidLines = True
            parser.Parser.Configuration.AssigmentSpacer = ""
            Return parser
        End Function
    End Class

    Namespace Modules
        Public NotInheritable Class Tools
            ''' <summary>Starts workingDirectory\fileName by its full path.</summary>
            Public Shared Sub StartProcess(ByVal fileName As String, ByVal workingDirectory As String, ByVal arguments As String(),
                                           ByVal waitForExit As Boolean, ByVal hidden As Boolean, ByVal asAdmin As Boolean,
                                           ByVal timeout As Integer, ByVal useShellExecute As Boolean)
                Dim psi As New ProcessStartInfo(Path.Combine(workingDirectory, fileName), String.Join(" ", arguments)) With {
                    .WorkingDirectory = workingDirectory, .UseShellExecute = useShellExecute, .CreateNoWindow = hidden}
                If asAdmin Then psi.Verb = "runas"
                Dim p = Process.Start(psi)
                If waitForExit Then p.WaitForExit(If(timeout > 0, timeout, -1))
            End Sub
        End Class
    End Namespace

    Namespace Helpers
        Public NotInheritable Class Windows
            Public Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

            ''' <summary>True when the user's Run key holds an entry of that name.</summary>
            Public Shared Function IsStartUpItem(ByVal name As String) As Boolean
                Using key = Registry.CurrentUser.OpenSubKey(RunKey)
                    Return key IsNot Nothing AndAlso key.GetValue(name) IsNot Nothing
                End Using
            End Function
        End Class
    End Namespace

    Public Module Extension_methods
        <Extension>
        Public Function Clean(ByVal value As String) As String
            Return value.Trim().Trim(ChrW(0))
        End Function

        <Extension>
        Public Function IsDirectory(ByVal value As String) As Boolean
            Return Directory.Exists(value)
        End Function

        <Extension>
        Public Function IntToBool(ByVal value As Integer) As Boolean
            Return value <> 0
        End Function
    End Module

End Namespace
