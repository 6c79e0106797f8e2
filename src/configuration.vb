' Holds the launcher's shared settings: command-line results, paths built from the working
' directory, and values loaded from settings.ini. Almost everything is Shared, so every caller
' sees one copy, which readSettingsIni and argument parsing overwrite. Only ExitApplication and
' isAlreadyStarted belong to an instance, and they get their defaults from the constructor.
' MountPonStartup reads the user setting and hands the mount to Main.proceed.
Imports System.Runtime.InteropServices
Imports System.Text

Public Class configuration
    ''' <summary>
    '''   Gets or sets application result on exit
    ''' </summary>
    ''' <value>  0 = Normal
    ''' Any value other than 0 = Error
    ''' </value>
    ''' <remarks>  </remarks>
    Public Shared res As Integer
    ''' <summary>
    '''   Tutorial to close MainForm
    ''' </summary>
    Private _ExitApplication As Boolean

    Public Property ExitApplication As Boolean
        Get
            Return _ExitApplication
        End Get
        Set(value As Boolean)
            _ExitApplication = value
        End Set
    End Property

    ''' <summary>
    '''   Tutorial to relaunch the application
    '''   Just to close...
    '''   ...and to launch it again.
    ''' </summary>
    Private _isAlreadyStarted As Boolean

    Public Property isAlreadyStarted As Boolean
        Get
            Return _isAlreadyStarted
        End Get
        Set(value As Boolean)
            _isAlreadyStarted = value
        End Set
    End Property

    Public Sub New()
        ' A new instance starts with ExitApplication true and isAlreadyStarted false; the shared
        ' fields are not touched here.
        ExitApplication = True
        isAlreadyStarted = False
    End Sub

    Public Shared Result As MsgBoxResult
    Public Shared ConsoleID As InAttribute
    Public Shared sb As New StringBuilder(500)

    'Parameters
    Public Shared parentName As String = ""
    Public Shared doNotRun As Boolean = False
    Public Shared mode As String = ""
    Public Shared tool As String = ""

    'Calling app
    Public Const Application As String = "AddonBuilder.exe"
    Public Const wikiLink As String = "https://community.telvirix.com/wiki/Category:Arma_3_Official_Tools"
    Public Shared ApplicationExe As String = String.Empty
    Public Shared startInfo As New ProcessStartInfo
    ''' <summary>
    ''' Read once, when the class is first used, so it holds the process working directory at that
    ''' moment rather than the executable's folder; the paths below can be built from it because
    ''' shared initializers run in textual order.
    ''' </summary>
    Public Shared currentPath As String = IO.Directory.GetCurrentDirectory
    Public Shared ApplicationPath As String = currentPath + "\Arma3Tools.exe"
    Public Shared sCommand As String = String.Empty
    Public Shared exists As Boolean = False

    Public Shared debugVar As Boolean = True
    'parameter for debug at startup
    Public Shared debugVarAtStartup As Boolean = False

    'settings.ini
    Public Shared settingsIni As String = currentPath + "\settings.ini"
    Public Shared debugHasBeenCalled As Boolean = False

    'logPath
    Public Shared logFile As String = currentPath + "\Logs\Arma3ToolsLauncher.rpt"
    Public Shared logFolder As String = currentPath + "\Logs"

    'keys from settings.ini
    Public Shared iniPathToArma3Tools As String = currentPath
    Public Shared iniPathToArma3 As String = ""
    Public Shared iniPathToFSMEditor As String = ""
    Public Shared iniPathTotexView As String = ""
    Public Shared iniPathToposeidon As String = ""
    Public Shared iniPathToLog As String = ""
    Public Shared iniA3_User As Integer = 0
    Public Shared inimapFolders As Integer = 0
    Public Shared iniLog As Integer = 0
    Public Shared iniP_DriveUser As Integer = 0
    Public Shared iniP_DriveIsPersistent As Integer = 0

    ''' <summary>
    ''' Empty until readSettingsIni fills it with log lines.
    ''' </summary>
    Public Shared iniParams() As String = {}

    Public Shared Sub readSettingsIni()
        'get config values
        iniPathToArma3 = fnc.readIniKey("Arma3", "A3_Path", "string")
        iniPathToFSMEditor = fnc.readIniKey("thirdparty", "fsmEditor", "string")
        iniPathTotexView = fnc.readIniKey("thirdparty", "texViewPath", "string")
        iniPathToposeidon = fnc.readIniKey("thirdparty", "poseidonPath", "string")
        iniPathToLog = fnc.readIniKey("Arma3Tools", "LogPath", "string")

        iniA3_User = fnc.readIniKey("Arma3", "A3_User", "integer")
        inimapFolders = fnc.readIniKey("Arma3Tools", "mapFolders", "integer")
        iniP_DriveUser = fnc.readIniKey("P_Drive", "P_DriveUser", "integer")
        ' After this last read the log list is rebuilt: each flag becomes one "name = value" line
        ' through fnc.intToBool, and each path gets a label line followed by its value indented by
        ' two spaces, except A3_ToolsPath, which is not indented and comes from the working
        ' directory rather than from the file.
        iniP_DriveIsPersistent = fnc.readIniKey("P_Drive", "P_DriveIsPersistent", "integer")
        ''log everything in settings.ini
        iniParams = {
            "A3_User =" + CStr(fnc.intToBool(iniA3_User, "string")),
            "mapFolders = " + CStr(fnc.intToBool(inimapFolders, "string")),
            "P_DriveUser = " + CStr(fnc.intToBool(iniP_DriveUser, "string")),
            "P_DriveIsPersistent = " + CStr(fnc.intToBool(iniP_DriveIsPersistent, "string")),
            "A3_ToolsPath =",
            iniPathToArma3Tools,
            "A3_Path =",
            "  " + iniPathToArma3,
            "fsmEditor =",
            "  " + iniPathToFSMEditor,
            "texViewPath =",
            "  " + iniPathTotexView,
            "poseidonPath =",
            "  " + iniPathToposeidon}
    End Sub

    ''' <summary>
    ''' Runs only when the MountPOnStartup setting is on and P:\ is not there yet. VB "And" evaluates
    ''' both checks. The mount still goes through a confirmation step.
    ''' </summary>
    Public Shared Sub MountPonStartup()
        ' Example: with the setting on and no P:\ directory, workdrive.exe is requested with
        ' "/mount /y" through the confirmation process type; if P:\ already exists, nothing
        ' happens.
        If My.Settings.MountPOnStartup = True And My.Computer.FileSystem.DirectoryExists("P:\") = False Then
            debugApp.diagLog("Mount P drive")
            Main.proceed(Main.ProcessType.askForConfirmation, "workdrive\workdrive.exe", "/mount /y", "")
        End If
    End Sub
End Class
